''' <summary>
''' Reads an XML file (Setup.xml, a language file) into a DataSet: one table per element group.
''' </summary>
Public Module XmlHelper

    Public Function ReadXMLFile(ByVal strFileName As String) As DataSet
        Dim ds As New DataSet
        ds.ReadXml(strFileName)
        Return ds
    End Function

End Module

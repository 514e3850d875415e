' Stands in for Excel through its interop assembly (Application, Workbooks.Open, Workbook.Worksheets,
' Worksheet.Range(...).Value). No workbook reader is behind it yet: opening a workbook fails with a message.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal fileName As String) As Workbook
            Throw New NotSupportedException("No workbook reader: " & fileName)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheets As New Collections.Generic.List(Of Worksheet)

        ' The sheets by number, the first is 1.
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                Return sheets(index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly cells As New Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Function Range(ByVal address As String) As Range
            Dim value As Object = Nothing
            cells.TryGetValue(address, value)
            Return New Range With {.Value = value}
        End Function
    End Class

    Public Class Range
        Public Property Value As Object
    End Class
End Namespace

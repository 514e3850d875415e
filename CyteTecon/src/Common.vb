''' <summary>
''' The suite's globals: the login, the language file, the database and the skin named in Setup.xml.
''' </summary>
Public Module Common

    Public gLoginID As String = ""
    Public gLoginName As String = ""
    Public gLoginPassword As String = ""

    Public gLanguage As String = ""
    Public gSkinName As String = ""

    Public gDatabaseServer As String = ""
    Public gDatabaseName As String = ""
    Public gDatabaseLoginID As String = ""
    Public gDatabaseLoginPassword As String = ""

    Public gSIIntegEnable As Integer = 0
    Public gSIIntegServerName As String = ""
    Public gSIIntegServerID As String = ""
    Public gSIIntegServerPassword As String = ""
    Public gSIIntegDatabaseName As String = ""

    ''' <summary>
    ''' Reads Setup.xml from the startup path: the language file name, the database (server, name,
    ''' login, password, by position) and the skin.
    ''' </summary>
    Public Sub LoadSetupXml()

        Dim ds As DataSet
        Dim strPassword As String

        ds = XmlHelper.ReadXMLFile(Application.StartupPath & "/Setup.xml")

        For Each dt As DataTable In ds.Tables
            For Each row As DataRow In dt.Rows
                If dt.TableName = "language" Then
                    gLanguage = row(0).ToString.Trim
                ElseIf dt.TableName = "database" Then
                    gDatabaseServer = row(0).ToString.Trim
                    gDatabaseName = row(1).ToString.Trim
                    gDatabaseLoginID = row(2).ToString.Trim
                    gDatabaseLoginPassword = row(3).ToString.Trim

                    strPassword = DecryptString(gDatabaseLoginPassword)
                    If Mid(strPassword, 1, 9) = "Encrypted" Then
                        gDatabaseLoginPassword = Mid(strPassword, 10, Len(strPassword) - 9)
                    End If
                ElseIf dt.TableName = "skinname" Then
                    Select Case row(0).ToString.Trim
                        Case "Dark(Blue)" : gSkinName = "Sharp Plus"
                        Case "Dark(Grey)" : gSkinName = "DevExpress Dark Style"
                        Case "White & Light Blue" : gSkinName = "DevExpress Style"
                        Case "Black" : gSkinName = "Darkroom"
                        Case "Light(Blue)" : gSkinName = "Foggy"
                        Case "White & Grey" : gSkinName = "Office 2010 Black"
                        Case Else : gSkinName = "DevExpress Dark Style"
                    End Select
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' The code keeps its own secret here. Nothing is decoded: the text comes back as it is, so a
    ''' plain password in Setup.xml is used unchanged.
    ''' </summary>
    Public Function DecryptString(ByVal strText As String) As String
        Return strText
    End Function

    ''' <summary>
    ''' This PC's address, written with the rows the programs change (LastUpdateIP).
    ''' </summary>
    Public gLocalIP As String = getLocalIPAddress()

    ''' <summary>
    ''' Texts of the card-holder program's language file that the shared code shows: the wait
    ''' dialog's title and captions (msg0901-0906) and the card data being made (msg9701).
    ''' </summary>
    Public gMsg0901 As String = ""
    Public gMsg0902 As String = ""
    Public gMsg0903 As String = ""
    Public gMsg0904 As String = ""
    Public gMsg0905 As String = ""
    Public gMsg0906 As String = ""
    Public gMsg9701 As String = ""

    ''' <summary>
    ''' The card number format of the card holders: "1" = hexadecimal, "" or "0" = decimal.
    ''' </summary>
    Public gAppOptHexaCardFormat As String = ""

End Module

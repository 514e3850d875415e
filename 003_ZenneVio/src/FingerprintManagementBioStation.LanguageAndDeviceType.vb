' Localizes the fingerprint-management form and looks up which fingerprint model a reader uses.
' LoadLanguageXml reads a language XML file from the application folder into a DataSet and, by
' table name, copies its strings onto control captions and into message and item fields. Two
' lookups query System_Device_Reader_Fingerprint through DatabaseHelper: one by reader name
' returns the stored model text, the other by IP and port returns a numeric device type. The
' numeric lookup compares against item fields that LoadLanguageXml fills, so it reloads the
' language before comparing.
Imports CyteTecon
Imports System.Data.OleDb
Partial Public Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Language Component"
    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim l_sLanguageFile As String = ""
        Dim l_dsLanguage As New DataSet
        Dim l_dtbLanguage As New DataTable
        Dim l_LanguageCount As Integer = 0

        ' The file name is joined to Application.StartupPath with "/", so the argument is a path
        ' relative to the executable's folder.
        l_sLanguageFile = Application.StartupPath + "/" + strLanguageFile
        l_dsLanguage = XmlHelper.ReadXMLFile(l_sLanguageFile)
        Cursor.Current = Cursors.WaitCursor
        ' BeginUpdate holds back layout recalculation so the many caption changes below are laid
        ' out once, at EndUpdate.
        Me.LayoutControlGroup.BeginUpdate()
        Dim dtr As DataRow
        ' Every row of each table is applied in turn, so if a section has several rows the last
        ' row's values stay. Tables with names not tested below are read but ignored.
        For Each l_dtbLanguage In l_dsLanguage.Tables
            For Each dtr In l_dtbLanguage.Rows
                If l_dtbLanguage.TableName = "CardHolderForm" Then
                    ' DataRow lookup by column name throws when the column is absent, so each
                    ' named element must exist in the XML row for its section.
                    Me.lbFGREnrollmentTitle.Text = dtr("lbFingerprintManagementTitle").ToString.Trim
                    Me.lkExit.Text = dtr("lkExit").ToString.Trim
                    Me.tgIndividual.Text = dtr("tgIndividual").ToString.Trim
                    Me.tgBatch.Text = dtr("tgBatch").ToString.Trim
                    Me.grpPersonInfo.Text = dtr("grpPersonInfo").ToString.Trim
                    Me.lbEnrEmployeeID.Text = dtr("lbEnrEmployeeID").ToString.Trim
                    Me.lbEnrName.Text = dtr("lbEnrName").ToString.Trim
                    Me.lblEnrCardNo.Text = dtr("lblEnrCardNo").ToString.Trim
                    Me.grpFingerprintMngt.Text = dtr("grpFingerprintMngt").ToString.Trim
                    Me.lblEnrNumber.Text = dtr("lblEnrNumber").ToString.Trim
                    Me.lblFingerprintDevice.Text = dtr("lblFingerprintDevice").ToString.Trim
                    Me.btEnrollByUSB.Text = dtr("btEnrollByUSB").ToString.Trim
                    ' The caption key here, btEnrollByDevice, differs from the control's name.
                    Me.btEnrollByBS.Text = dtr("btEnrollByDevice").ToString.Trim
                    Me.btGetEnrollData.Text = dtr("btGetEnrollData").ToString.Trim
                    Me.btSetEnrollData.Text = dtr("btSetEnrollData").ToString.Trim
                    Me.btDeleteEnrollData.Text = dtr("btDeleteEnrollData").ToString.Trim
                    Me.lbEnrFingerprint1.Text = dtr("ceEnrFingerprint1").ToString.Trim
                    Me.lbEnrFingerprint2.Text = dtr("ceEnrFingerprint2").ToString.Trim
                    ' The batch group and batch device label reuse the tgBatch and
                    ' lblFingerprintDevice keys rather than having their own.
                    Me.grpBatch.Text = dtr("tgBatch").ToString.Trim
                    Me.lblFingerprintDeviceBatch.Text = dtr("lblFingerprintDevice").ToString.Trim
                    Me.btSetAllEnrollData.Text = dtr("btSetAllEnrollData").ToString.Trim
                    Me.btDeleteAllEnrollData.Text = dtr("btDeleteAllEnrollData").ToString.Trim
                ElseIf l_dtbLanguage.TableName = "CardHolderFormMessage" Then
                    ' These strings are only stored in form fields here. Nothing in this method
                    ' displays them.
                    msg1611 = dtr("msg1611").ToString.Trim
                    msg1612 = dtr("msg1612").ToString.Trim
                    msg1621 = dtr("msg1621").ToString.Trim
                    msg1623 = dtr("msg1623").ToString.Trim
                    msg1701 = dtr("msg1701").ToString.Trim
                    msg1702 = dtr("msg1702").ToString.Trim
                    msg1703 = dtr("msg1703").ToString.Trim
                    msg1704 = dtr("msg1704").ToString.Trim
                    msg1705 = dtr("msg1705").ToString.Trim
                    msg8011 = dtr("msg8011").ToString.Trim
                    msg8012 = dtr("msg8012").ToString.Trim
                    msg9000 = dtr("msg9000").ToString.Trim
                    msg9001 = dtr("msg9001").ToString.Trim
                    msg9002 = dtr("msg9002").ToString.Trim
                    msg9003 = dtr("msg9003").ToString.Trim
                    msg9004 = dtr("msg9004").ToString.Trim
                    msg9005 = dtr("msg9005").ToString.Trim
                    msg9006 = dtr("msg9006").ToString.Trim
                    msg9007 = dtr("msg9007").ToString.Trim
                    msg9008 = dtr("msg9008").ToString.Trim
                    msg9101 = dtr("msg9101").ToString.Trim
                    msg9102 = dtr("msg9102").ToString.Trim
                    msg9103 = dtr("msg9103").ToString.Trim
                    msg9104 = dtr("msg9104").ToString.Trim
                    msg9105 = dtr("msg9105").ToString.Trim
                    msg9111 = dtr("msg9111").ToString.Trim
                    msg9112 = dtr("msg9112").ToString.Trim
                    msg9501 = dtr("msg9501").ToString.Trim
                    msg9502 = dtr("msg9502").ToString.Trim
                    msg9503 = dtr("msg9503").ToString.Trim
                    msg9504 = dtr("msg9504").ToString.Trim
                    msg9600 = dtr("msg9600").ToString.Trim
                    msg9601 = dtr("msg9601").ToString.Trim
                    msg9602 = dtr("msg9602").ToString.Trim
                    msg9603 = dtr("msg9603").ToString.Trim
                    msg9604 = dtr("msg9604").ToString.Trim
                    msg9201 = dtr("msg9201").ToString.Trim
                    msg9202 = dtr("msg9202").ToString.Trim
                    msg9203 = dtr("msg9203").ToString.Trim
                    msg9204 = dtr("msg9204").ToString.Trim
                    msg9205 = dtr("msg9205").ToString.Trim
                    msg9206 = dtr("msg9206").ToString.Trim
                ElseIf l_dtbLanguage.TableName = "CardHolderFormItem" Then
                    itm9201 = dtr("itm9201").ToString.Trim
                    itm9202 = dtr("itm9202").ToString.Trim
                    itm9203 = dtr("itm9203").ToString.Trim
                ElseIf l_dtbLanguage.TableName = "commonMessage" Then
                    msg0901 = dtr("msg0901").ToString.Trim
                    msg0902 = dtr("msg0902").ToString.Trim
                    msg0903 = dtr("msg0903").ToString.Trim
                    msg0904 = dtr("msg0904").ToString.Trim
                    msg0905 = dtr("msg0905").ToString.Trim
                    msg0906 = dtr("msg0906").ToString.Trim
                    msg0907 = dtr("msg0907").ToString.Trim
                ElseIf l_dtbLanguage.TableName = "CommonItem" Then
                    itmAll = dtr("All").ToString.Trim
                ElseIf l_dtbLanguage.TableName = "SetupFormItem" Then
                    ' itm2011 and itm2012 are the model names that
                    ' SearchFingerPrintDeviceTypeByInfo matches against to pick a device type.
                    itm2001 = dtr("itm2001").ToString.Trim
                    itm2002 = dtr("itm2002").ToString.Trim
                    itm2003 = dtr("itm2003").ToString.Trim
                    itm2011 = dtr("itm2011").ToString.Trim
                    itm2012 = dtr("itm2012").ToString.Trim
                End If
            Next
        Next
        ' Ends the batched update begun above, letting the layout refresh once with all new
        ' captions.
        Me.LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' Returns the FingerprintModel text of the reader with this exact ReaderName. If no row
    ''' matches it returns an empty string. If several rows match, the last row read wins.
    ''' </summary>
    Private Function SearchFingerPrintDeviceTypeByName(ByVal paName As String) As String
        Dim l_sSQLCmd As String = ""
        Dim l_readerDataReader As OleDbDataReader

        Cursor.Current = Cursors.WaitCursor

        SearchFingerPrintDeviceTypeByName = ""

        l_sSQLCmd = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Doubling each single quote keeps a name containing ' inside the SQL literal. The N
        ' prefix makes it a Unicode string literal.
        l_sSQLCmd = l_sSQLCmd & " WHERE ReaderName = N'" & Replace(paName, "'", "''") & "'"
        l_readerDataReader = DatabaseHelper.cmdExcuteReader(l_sSQLCmd)
        Do While l_readerDataReader.Read()
            SearchFingerPrintDeviceTypeByName = l_readerDataReader("FingerprintModel").ToString()
        Loop
        ' The reader is closed before returning so the connection behind it is not left holding an
        ' open result.
        l_readerDataReader.Close()
        l_readerDataReader = Nothing

        Return SearchFingerPrintDeviceTypeByName
    End Function

    ''' <summary>
    ''' Finds the reader by IP and port and turns its model text into a device type code, returned
    ''' as a string.
    ''' </summary>
    Private Function SearchFingerPrintDeviceTypeByInfo(ByVal paIP As String, ByVal paPort As String) As String
        Dim l_sSQLCmd As String = ""
        Dim l_readerDataReader As OleDbDataReader
        Dim l_sDeviceType As String = ""

        Cursor.Current = Cursors.WaitCursor

        SearchFingerPrintDeviceTypeByInfo = ""

        l_sSQLCmd = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Both IP and port are compared as quoted text literals, so the port has to match the
        ' stored text exactly.
        l_sSQLCmd = l_sSQLCmd & " WHERE FingerprintIP = N'" & Replace(paIP, "'", "''") & "'" & " AND FingerprintPort = N'" & Replace(paPort, "'", "''") & "'"
        l_readerDataReader = DatabaseHelper.cmdExcuteReader(l_sSQLCmd)
        Do While l_readerDataReader.Read()
            l_sDeviceType = l_readerDataReader("FingerprintModel").ToString()
        Loop
        l_readerDataReader.Close()
        l_readerDataReader = Nothing

        ' Reloading here refreshes itm2011 and itm2012 for the current Common.gLanguage. It also
        ' resets every caption on the form as a side effect.
        LoadLanguageXml(Common.gLanguage)

        ' Example: if the stored model equals itm2012, the result is 6. A model equal to itm2011,
        ' any other model, or no matching row all give 0.
        Select Case l_sDeviceType
            Case itm2011
                ' The Integer is converted to the String return type, so callers receive "0" or
                ' "6".
                SearchFingerPrintDeviceTypeByInfo = 0
            Case itm2012
                SearchFingerPrintDeviceTypeByInfo = 6
            Case Else
                SearchFingerPrintDeviceTypeByInfo = 0
        End Select

        Return SearchFingerPrintDeviceTypeByInfo
    End Function
End Class

' Applies localized text from an XML language file to the fingerprint management form and looks up
' connection settings for a fingerprint reader stored in the database. LoadLanguageXml sets
' control captions directly and fills message and item string fields that other methods of the
' form read later. LoadDeviceConnectionInfo filters readers by the model string itm2013, which
' LoadLanguageXml fills from the SetupFormItem table. The lookup therefore depends on the language
' file having been loaded first.
Imports System.Data.OleDb

Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the whole XML file into a DataSet and walks every table. The table name picks which
    ''' group of captions or strings the rows fill. Tables with other names are skipped. Each row of
    ''' a matched table is applied in turn, so if a table holds several rows the last one wins. A
    ''' listed column missing from a matched table makes the DataRow indexer throw.
    ''' </summary>
    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim dsLanguage As New DataSet
        Dim dtLanguage As New DataTable
        Dim intStep As Integer = 0
        Dim strPath As String = ""
        ' For example, "English.xml" becomes StartupPath & "/English.xml", so the file is resolved
        ' next to the executable.
        strPath = Application.StartupPath & "/" & strLanguageFile
        dsLanguage = CyteTecon.XmlHelper.ReadXMLFile(strPath)

        Cursor.Current = Cursors.WaitCursor
        ' Suspends layout recalculation while many captions change. EndUpdate after the loops lets
        ' the layout be redone once rather than once per caption.
        Me.LayoutControlGroup.BeginUpdate()
        For Each dtLanguage In dsLanguage.Tables
            For Each drItem As DataRow In dtLanguage.Rows
                If dtLanguage.TableName = "CardHolderForm" Then

                    ' Several captions come from columns whose names differ from the control
                    ' names. This one uses lbFingerprintManagementTitle, btEnrollByBS uses
                    ' btEnrollByDevice, and the two fingerprint labels use the ceEnrFingerprint
                    ' keys.
                    lbFGREnrollmentTitle.Text = drItem("lbFingerprintManagementTitle").ToString().Trim()
                    lkExit.Text = drItem("lkExit").ToString().Trim()
                    tgIndividual.Text = drItem("tgIndividual").ToString().Trim()
                    tgBatch.Text = drItem("tgBatch").ToString().Trim()
                    grpPersonInfo.Text = drItem("grpPersonInfo").ToString().Trim()
                    lbEnrEmployeeID.Text = drItem("lbEnrEmployeeID").ToString().Trim()
                    lbEnrName.Text = drItem("lbEnrName").ToString().Trim()
                    lblEnrCardNo.Text = drItem("lblEnrCardNo").ToString().Trim()
                    grpFingerprintMngt.Text = drItem("grpFingerprintMngt").ToString().Trim()
                    lblEnrNumber.Text = drItem("lblEnrNumber").ToString().Trim()
                    lblFingerprintDevice.Text = drItem("lblFingerprintDevice").ToString().Trim()
                    btEnrollByUSB.Text = drItem("btEnrollByUSB").ToString().Trim()
                    btEnrollByBS.Text = drItem("btEnrollByDevice").ToString().Trim()
                    btGetEnrollData.Text = drItem("btGetEnrollData").ToString().Trim()
                    btSetEnrollData.Text = drItem("btSetEnrollData").ToString().Trim()
                    btDeleteEnrollData.Text = drItem("btDeleteEnrollData").ToString().Trim()
                    lbEnrFingerprint1.Text = drItem("ceEnrFingerprint1").ToString().Trim()
                    lbEnrFingerprint2.Text = drItem("ceEnrFingerprint2").ToString().Trim()
                    ' The batch group and its device label reuse the tgBatch and
                    ' lblFingerprintDevice columns, so they show the same text as the individual
                    ' tab.
                    grpBatch.Text = drItem("tgBatch").ToString().Trim()
                    lblFingerprintDeviceBatch.Text = drItem("lblFingerprintDevice").ToString().Trim()
                    btSetAllEnrollData.Text = drItem("btSetAllEnrollData").ToString().Trim()
                    btDeleteAllEnrollData.Text = drItem("btDeleteAllEnrollData").ToString().Trim()

                ElseIf dtLanguage.TableName = "CardHolderFormMessage" Then

                    ' Message texts are only stored in form fields here, trimmed of surrounding
                    ' whitespace, and are shown later by other code of the form.
                    msg1611 = drItem("msg1611").ToString().Trim()
                    msg1612 = drItem("msg1612").ToString().Trim()
                    msg1621 = drItem("msg1621").ToString().Trim()
                    msg1623 = drItem("msg1623").ToString().Trim()
                    msg1701 = drItem("msg1701").ToString().Trim()
                    msg1702 = drItem("msg1702").ToString().Trim()
                    msg1703 = drItem("msg1703").ToString().Trim()
                    msg1704 = drItem("msg1704").ToString().Trim()
                    msg1705 = drItem("msg1705").ToString().Trim()
                    msg8011 = drItem("msg8011").ToString().Trim()
                    msg8012 = drItem("msg8012").ToString().Trim()
                    msg9000 = drItem("msg9000").ToString().Trim()
                    msg9001 = drItem("msg9001").ToString().Trim()
                    msg9002 = drItem("msg9002").ToString().Trim()
                    msg9003 = drItem("msg9003").ToString().Trim()
                    msg9004 = drItem("msg9004").ToString().Trim()
                    msg9005 = drItem("msg9005").ToString().Trim()
                    msg9006 = drItem("msg9006").ToString().Trim()
                    msg9007 = drItem("msg9007").ToString().Trim()
                    msg9008 = drItem("msg9008").ToString().Trim()
                    msg9101 = drItem("msg9101").ToString().Trim()
                    msg9102 = drItem("msg9102").ToString().Trim()
                    msg9103 = drItem("msg9103").ToString().Trim()
                    msg9104 = drItem("msg9104").ToString().Trim()
                    msg9105 = drItem("msg9105").ToString().Trim()
                    msg9111 = drItem("msg9111").ToString().Trim()
                    msg9112 = drItem("msg9112").ToString().Trim()
                    msg9501 = drItem("msg9501").ToString().Trim()
                    msg9502 = drItem("msg9502").ToString().Trim()
                    msg9503 = drItem("msg9503").ToString().Trim()
                    msg9504 = drItem("msg9504").ToString().Trim()
                    msg9600 = drItem("msg9600").ToString().Trim()
                    msg9601 = drItem("msg9601").ToString().Trim()
                    msg9602 = drItem("msg9602").ToString().Trim()
                    msg9603 = drItem("msg9603").ToString().Trim()
                    msg9604 = drItem("msg9604").ToString().Trim()
                    msg9201 = drItem("msg9201").ToString().Trim()
                    msg9202 = drItem("msg9202").ToString().Trim()
                    msg9203 = drItem("msg9203").ToString().Trim()
                    msg9204 = drItem("msg9204").ToString().Trim()
                    msg9205 = drItem("msg9205").ToString().Trim()
                    msg9206 = drItem("msg9206").ToString().Trim()

                ElseIf dtLanguage.TableName = "CardHolderFormItem" Then

                    ' Item strings from CardHolderFormItem are kept as fields, like the messages.
                    itm9201 = drItem("itm9201").ToString().Trim()
                    itm9202 = drItem("itm9202").ToString().Trim()
                    itm9203 = drItem("itm9203").ToString().Trim()

                ElseIf dtLanguage.TableName = "commonMessage" Then

                    ' Shared messages come from the commonMessage table.
                    msg0901 = drItem("msg0901").ToString().Trim()
                    msg0902 = drItem("msg0902").ToString().Trim()
                    msg0903 = drItem("msg0903").ToString().Trim()
                    msg0904 = drItem("msg0904").ToString().Trim()
                    msg0905 = drItem("msg0905").ToString().Trim()
                    msg0906 = drItem("msg0906").ToString().Trim()
                    msg0907 = drItem("msg0907").ToString().Trim()

                ElseIf dtLanguage.TableName = "CommonItem" Then

                    ' The only value taken from CommonItem is the column named "All".
                    itmAll = drItem("All").ToString().Trim()

                ElseIf dtLanguage.TableName = "SetupFormItem" Then

                    ' These setup item strings include itm2013, which LoadDeviceConnectionInfo
                    ' uses as the fingerprint model in its query.
                    itm2001 = drItem("itm2001").ToString().Trim()
                    itm2002 = drItem("itm2002").ToString().Trim()
                    itm2003 = drItem("itm2003").ToString().Trim()
                    itm2011 = drItem("itm2011").ToString().Trim()
                    itm2012 = drItem("itm2012").ToString().Trim()
                    itm2013 = drItem("itm2013").ToString().Trim()

                End If
            Next
        Next
        Me.LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    Private Function SearchFingerPrintDeviceTypeByName(ByVal paName As String) As String

    End Function

    Private Function SearchFingerPrintDeviceTypeByInfo(ByVal paIP As String, ByVal paPort As String) As String

    End Function

    ''' <summary>
    ''' Returns IP, port, device ID and type for an enabled reader with the given name and the model
    ''' held in itm2013. When no row matches, the defaults set below come back unchanged.
    ''' </summary>
    Private Function LoadDeviceConnectionInfo(ByVal paDeviceName As String) As DeviceConnectionInfo
        Dim dbcon As OleDbDataReader
        Dim oReturnValue As DeviceConnectionInfo
        Dim oValue As DeviceConnectionInfo
        Dim strSQL As String = ""
        Cursor.Current = Cursors.WaitCursor

        ' These defaults are the result when the query returns no rows: an empty IP and zero for
        ' port, device ID and type.
        oValue.sIPAddress = ""
        oValue.sPort = 0
        oValue.sDeviceID = 0
        oValue.sDeviceType = 0

        strSQL = "SELECT * FROM System_Device_Reader_Fingerprint"
        ' Single quotes are doubled before being placed inside the N'...' literals, so a name like
        ' O'Neil becomes O''Neil. ReaderEnable = N'1' keeps only enabled readers.
        strSQL = strSQL & " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & Replace(itm2013, "'", "''") & "') AND ReaderName = N'" & Replace(paDeviceName, "'", "''") & "'"
        dbcon = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        Try
            ' Each row overwrites all fields, so when several enabled readers share the name and
            ' model, the values of the last row read are returned.
            While dbcon.Read
                oValue.sIPAddress = dbcon("FingerprintIP").ToString()
                ' The column text is converted with CInt, so an empty or non-numeric port or
                ' device ID throws. The Finally block still closes the reader before the exception
                ' leaves the method.
                oValue.sPort = CInt(dbcon("FingerprintPort").ToString())
                oValue.sDeviceID = CInt(dbcon("FingerprintDeviceID").ToString())
                Dim strDeviceType As String = dbcon("FingerprintModel").ToString()
                If strDeviceType = itm2013 Then
                    oValue.sDeviceType = 0
                Else
                    oValue.sDeviceType = 0
                End If

            End While
        Finally
            ' Closing and disposing in Finally releases the reader whether the loop ends normally
            ' or a conversion fails.
            dbcon.Close()
            dbcon.Dispose()
        End Try
        oReturnValue = oValue
        Return oReturnValue
    End Function

End Class

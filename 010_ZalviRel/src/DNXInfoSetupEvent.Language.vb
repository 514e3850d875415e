' Localizes the event-setup form from an XML language file. LoadLanguageXml loads the file from
' the application startup folder into a DataSet through CyteTecon.XmlHelper, then walks every
' table and every row in it. Rows of the EventOperatingForm and ManagementForm tables set the
' captions of labels, tabs and buttons on the form. Rows of the other recognized tables fill
' form-level strings and arrays: messages, item names, and reader and input event names. The
' caption changes run between the layout control's BeginUpdate and EndUpdate while a wait cursor
' is shown, and tables with any other name are ignored.
Imports CyteTecon

Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Language"
    ''' <summary>
    ''' strLanguageFile is a file name relative to the startup folder, not a full path. The method
    ''' returns nothing: its results are the updated control captions and the form-level text
    ''' fields.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strFileName = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim i As Integer = 0

        ' The path is joined with a forward slash, which Windows file APIs accept as a separator.
        ' For example, a strLanguageFile of "lang.xml" becomes StartupPath/lang.xml.
        strFileName = Application.StartupPath & "/" & strLanguageFile
        ds = CyteTecon.XmlHelper.ReadXMLFile(strFileName)

        ' The wait cursor and the layout's BeginUpdate start only after the file has been read.
        ' Suspending layout means the layout control recalculates once at EndUpdate instead of
        ' after each of the many caption changes below.
        Cursor.Current = Cursors.WaitCursor
        'Set Define Form Control Lable
        Me.LayoutControlDeviceEventOP.BeginUpdate()

        ' Tables are matched by their exact names as written in the branches below. A table whose
        ' name matches no branch is skipped without error.
        For Each dt In ds.Tables
            For Each row As DataRow In dt.Rows
                ' Every row of a matching table is applied, so if a table has several rows the
                ' last one's values win. An empty table leaves the designer captions and the
                ' previous field values unchanged. Each column named below must exist, because the
                ' DataRow string indexer throws ArgumentException for an unknown column.
                If dt.TableName = "EventOperatingForm" Then


                    ' ToString turns a DBNull cell into an empty string, and Trim strips any
                    ' whitespace that the XML formatting left around the text.
                    Me.lbSetupTitle.Text = row.Item("lbSetupTitle").ToString.Trim
                    Me.lkExit.Text = row.Item("lkExit").ToString.Trim
                    Me.lkLogout.Text = row.Item("lkLogout").ToString.Trim
                    Me.tabDeviceList.Text = row.Item("tabDeviceList").ToString.Trim
                    Me.lbDeviceList.Text = row.Item("lbDeviceList").ToString.Trim
                    Me.tabAreaList.Text = row.Item("tabAreaList").ToString.Trim
                    Me.lbAreaList.Text = row.Item("lbAreaList").ToString.Trim
                    Me.tabController.Text = row.Item("tabController").ToString.Trim

                    Me.lbCoBoardType.Text = row.Item("lbCoBoardType").ToString.Trim
                    Me.lbCoBoardName.Text = row.Item("lbCoBoardName").ToString.Trim
                    Me.lbCoEventType.Text = row.Item("lbCoEventType").ToString.Trim
                    Me.tabCoEvent.Text = row.Item("tabCoEvent").ToString.Trim
                    Me.tabCoLocalOP.Text = row.Item("tabCoLocalOP").ToString.Trim


                    Me.lbCoLocalOutputName.Text = row.Item("lbCoLocalOutputName").ToString.Trim
                    Me.lbCoLocalOPMode.Text = row.Item("lbCoLocalOPMode").ToString.Trim
                    Me.lbCoLocalOPTimeON.Text = row.Item("lbCoLocalOPTimeON").ToString.Trim
                    Me.lbCoLocalOPTimeOFF.Text = row.Item("lbCoLocalOPTimeOFF").ToString.Trim
                    Me.lbCoLocalOPCount.Text = row.Item("lbCoLocalOPCount").ToString.Trim
                    Me.btCoLocalOpApply.Text = row.Item("btCoLocalOpApply").ToString.Trim

                    Me.tabCoGlobalOP.Text = row.Item("tabCoGlobalOP").ToString.Trim


                    Me.lbCoGlobalOutputName.Text = row.Item("lbCoGlobalOutputName").ToString.Trim
                    Me.lbCoGlobalOPMode.Text = row.Item("lbCoGlobalOPMode").ToString.Trim
                    Me.lbCoGlobalOPTimeON.Text = row.Item("lbCoGlobalOPTimeON").ToString.Trim
                    Me.lbCoGlobalOPTimeOFF.Text = row.Item("lbCoGlobalOPTimeOFF").ToString.Trim
                    Me.lbCoGlobalOPCount.Text = row.Item("lbCoGlobalOPCount").ToString.Trim
                    Me.btCoGlobalOpApply.Text = row.Item("btCoGlobalOpApply").ToString.Trim
                    Me.btCoGlobalOpRemove.Text = row.Item("btCoGlobalOpRemove").ToString.Trim

                    Me.tabReader.Text = row.Item("tabReader").ToString.Trim
                    Me.lbReaderName.Text = row.Item("lbReaderName").ToString.Trim
                    Me.lbRdEventType.Text = row.Item("lbRdEventType").ToString.Trim
                    Me.tabRrEvent.Text = row.Item("tabRrEvent").ToString.Trim
                    Me.tabRdLocalOP.Text = row.Item("tabRdLocalOP").ToString.Trim

                    Me.lbRdLocalOutputName.Text = row.Item("lbRdLocalOutputName").ToString.Trim
                    Me.lbRdLocalOPMode.Text = row.Item("lbRdLocalOPMode").ToString.Trim
                    Me.lbRdLocalOPTimeON.Text = row.Item("lbRdLocalOPTimeON").ToString.Trim
                    Me.lbRdLocalOPTimeOFF.Text = row.Item("lbRdLocalOPTimeOFF").ToString.Trim
                    Me.lbRdLocalOPCount.Text = row.Item("lbRdLocalOPCount").ToString.Trim
                    Me.btRdLocalOPApply.Text = row.Item("btRdLocalOPApply").ToString.Trim

                    Me.tabRdGlobalOP.Text = row.Item("tabRdGlobalOP").ToString.Trim

                    Me.lbRdGlobalOutputName.Text = row.Item("lbRdGlobalOutputName").ToString.Trim
                    Me.lbRdGlobalOPMode.Text = row.Item("lbRdGlobalOPMode").ToString.Trim
                    Me.lbRdGlobalOPTimeON.Text = row.Item("lbRdGlobalOPTimeON").ToString.Trim
                    Me.lbRdGlobalOPTimeOFF.Text = row.Item("lbRdGlobalOPTimeOFF").ToString.Trim
                    Me.lbRdGlobalOPCount.Text = row.Item("lbRdGlobalOPCount").ToString.Trim
                    Me.btRdGlobalOPApply.Text = row.Item("btRdGlobalOPApply").ToString.Trim
                    Me.btRdGlobalOPRemove.Text = row.Item("btRdGlobalOPRemove").ToString.Trim

                    Me.tabInput.Text = row.Item("tabInput").ToString.Trim
                    Me.lbInputName.Text = row.Item("lbInputName").ToString.Trim
                    Me.lbInType.Text = row.Item("lbInType").ToString.Trim
                    Me.lbInEventType.Text = row.Item("lbInEventType").ToString.Trim
                    Me.tabInEvent.Text = row.Item("tabInEvent").ToString.Trim
                    Me.tabInLocalOPSetup.Text = row.Item("tabInLocalOPSetup").ToString.Trim

                    Me.lbInLocalOutputName.Text = row.Item("lbInLocalOutputName").ToString.Trim
                    Me.lbInLocalOPMode.Text = row.Item("lbInLocalOPMode").ToString.Trim
                    Me.lbInLocalOPTimeON.Text = row.Item("lbInLocalOPTimeON").ToString.Trim
                    Me.lbInLocalOPTimeOFF.Text = row.Item("lbInLocalOPTimeOFF").ToString.Trim
                    Me.lbInLocalOPCount.Text = row.Item("lbInLocalOPCount").ToString.Trim
                    Me.btInLocalOPApply.Text = row.Item("btInLocalOPApply").ToString.Trim

                    Me.tabInGlobalOPSetup.Text = row.Item("tabInGlobalOPSetup").ToString.Trim

                    ' The column key here is lbInGlobalOutputName, without the "OP" that appears
                    ' in the control's name. Keep this spelling when editing the language file.
                    Me.lbInGlobalOPOutputName.Text = row.Item("lbInGlobalOutputName").ToString.Trim
                    Me.lbInGlobalOPMode.Text = row.Item("lbInGlobalOPMode").ToString.Trim
                    Me.lbInGlobalOPTimeON.Text = row.Item("lbInGlobalOPTimeON").ToString.Trim
                    Me.lbInGlobalOPTimeOFF.Text = row.Item("lbInGlobalOPTimeOFF").ToString.Trim
                    Me.lbInGlobalOPCount.Text = row.Item("lbInGlobalOPCount").ToString.Trim
                    Me.btInGlobalOPApply.Text = row.Item("btInGlobalOPApply").ToString.Trim
                    Me.btInGlobalOPRemove.Text = row.Item("btInGlobalOPRemove").ToString.Trim

                    Me.tabInLocalLinkOPSetup.Text = row.Item("tabInLocalLinkOPSetup").ToString.Trim

                    Me.lbInLocalLinkOutputName.Text = row.Item("lbInLocalLinkOutputName").ToString.Trim
                    Me.lbInLocalLinkOPMode.Text = row.Item("lbInLocalLinkOPMode").ToString.Trim
                    Me.lbInLocalLinkOPTimeON.Text = row.Item("lbInLocalLinkOPTimeON").ToString.Trim
                    Me.lbInLocalLinkOPTimeOFF.Text = row.Item("lbInLocalLinkOPTimeOFF").ToString.Trim
                    Me.lbInLocalLinkOPCount.Text = row.Item("lbInLocalLinkOPCount").ToString.Trim
                    Me.btInLocalLinkOPApply.Text = row.Item("btInLocalLinkOPApply").ToString.Trim

                    Me.tabInGlobalLinkOPSetup.Text = row.Item("tabInGlobalLinkOPSetup").ToString.Trim

                    ' As with the global output label above, the column key omits "OP" and is
                    ' lbInGlobalLinkOutputName.
                    Me.lbInGlobalLinkOPOutputName.Text = row.Item("lbInGlobalLinkOutputName").ToString.Trim
                    Me.lbInGlobalLinkOPMode.Text = row.Item("lbInGlobalLinkOPMode").ToString.Trim
                    Me.lbInGlobalLinkOPTimeON.Text = row.Item("lbInGlobalLinkOPTimeON").ToString.Trim
                    Me.lbInGlobalLinkOPTimeOFF.Text = row.Item("lbInGlobalLinkOPTimeOFF").ToString.Trim
                    Me.lbInGlobalLinkOPCount.Text = row.Item("lbInGlobalLinkOPCount").ToString.Trim
                    Me.btInGlobalLinkOPApply.Text = row.Item("btInGlobalLinkOPApply").ToString.Trim
                    Me.btInGlobalLinkOPRemove.Text = row.Item("btInGlobalLinkOPRemove").ToString.Trim

                ElseIf dt.TableName = "ManagementForm" Then
                    ' All three upload buttons take their caption from the same btCoRegister
                    ' column of this table.
                    Me.btCoUpload.Text = row.Item("btCoRegister").ToString.Trim
                    Me.btRdUpload.Text = row.Item("btCoRegister").ToString.Trim
                    Me.btInUpload.Text = row.Item("btCoRegister").ToString.Trim
                ElseIf dt.TableName = "SetupFormMessage" Then

                    ' These messages are kept in form-level strings rather than shown on controls,
                    ' so they hold text only after a SetupFormMessage table has been read.
                    msg0001 = row.Item("msg0001").ToString.Trim
                    msg0002 = row.Item("msg0002").ToString.Trim
                    msg0004 = row.Item("msg0004").ToString.Trim
                    msg0401 = row.Item("msg0401").ToString.Trim
                    msg0101 = row.Item("msg0101").ToString.Trim
                    msg0102 = row.Item("msg0102").ToString.Trim

                ElseIf dt.TableName = "CommonItem" Then
                    ' The field names are numeric codes, while the columns are named by word. For
                    ' example, cit0013 reads the Reader column.
                    cit0000 = row.Item("Disable").ToString.Trim
                    cit0001 = row.Item("Enable").ToString.Trim
                    cit0011 = row.Item("Controller").ToString.Trim
                    cit0012 = row.Item("Door").ToString.Trim
                    cit0013 = row.Item("Reader").ToString.Trim
                    cit0014 = row.Item("Input").ToString.Trim
                    cit0015 = row.Item("Output").ToString.Trim


                    itmse00 = row.Item("itmse00").ToString.Trim
                    itmse01 = row.Item("itmse01").ToString.Trim
                    itmse02 = row.Item("itmse02").ToString.Trim
                    itmse50 = row.Item("itmse50").ToString.Trim
                    itmse51 = row.Item("itmse51").ToString.Trim
                    itmse52 = row.Item("itmse52").ToString.Trim
                    itmse53 = row.Item("itmse53").ToString.Trim
                    itmse54 = row.Item("itmse54").ToString.Trim
                    itmse55 = row.Item("itmse55").ToString.Trim
                    itmse56 = row.Item("itmse56").ToString.Trim
                    itmse70 = row.Item("itmse70").ToString.Trim
                    ' Column names are built with two-digit padding: i = 7 reads itmre07 and i =
                    ' 42 reads itmre42. These entries are assigned from the raw cell without
                    ' ToString or Trim. Indexes 43 to 47 are not assigned here.
                    For i = 0 To 42
                        Dim reader_head As String = "itmre"
                        itmre(i) = row.Item(reader_head & Format(i, "00"))
                    Next

                    ' Entries 48 and 49 get the Reader caption and a dash prepended. For example,
                    ' if cit0013 is "Reader" and itmre48 holds "X", the result is "Reader-X". This
                    ' loop relies on cit0013 having been set earlier in this same branch.
                    For i = 48 To 49
                        Dim reader_head As String = "itmre"
                        itmre(i) = cit0013 & "-" & row.Item(reader_head & Format(i, "00"))
                    Next i

                    ' itmie4 takes columns itmie00 through itmie07.
                    For i = 0 To 7
                        Dim input_head As String = "itmie"
                        itmie4(i) = row.Item(input_head & Format(i, "00"))
                    Next

                    ' itmie2 rereads the same itmie00 and itmie01 columns, so its two entries
                    ' match the first two entries of itmie4.
                    For i = 0 To 1
                        Dim input_head As String = "itmie"
                        itmie2(i) = row.Item(input_head & Format(i, "00"))
                    Next

                ElseIf dt.TableName = "SetupFormItem" Then

                    ' These item texts are stored in form-level strings, not in controls.
                    itm0001 = row.Item("itm0001").ToString.Trim
                    itm0002 = row.Item("itm0002").ToString.Trim
                    itm0031 = row.Item("itm0031").ToString.Trim
                    itm0032 = row.Item("itm0032").ToString.Trim
                    itm0033 = row.Item("itm0033").ToString.Trim
                    itm0034 = row.Item("itm0034").ToString.Trim
                    itm0035 = row.Item("itm0035").ToString.Trim
                    itm0036 = row.Item("itm0036").ToString.Trim
                    itm0037 = row.Item("itm0037").ToString.Trim
                    itm0038 = row.Item("itm0038").ToString.Trim

                    itm0051 = row.Item("itm0051").ToString.Trim
                    itm0052 = row.Item("itm0052").ToString.Trim
                    itm0053 = row.Item("itm0053").ToString.Trim

                    itm0061 = row.Item("itm0061").ToString.Trim
                    itm0062 = row.Item("itm0062").ToString.Trim
                    itm0063 = row.Item("itm0063").ToString.Trim
                    itm0064 = row.Item("itm0064").ToString.Trim
                    itm0065 = row.Item("itm0065").ToString.Trim
                    itm0066 = row.Item("itm0066").ToString.Trim
                    itm0067 = row.Item("itm0067").ToString.Trim
                    itm0068 = row.Item("itm0068").ToString.Trim
                    itm0069 = row.Item("itm0069").ToString.Trim
                    itm0070 = row.Item("itm0070").ToString.Trim

                    itm1002 = row.Item("itm1002").ToString.Trim
                    itm1003 = row.Item("itm1003").ToString.Trim
                    itm1004 = row.Item("itm1004").ToString.Trim
                    itm1005 = row.Item("itm1005").ToString.Trim
                ElseIf dt.TableName = "commonMessage" Then

                    ' The table name starts with a lowercase "c", unlike CommonItem, and must
                    ' appear that way in the XML for this branch to match.
                    msg0901 = row.Item("msg0901").ToString.Trim
                    msg0902 = row.Item("msg0902").ToString.Trim
                    msg0903 = row.Item("msg0903").ToString.Trim
                    msg0904 = row.Item("msg0904").ToString.Trim
                    msg0905 = row.Item("msg0905").ToString.Trim
                End If

            Next
        Next

        ' This recalculates the layout once with all the new captions. It must pair with the
        ' BeginUpdate above, or the layout control stays suspended.
        Me.LayoutControlDeviceEventOP.EndUpdate()
        ' The cursor is restored only when the loop finishes.
        Cursor.Current = Cursors.Default
    End Sub
#End Region

End Class

' Drives the cardholder editor's interactive controls: three parallel card slots with their own
' access-right panels, navigation from the search list into the person, time schedule and access
' group tabs, grid view setup, and red captions on empty required fields. Each slot's radio
' handler checks that slot's enable box first. It then either loads up to three access-right names
' from the person's joined cardholder rows, filtered by IDIndex, or hands off to
' DisplayIndiAccessRight with the slot number. Every slot panel reads the person ID from
' tbPersonID.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.Utils.Serializing
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Threading.Thread
Imports System.Runtime
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CyteTecon
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Configures card slot 1's access-right panel. The enable checkbox is tested first, so an
    ''' unticked card disables every control in the slot whatever the radio selection. Index 0 turns
    ''' on the three access-right boxes and fills them from the database. Any other index locks the
    ''' boxes, enables the individual access-right button and delegates loading to
    ''' DisplayIndiAccessRight with slot key "1". The grid stays enabled in both enabled modes.
    ''' </summary>
    Private Sub rgAccessRightType1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rgAccessRightType1.SelectedIndexChanged
        If ceAccessCardEnable1.Checked = False Then
            btIndiAccessRight1.Enabled = False
            cbAccessRight11.Enabled = False
            cbAccessRight12.Enabled = False
            cbAccessRight13.Enabled = False
            grdAccessRightList1.Enabled = False

        ElseIf rgAccessRightType1.SelectedIndex = 0 Then
            ' Group mode: the individual button is off and the three boxes become editable.
            btIndiAccessRight1.Enabled = False
            cbAccessRight11.Enabled = True
            cbAccessRight12.Enabled = True
            cbAccessRight13.Enabled = True
            grdAccessRightList1.Enabled = True

            ' Boxes are cleared before loading, so if the query returns no row for this slot they
            ' stay empty instead of keeping earlier values.
            cbAccessRight13.Text = ""
            cbAccessRight12.Text = ""
            cbAccessRight11.Text = ""

            ' Load from existing person in Data_Person table
            Dim selectCommand As String = "SELECT * FROM Data_Person "
            ' The inner join keeps only persons that also have cardholder rows. The result can
            ' hold several rows per person, told apart by IDIndex.
            selectCommand = selectCommand + " INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            ' Single quotes in the ID are doubled so the value stays inside the N'...' literal;
            ' for example AB'C is sent as AB''C.
            selectCommand = selectCommand + "  WHERE Data_Person.PersonID = N'" + Replace(tbPersonID.Text, "'", "''") + "'"

            ' A Nothing reader is handled by the next check, which leaves the boxes cleared.
            Dim reader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(selectCommand)

            If (Not (reader) Is Nothing) Then
                While (reader.Read())
                    ' Only a row whose IDIndex trims to "1" belongs to this slot, and rows for
                    ' slots 2 and 3 are skipped. If several rows carry index 1, each one
                    ' overwrites the boxes and the last row read wins.
                    If Trim(reader("IDIndex").ToString) = "1" Then
                        ' Each of the row's three access-right IDs is trimmed and turned into a
                        ' display name through CommonFunctions.getName.
                        cbAccessRight11.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID1").ToString), "AccessRight")
                        cbAccessRight12.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID2").ToString), "AccessRight")
                        cbAccessRight13.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID3").ToString), "AccessRight")

                        ' When none of the three IDs yields a name, box 1 falls back to the name
                        ' stored for AccessRightID "000" in Data_AccessRight_Master, and boxes 2
                        ' and 3 stay empty. For example, names "", "", "" give box 1 that name,
                        ' while "", "X", "" is left as it is.
                        If cbAccessRight11.Text = "" And cbAccessRight12.Text = "" And cbAccessRight13.Text = "" Then
                            Dim AccessRightNo000Name As String
                            AccessRightNo000Name = CommonFunctions.getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")
                            cbAccessRight11.Text = AccessRightNo000Name

                        End If

                    End If



                End While

                ' The reader is closed after the loop has consumed every row.
                reader.Close()
            End If

        Else
            ' Individual mode: the three group boxes are locked and the button for individual
            ' rights is enabled.
            btIndiAccessRight1.Enabled = True
            cbAccessRight11.Enabled = False
            cbAccessRight12.Enabled = False
            cbAccessRight13.Enabled = False
            grdAccessRightList1.Enabled = True

            ' The slot key is passed as a string, the same form as the IDIndex text compared in
            ' group mode.
            DisplayIndiAccessRight(tbPersonID.Text, "1")
        End If
    End Sub

    ''' <summary>
    ''' Card slot 2 follows the same flow as slot 1. The enable checkbox is tested first, then
    ''' either a group-mode load filtered to IDIndex "2" runs or individual mode goes through
    ''' DisplayIndiAccessRight with "2". A change to one slot's handler needs matching edits in the
    ''' other two.
    ''' </summary>
    Private Sub rgAccessRightType2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rgAccessRightType2.SelectedIndexChanged
        If ceAccessCardEnable2.Checked = False Then
            btIndiAccessRight2.Enabled = False
            cbAccessRight21.Enabled = False
            cbAccessRight22.Enabled = False
            cbAccessRight23.Enabled = False
            grdAccessRightList2.Enabled = False

        ElseIf rgAccessRightType2.SelectedIndex = 0 Then
            btIndiAccessRight2.Enabled = False
            cbAccessRight21.Enabled = True
            cbAccessRight22.Enabled = True
            cbAccessRight23.Enabled = True
            grdAccessRightList2.Enabled = True

            ' Cleared before the query so a person without a slot-2 row shows empty boxes.
            cbAccessRight21.Text = ""
            cbAccessRight22.Text = ""
            cbAccessRight23.Text = ""

            ' Load from existing person in Data_Person table

            Dim selectCommand As String = "SELECT * FROM Data_Person "
            selectCommand = selectCommand + " INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            selectCommand = selectCommand + "  WHERE Data_Person.PersonID = N'" + Replace(tbPersonID.Text, "'", "''") + "'"

            Dim reader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(selectCommand)

            If (Not (reader) Is Nothing) Then
                While (reader.Read())

                    ' Only the row with IDIndex "2" fills this slot, and the fallback below again
                    ' touches only the first box.
                    If Trim(reader("IDIndex").ToString) = "2" Then
                        cbAccessRight21.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID1").ToString), "AccessRight")
                        cbAccessRight22.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID2").ToString), "AccessRight")
                        cbAccessRight23.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID3").ToString), "AccessRight")

                        If cbAccessRight21.Text = "" And cbAccessRight22.Text = "" And cbAccessRight23.Text = "" Then
                            Dim AccessRightNo000Name As String
                            AccessRightNo000Name = CommonFunctions.getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")
                            cbAccessRight21.Text = AccessRightNo000Name

                        End If
                    End If


                End While

                reader.Close()
            End If

        Else
            btIndiAccessRight2.Enabled = True
            cbAccessRight21.Enabled = False
            cbAccessRight22.Enabled = False
            cbAccessRight23.Enabled = False
            grdAccessRightList2.Enabled = True

            DisplayIndiAccessRight(tbPersonID.Text, "2")
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 handler, with the same flow as slots 1 and 2 and IDIndex "3". Its group-mode branch
    ''' also tests the enable checkbox, which is already known to be checked once the first branch
    ''' is passed, so the outcome matches the other slots.
    ''' </summary>
    Private Sub rgAccessRightType3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rgAccessRightType3.SelectedIndexChanged
        If ceAccessCardEnable3.Checked = False Then
            btIndiAccessRight3.Enabled = False
            cbAccessRight31.Enabled = False
            cbAccessRight32.Enabled = False
            cbAccessRight33.Enabled = False
            grdAccessRightList3.Enabled = False

        ElseIf rgAccessRightType3.SelectedIndex = 0 And ceAccessCardEnable3.Checked = True Then
            btIndiAccessRight3.Enabled = False
            cbAccessRight31.Enabled = True
            cbAccessRight32.Enabled = True
            cbAccessRight33.Enabled = True
            grdAccessRightList3.Enabled = True

            cbAccessRight31.Text = ""
            cbAccessRight32.Text = ""
            cbAccessRight33.Text = ""

            ' Load from existing person in Data_Person table
            Dim selectCommand As String = "SELECT * FROM Data_Person "
            selectCommand = selectCommand + " INNER JOIN Data_Person_Cardholder ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
            selectCommand = selectCommand + "  WHERE Data_Person.PersonID = N'" + Replace(tbPersonID.Text, "'", "''") + "'"

            Dim reader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(selectCommand)

            If (Not (reader) Is Nothing) Then
                While (reader.Read())
                    ' Rows for other slots are ignored. With no row for index 3, the boxes keep
                    ' the blanks set above.
                    If Trim(reader("IDIndex").ToString) = "3" Then
                        cbAccessRight31.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID1").ToString), "AccessRight")
                        cbAccessRight32.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID2").ToString), "AccessRight")
                        cbAccessRight33.Text = CommonFunctions.getName("", Trim(reader("IDAccessRightID3").ToString), "AccessRight")

                        If cbAccessRight31.Text = "" And cbAccessRight32.Text = "" And cbAccessRight33.Text = "" Then
                            Dim AccessRightNo000Name As String
                            AccessRightNo000Name = CommonFunctions.getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")
                            cbAccessRight31.Text = AccessRightNo000Name

                        End If
                    End If


                End While

                reader.Close()
            End If

        Else
            btIndiAccessRight3.Enabled = True
            cbAccessRight31.Enabled = False
            cbAccessRight32.Enabled = False
            cbAccessRight33.Enabled = False
            grdAccessRightList3.Enabled = True

            ' Individual-mode loading for slot 3 with key "3".
            DisplayIndiAccessRight(tbPersonID.Text, "3")

        End If
    End Sub

    ''' <summary>
    ''' Opens CardRegisterByUSB through ShowDialog, so this handler does not return until that
    ''' dialog closes.
    ''' </summary>
    Private Sub btnRegisterCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRegisterCard.Click
        CardRegisterByUSB.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both card-reading buttons run the same ReadUnionCommunityCard routine, so they behave
    ''' identically.
    ''' </summary>
    Private Sub btReadCardByUSBUC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btReadCardByUSBUC.Click
        ReadUnionCommunityCard()
    End Sub

    Private Sub btReadCardByUSBUCNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btReadCardByUSBUCNew.Click
        ReadUnionCommunityCard()
    End Sub

    Private Sub tcgCardholderManagement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tcgCardholderManagement.Click

    End Sub

    ''' <summary>
    ''' Opens the focused search result in its editing tab. Column 0 of the row holds a type code,
    ''' column 2 an ID and column 3 a name. Column 1 is not read.
    ''' </summary>
    Private Sub gvSearchList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gvSearchList.DoubleClick
        ' Skips double-clicks on an empty list, where there is no row to read.
        If gvSearchList.RowCount > 0 Then

            ' Display text is read, so the values are what the grid shows rather than the raw cell
            ' values.
            Dim SearchType As String = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(0))
            Dim ID As String = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(2))
            Dim Name As String = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(3))

            ' Codes other than ID, CN, CH, TS and AG match no case, and nothing happens.
            Select Case SearchType

                ' ID results switch to tab index 1 and load the person by ID. The New routine is
                ' used when m_AccessGroupFuncEnable is set.
                Case "ID"
                    tcgCardholderManagement.SelectedTabPageIndex = 1

                    If m_AccessGroupFuncEnable Then
                        DisplayPersonDataNew(ID)
                    Else
                        DisplayPersonData(ID)
                    End If

                ' CN results go to the same tab but pass the name from column 3, not the ID, to
                ' the display routine.
                Case "CN"
                    tcgCardholderManagement.SelectedTabPageIndex = 1

                    If m_AccessGroupFuncEnable Then
                        DisplayPersonDataNew(Name)
                    Else
                        DisplayPersonData(Name)
                    End If
                ' CH results are handled exactly like CN, passing the column 3 name.
                Case "CH"
                    tcgCardholderManagement.SelectedTabPageIndex = 1

                    If m_AccessGroupFuncEnable Then
                        DisplayPersonDataNew(Name)
                    Else
                        DisplayPersonData(Name)
                    End If
                ' Time schedule results go to tab index 2 and always use DisplayTimescheduleData,
                ' which has no New variant.
                Case "TS"
                    tcgCardholderManagement.SelectedTabPageIndex = 2

                    DisplayTimescheduleData(ID)

                ' Access group results go to tab index 3, again choosing the New routine by
                ' m_AccessGroupFuncEnable.
                Case "AG"
                    ' m_SearchedAccessRight is True only while the display call runs and is set
                    ' back to False after it returns.
                    m_SearchedAccessRight = True
                    tcgCardholderManagement.SelectedTabPageIndex = 3
                    If m_AccessGroupFuncEnable Then
                        DisplayAccessGroupDataNew(ID)
                    Else
                        DisplayAccessGroupData(ID)
                    End If
                    m_SearchedAccessRight = False

            End Select

        End If


    End Sub

    ''' <summary>
    ''' Applies shared settings to the form's grid views: every view gets a row-wide focus rectangle
    ''' and read-only cells. The door and access-right list views allow selecting several rows, and
    ''' the others allow one. Both access-right list views must already have at least four columns,
    ''' because captions are set by position up to Columns(3).
    ''' </summary>
    Private Sub setGridInitialize()
        ' Access Group
        With gvAccessRightList1
            ' The three slot grids are single-select and read-only. Filtering and column moving
            ' are left at their defaults.
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
        End With

        With gvAccessRightList2
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
        End With

        With gvAccessRightList3
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
        End With


        ' Search list
        With gvSearchList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
        End With

        ' Door list (used in Access Group management)
        With gvDoorList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            ' RowSelect mode lets the user pick several doors as whole rows at once.
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            ' Filtering and column moving are turned off, so this grid keeps a fixed column
            ' layout.
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
        End With

        With gvTimeList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
        End With

        ' Grid for Access Group Info Tab
        With gvAccessRightList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            ' Captions are assigned by position: columns 0 to 3 become door, time schedule, area
            ' and floor, using grdColDoor through grdColFloor.
            .Columns(0).Caption = grdColDoor
            .Columns(1).Caption = grdColTimeschedule
            .Columns(2).Caption = grdColArea
            .Columns(3).Caption = grdColFloor


        End With

        With gvDoorListNew
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
        End With

        With gvTimeListNew
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = False
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False
        End With

        ' Grid for Access Group Info Tab
        With gvAccessRightListNew
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = False
            .OptionsCustomization.AllowColumnMoving = False

            ' Same positional captions for the New access-right grid. Reordering its columns would
            ' put these captions on the wrong data.
            .Columns(0).Caption = grdColDoor
            .Columns(1).Caption = grdColTimeschedule
            .Columns(2).Caption = grdColArea
            .Columns(3).Caption = grdColFloor


        End With


    End Sub

    ''' <summary>
    ''' Required-field marker: an empty name turns the layout caption red, and any text restores the
    ''' default colour. It runs on every edit, so the colour follows the text as it is typed.
    ''' </summary>
    Private Sub tbPersonName_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonName.EditValueChanged
        If tbPersonName.Text.Length > 0 Then
            ' Color.Empty leaves the caption with its normal appearance colour instead of a fixed
            ' one.
            lbPersonName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonID_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonID.EditValueChanged
        If tbPersonID.Text.Length > 0 Then
            lbPersonID.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonID.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub



    ''' <summary>
    ''' Card type combos are checked when the selection changes. The caption is red while the
    ''' combo's text is empty.
    ''' </summary>
    Private Sub cbPersonCardType1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPersonCardType1.SelectedIndexChanged
        If cbPersonCardType1.Text.Length > 0 Then
            lbPersonCardType1.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardType1.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The card number box colours lbPersonCardID1, the caption paired with this field.
    ''' </summary>
    Private Sub tbPersonCardNo1_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonCardNo1.EditValueChanged
        If tbPersonCardNo1.Text.Length > 0 Then
            lbPersonCardID1.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardID1.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the slot-1 password: the caption is red while the box is empty.
    ''' </summary>
    Private Sub tbPersonPassword1_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonPassword1.EditValueChanged
        If tbPersonPassword1.Text.Length > 0 Then
            lbPersonPassword1.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonPassword1.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 repeats the slot-1 rules for card type, card number and password.
    ''' </summary>
    Private Sub cbPersonCardType2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPersonCardType2.SelectedIndexChanged
        If cbPersonCardType2.Text.Length > 0 Then
            lbPersonCardType2.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardType2.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonCardNo2_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonCardNo2.EditValueChanged
        If tbPersonCardNo2.Text.Length > 0 Then
            lbPersonCardID2.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardID2.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonPassword2_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonPassword2.EditValueChanged
        If tbPersonPassword2.Text.Length > 0 Then
            lbPersonPassword2.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonPassword2.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 repeats the same three rules.
    ''' </summary>
    Private Sub cbPersonCardType3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPersonCardType3.SelectedIndexChanged
        If cbPersonCardType3.Text.Length > 0 Then
            lbPersonCardType3.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardType3.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonCardNo3_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonCardNo3.EditValueChanged
        If tbPersonCardNo3.Text.Length > 0 Then
            lbPersonCardID3.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardID3.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonPassword3_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonPassword3.EditValueChanged
        If tbPersonPassword3.Text.Length > 0 Then
            lbPersonPassword3.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonPassword3.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Marker for the time schedule name on the time schedule tab.
    ''' </summary>
    Private Sub tbTimescheduleName_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbTimescheduleName.EditValueChanged
        If tbTimescheduleName.Text.Length > 0 Then
            lbTimescheduleName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbTimescheduleName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The handler's name says AccessGroup, but its Handles clause binds it to tbAccessRightName,
    ''' and it colours lbAccessRightName.
    ''' </summary>
    Private Sub tbAccessGroupName_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbAccessRightName.EditValueChanged
        If tbAccessRightName.Text.Length > 0 Then
            lbAccessRightName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRightName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The New person name, ID, card type and card number controls get their own markers with the
    ''' same empty-means-red rule.
    ''' </summary>
    Private Sub tbPersonNameNew_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonNameNew.EditValueChanged
        If tbPersonNameNew.Text.Length > 0 Then
            lbPersonNameNew.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonNameNew.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub tbPersonIDNew_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonIDNew.EditValueChanged
        If tbPersonIDNew.Text.Length > 0 Then
            lbPersonIDNew.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonIDNew.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbPersonCardType1New_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPersonCardType1New.SelectedIndexChanged
        If cbPersonCardType1New.Text.Length > 0 Then
            lbPersonCardType1New.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardType1New.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Card number 1 for the New controls, paired with the caption lbPersonCardID1New.
    ''' </summary>
    Private Sub tbPersonCardNo1New_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPersonCardNo1New.EditValueChanged
        If tbPersonCardNo1New.Text.Length > 0 Then
            lbPersonCardID1New.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbPersonCardID1New.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

End Class

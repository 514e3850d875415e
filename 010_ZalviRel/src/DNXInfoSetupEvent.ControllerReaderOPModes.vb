' Fills and gates the output-mode editors of the setup form. Two Show methods copy the focused row
' of a grid into a group of editors, one column per editor, and enable that group's apply button.
' Four SelectedIndexChanged handlers react to a mode combo box. Each one colors the mode text,
' resets the matching time-on, time-off and count combos to their first item, and locks or unlocks
' them according to the mode index, using one shared index-to-state table. Because a mode change
' resets the three related combos, code that loads saved values into the Co or Rd editors must set
' the mode before the times and count.
Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ShowInLocalOP()
        ' The button is enabled before the Try, so it stays enabled even when the copy below
        ' throws, for example when no valid row is focused.
        btInLocalOPApply.Enabled = True
        ' Any exception ends the copy with no message. Editors already written keep the new text,
        ' and the rest keep whatever they showed before, so a failure partway can leave the group
        ' mixing values from two rows.
        Try

            ' Cells are read by position in the Columns collection: 0 feeds the output ID, 1 the
            ' name, 2 the mode, 3 time on, 4 time off and 5 count. Adding or reordering columns in
            ' that collection shifts this mapping. A cell value of Nothing makes ToString throw,
            ' which jumps to the Catch.
            cbeInLocalOPOutputID.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(0)).ToString
            teInLocalOutputName.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(1)).ToString

            ' The mode is written before time on, time off and count, which is the order the mode
            ' handlers in this class need, since a mode change there resets those three combos.
            cbeInLocalOPMode.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(2)).ToString
            cbeInLocalOPTimeON.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(3)).ToString
            cbeInLocalOPTimeOFF.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(4)).ToString
            cbeInLocalOPCount.Text = gvInLocalOP.GetRowCellValue(gvInLocalOP.FocusedRowHandle, gvInLocalOP.Columns(5)).ToString

            btInLocalOPApply.Enabled = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same copy as ShowInLocalOP against the local-link grid and its editors, with
    ''' the same column-to-editor mapping. A failure partway likewise leaves the earlier editors
    ''' updated and the apply button enabled.
    ''' </summary>
    Private Sub ShowInLocalLinkOP()
        btInLocalLinkOPApply.Enabled = True
        Try

            ' Column 0 feeds the output ID and column 5 the count, as in ShowInLocalOP.
            cbeInLocalLinkOPOutputID.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(0)).ToString
            teInLocalLinkOutputName.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(1)).ToString

            cbeInLocalLinkOPMode.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(2)).ToString
            cbeInLocalLinkOPTimeON.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(3)).ToString
            cbeInLocalLinkOPTimeOFF.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(4)).ToString
            cbeInLocalLinkOPCount.Text = gvInLocalLinkOP.GetRowCellValue(gvInLocalLinkOP.FocusedRowHandle, gvInLocalLinkOP.Columns(5)).ToString

            btInLocalLinkOPApply.Enabled = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Maps the selected mode index to a text color and to which of the three related combos the
    ''' user may edit. Every listed case first resets time on, time off and count to index 0, so
    ''' switching mode discards the values chosen under the previous mode. Table: 0 red, all locked;
    ''' 1 blue, only time on editable; 2 orange, all editable; 3 neutral, all locked; 4 to 7 orange,
    ''' all locked; 8 and 9 orange, all editable.
    ''' </summary>
    Private Sub cbeCoLocalOPMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeCoLocalOPMode.SelectedIndexChanged
        ' An index with no case, such as -1 when the selection is cleared or any value from 10 up,
        ' changes nothing. Color, values and lock state stay as the previous mode left them.
        Select Case cbeCoLocalOPMode.SelectedIndex
            Case 0
                cbeCoLocalOPMode.ForeColor = Color.Red
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = True
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = True
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = True
            ' Only time on stays open here, while time off and count are held at their first item.
            ' This is the only mode with a partial unlock.
            Case 1 'chớp sáng
                cbeCoLocalOPMode.ForeColor = Color.DeepSkyBlue
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = False
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = True
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = True
            ' All three combos open, each starting from its first item.
            Case 2 'chớp co check
                cbeCoLocalOPMode.ForeColor = Color.DarkOrange
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = False
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = False
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = False
            Case 3 'bình thường
                ' Index 3 borrows the title label's color, so this mode's color follows any change
                ' to that label.
                cbeCoLocalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = True
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = True
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = True
            ' Indexes 4 to 7 share one branch: they are colored like the editable modes, but all
            ' three combos are locked at index 0.
            Case 4, 5, 6, 7 'check
                cbeCoLocalOPMode.ForeColor = Color.DarkOrange
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = True
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = True
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = True
            ' Indexes 8 and 9 give the same lock state as index 2. They differ from it only by
            ' case label, not by effect.
            Case 8 'bật mật khẩu
                cbeCoLocalOPMode.ForeColor = Color.DarkOrange
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = False
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = False
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = False
            Case 9 'tắt mật khẩu
                cbeCoLocalOPMode.ForeColor = Color.DarkOrange
                cbeCoLocalOPTimeON.SelectedIndex = 0
                cbeCoLocalOPTimeON.Properties.ReadOnly = False
                cbeCoLocalOPTimeOFF.SelectedIndex = 0
                cbeCoLocalOPTimeOFF.Properties.ReadOnly = False
                cbeCoLocalOPCount.SelectedIndex = 0
                cbeCoLocalOPCount.Properties.ReadOnly = False
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same index table as the Co local handler to the Co global editors. A change to
    ''' the table in one handler has to be repeated in the other three to keep local and global, Co
    ''' and Rd, consistent.
    ''' </summary>
    Private Sub cbeCoGlobalOPMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeCoGlobalOPMode.SelectedIndexChanged
        ' As in the local handler, an unlisted index leaves color, values and lock state
        ' untouched.
        Select Case cbeCoGlobalOPMode.SelectedIndex
            Case 0
                cbeCoGlobalOPMode.ForeColor = Color.Red
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = True
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = True
            ' Only time on is unlocked for index 1.
            Case 1
                cbeCoGlobalOPMode.ForeColor = Color.DeepSkyBlue
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = False
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = True
            Case 2
                cbeCoGlobalOPMode.ForeColor = Color.DarkOrange
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = False
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = False
            Case 3
                ' The neutral color comes from lbSetupTitle, as in the local handler.
                cbeCoGlobalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = True
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = True
            ' Indexes 4 to 7 lock all three combos at their first item.
            Case 4, 5, 6, 7
                cbeCoGlobalOPMode.ForeColor = Color.DarkOrange
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = True
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = True
            Case 8
                cbeCoGlobalOPMode.ForeColor = Color.DarkOrange
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = False
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = False
            ' Index 9 unlocks all three combos, the same as 8 and 2.
            Case 9
                cbeCoGlobalOPMode.ForeColor = Color.DarkOrange
                cbeCoGlobalOPTimeON.SelectedIndex = 0
                cbeCoGlobalOPTimeON.Properties.ReadOnly = False
                cbeCoGlobalOPTimeOFF.SelectedIndex = 0
                cbeCoGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeCoGlobalOPCount.SelectedIndex = 0
                cbeCoGlobalOPCount.Properties.ReadOnly = False
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same table as the Co local handler, driving the Rd local mode combo and its time
    ''' on, time off and count combos. Each listed index resets all three to index 0 before setting
    ''' their read-only state.
    ''' </summary>
    Private Sub cbeRdLocalOPMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeRdLocalOPMode.SelectedIndexChanged
        ' A cleared selection (-1) or an index of 10 or more matches no case and leaves the
        ' editors as they were.
        Select Case cbeRdLocalOPMode.SelectedIndex
            Case 0
                cbeRdLocalOPMode.ForeColor = Color.Red
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = True
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = True
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = True
            Case 1 'chớp sáng
                cbeRdLocalOPMode.ForeColor = Color.DeepSkyBlue
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = False
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = True
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = True
            ' Index 2 opens all three combos.
            Case 2 'chớp co check
                cbeRdLocalOPMode.ForeColor = Color.DarkOrange
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = False
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = False
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = False
            Case 3 'bình thường
                cbeRdLocalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = True
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = True
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = True
            ' All three combos are locked, although the color matches the editable modes.
            Case 4, 5, 6, 7 'check
                cbeRdLocalOPMode.ForeColor = Color.DarkOrange
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = True
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = True
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = True
            Case 8 'bật mật khẩu
                cbeRdLocalOPMode.ForeColor = Color.DarkOrange
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = False
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = False
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = False
            ' Index 9 ends the table with all three combos editable.
            Case 9 'tắt mật khẩu
                cbeRdLocalOPMode.ForeColor = Color.DarkOrange
                cbeRdLocalOPTimeON.SelectedIndex = 0
                cbeRdLocalOPTimeON.Properties.ReadOnly = False
                cbeRdLocalOPTimeOFF.SelectedIndex = 0
                cbeRdLocalOPTimeOFF.Properties.ReadOnly = False
                cbeRdLocalOPCount.SelectedIndex = 0
                cbeRdLocalOPCount.Properties.ReadOnly = False
        End Select
    End Sub
    ''' <summary>
    ''' Holds the Rd global editors to the same table, so a given mode index yields the same color
    ''' and lock state on all four mode combos.
    ''' </summary>
    Private Sub cbeRdGlobalOPMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeRdGlobalOPMode.SelectedIndexChanged
        ' Unlisted indexes leave the Rd global editors unchanged.
        Select Case cbeRdGlobalOPMode.SelectedIndex
            Case 0
                cbeRdGlobalOPMode.ForeColor = Color.Red
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = True
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = True
            ' Time on is the only editable combo for index 1. Time off and count stay locked at
            ' their first item.
            Case 1
                cbeRdGlobalOPMode.ForeColor = Color.DeepSkyBlue
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = False
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = True
            Case 2
                cbeRdGlobalOPMode.ForeColor = Color.DarkOrange
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = False
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = False
            Case 3
                ' Index 3 takes the title label's color and locks all three combos.
                cbeRdGlobalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = True
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = True
            ' Indexes 4 to 7 lock everything at index 0.
            Case 4, 5, 6, 7
                cbeRdGlobalOPMode.ForeColor = Color.DarkOrange
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = True
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = True
            Case 8
                cbeRdGlobalOPMode.ForeColor = Color.DarkOrange
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = False
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = False
            ' Index 9 leaves all three combos editable, each reset to its first item.
            Case 9
                cbeRdGlobalOPMode.ForeColor = Color.DarkOrange
                cbeRdGlobalOPTimeON.SelectedIndex = 0
                cbeRdGlobalOPTimeON.Properties.ReadOnly = False
                cbeRdGlobalOPTimeOFF.SelectedIndex = 0
                cbeRdGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeRdGlobalOPCount.SelectedIndex = 0
                cbeRdGlobalOPCount.Properties.ReadOnly = False
        End Select
    End Sub
End Class

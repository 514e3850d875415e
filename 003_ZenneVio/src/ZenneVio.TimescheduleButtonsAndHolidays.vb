' Holds the timeschedule tab logic and the holiday buttons. ValidCheckTimeschedule requires a
' schedule name and checks, for each grid row, that the ten start/end time pairs are either both
' blank or both filled with start not after end. Registering saves through SaveTimescheduleData,
' then optionally resolves the schedule ID by name and uploads it to devices. Each holiday button
' opens the same holiday dialog, and each holiday combo reloads its list when it gains focus.
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports System.Security.Cryptography

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Timeschedule"
    Private Function ValidCheckTimeschedule() As Boolean
        Dim B As Integer
        Dim I As Integer
        Dim TmpStartTime() As String

        ' Starts as False so every early Exit Function reports failure.
        ValidCheckTimeschedule = False
        ' Clears marks left over from an earlier check before new errors are set.
        ErrorProvider1.ClearErrors()

        With tbTimescheduleName
            If .Text = "" Then
                ErrorProvider1.SetError(tbTimescheduleName, msg0027)
                Exit Function
            End If
        End With

        ReDim TmpStartTime(20)

        For B = 0 To gvBandedTimeIntervalList.DataRowCount - 1
            For I = 1 To 20
                ' Display text is compared, and "__:__" is how an empty time cell is shown.
                TmpStartTime(I) = gvBandedTimeIntervalList.GetRowCellDisplayText(B, gvBandedTimeIntervalList.Columns(I + 1))
            Next

            ' A pair fails when exactly one side is blank or the start is later than the end.
            ' Zero-padded HH:mm strings compare in time order, so "18:00" > "09:00" is rejected
            ' while "08:30" ~ "17:00" passes. Two blanks pass. Only the first failing pair is
            ' reported, with its two values.
            If (TmpStartTime(1) <> "__:__" And TmpStartTime(2) = "__:__") Or (TmpStartTime(1) = "__:__" And TmpStartTime(2) <> "__:__") Or TmpStartTime(1) > TmpStartTime(2) Then
                MsgBox(msg0030 & " - " & TmpStartTime(1) & " ~ " & TmpStartTime(2), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(3) <> "__:__" And TmpStartTime(4) = "__:__") Or (TmpStartTime(3) = "__:__" And TmpStartTime(4) <> "__:__") Or TmpStartTime(3) > TmpStartTime(4) Then
                MsgBox(msg0030 & " - " & TmpStartTime(3) & " ~ " & TmpStartTime(4), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(5) <> "__:__" And TmpStartTime(6) = "__:__") Or (TmpStartTime(5) = "__:__" And TmpStartTime(6) <> "__:__") Or TmpStartTime(5) > TmpStartTime(6) Then
                MsgBox(msg0030 & " - " & TmpStartTime(5) & " ~ " & TmpStartTime(6), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(7) <> "__:__" And TmpStartTime(8) = "__:__") Or (TmpStartTime(7) = "__:__" And TmpStartTime(8) <> "__:__") Or TmpStartTime(7) > TmpStartTime(8) Then
                MsgBox(msg0030 & " - " & TmpStartTime(7) & " ~ " & TmpStartTime(8), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(9) <> "__:__" And TmpStartTime(10) = "__:__") Or (TmpStartTime(9) = "__:__" And TmpStartTime(10) <> "__:__") Or TmpStartTime(9) > TmpStartTime(10) Then
                MsgBox(msg0030 & " - " & TmpStartTime(9) & " ~ " & TmpStartTime(10), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(11) <> "__:__" And TmpStartTime(12) = "__:__") Or (TmpStartTime(11) = "__:__" And TmpStartTime(12) <> "__:__") Or TmpStartTime(11) > TmpStartTime(12) Then
                MsgBox(msg0030 & " - " & TmpStartTime(11) & " ~ " & TmpStartTime(12), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(13) <> "__:__" And TmpStartTime(14) = "__:__") Or (TmpStartTime(13) = "__:__" And TmpStartTime(14) <> "__:__") Or TmpStartTime(13) > TmpStartTime(14) Then
                MsgBox(msg0030 & " - " & TmpStartTime(13) & " ~ " & TmpStartTime(14), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(15) <> "__:__" And TmpStartTime(16) = "__:__") Or (TmpStartTime(15) = "__:__" And TmpStartTime(16) <> "__:__") Or TmpStartTime(15) > TmpStartTime(16) Then
                MsgBox(msg0030 & " - " & TmpStartTime(15) & " ~ " & TmpStartTime(16), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(17) <> "__:__" And TmpStartTime(18) = "__:__") Or (TmpStartTime(17) = "__:__" And TmpStartTime(18) <> "__:__") Or TmpStartTime(17) > TmpStartTime(18) Then
                MsgBox(msg0030 & " - " & TmpStartTime(17) & " ~ " & TmpStartTime(18), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If

            If (TmpStartTime(19) <> "__:__" And TmpStartTime(20) = "__:__") Or (TmpStartTime(19) = "__:__" And TmpStartTime(20) <> "__:__") Or TmpStartTime(19) > TmpStartTime(20) Then
                MsgBox(msg0030 & " - " & TmpStartTime(19) & " ~ " & TmpStartTime(20), MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        Next

        ' Reached only after every row passes; with no rows, a non-empty name alone is enough.
        ValidCheckTimeschedule = True
    End Function

    Private Sub btTimescheduleRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimescheduleRegister.Click
        Dim getResult As Boolean
        Dim nRetvalue As MsgBoxResult
        Dim nTimeID As String

        ' Saving happens before the upload prompt, so answering No still leaves the data saved.
        getResult = SaveTimescheduleData()

        If (getResult = True) Then
            nRetvalue = MsgBox(msg0103, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

            If (nRetvalue = MsgBoxResult.No) Then Exit Sub

            ' The ID is looked up by the trimmed schedule name. An empty result shows msg0122 and
            ' skips the upload.
            nTimeID = CyteTecon.CommonFunctions.getID("", tbTimescheduleName.Text.Trim, "Timeschedule")
            If (nTimeID = "") Then
                MsgBox(msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Sub
            End If

            UploadTimescheduleDataToDevice(nTimeID)
        End If
    End Sub

    Private Sub btTimescheduleUnregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimescheduleUnregister.Click
        UnregisterTimeschedule()
    End Sub

    ''' <summary>
    ''' All three holiday buttons open the same HolidayManagement default form instance modally.
    ''' </summary>
    Private Sub btHoliday1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHoliday1.Click
		HolidayManagement.ShowDialog()
	End Sub

    Private Sub btHoliday2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHoliday2.Click
		HolidayManagement.ShowDialog()
	End Sub

    Private Sub btHoliday3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHoliday3.Click
		HolidayManagement.ShowDialog()
	End Sub

    Private Sub AddHolidayList(ByVal strDate As String, ByVal grdObjectName As GridControl, ByVal gvObjectName As GridView)
	End Sub

	Private Sub DeleteHolidayList(ByVal grdObjectName As GridControl, ByVal gvObjectName As GridView)
	End Sub
#End Region

    Private Sub btTimescheduleNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimescheduleNew.Click
        NewTimeseheduleData()
    End Sub

    ''' <summary>
    ''' Reloading on focus lets changes made in the holiday dialog appear the next time a holiday
    ''' combo is entered.
    ''' </summary>
    Private Sub cmbHoliday1List_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHoliday1List.GotFocus
        setHolidayList()
    End Sub

    Private Sub cmbHoliday2List_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHoliday2List.GotFocus
        setHolidayList()
    End Sub

    Private Sub cmbHoliday3List_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHoliday3List.GotFocus
        setHolidayList()
    End Sub
End Class

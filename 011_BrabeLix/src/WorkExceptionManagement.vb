' The exception code dialog of the work exception tab: the codes of Time_ExceptionCode in a list, and New, Save
' and Delete driving modWorkExceptionManagement. A click on a code opens it for renaming or deleting.
Public Class WorkExceptionManagement
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lbWorkExceptionCodeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbWorkExceptionCodeName As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The click handler reads column 0 of this grid's view as the code ID and column 1 as the code
    ''' name.
    ''' </summary>
    Friend WithEvents grdWorkExceptionCodeList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvWorkExceptionCodeList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btWorkExceptionCodeNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btWorkExceptionCodeSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btWorkExceptionCodeDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lbWorkExceptionCodeName = New DevExpress.XtraEditors.LabelControl()
        Me.tbWorkExceptionCodeName = New DevExpress.XtraEditors.TextEdit()
        Me.grdWorkExceptionCodeList = New DevExpress.XtraGrid.GridControl()
        Me.gvWorkExceptionCodeList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btWorkExceptionCodeNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btWorkExceptionCodeSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btWorkExceptionCodeDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.SuspendLayout()
        '
        'lbWorkExceptionCodeName
        '
        Me.lbWorkExceptionCodeName.Location = New System.Drawing.Point(12, 15)
        Me.lbWorkExceptionCodeName.Name = "lbWorkExceptionCodeName"
        Me.lbWorkExceptionCodeName.Size = New System.Drawing.Size(110, 14)
        '
        'tbWorkExceptionCodeName
        '
        Me.tbWorkExceptionCodeName.Location = New System.Drawing.Point(128, 12)
        Me.tbWorkExceptionCodeName.Name = "tbWorkExceptionCodeName"
        Me.tbWorkExceptionCodeName.Size = New System.Drawing.Size(220, 20)
        '
        'grdWorkExceptionCodeList
        '
        Me.grdWorkExceptionCodeList.Location = New System.Drawing.Point(12, 44)
        Me.grdWorkExceptionCodeList.MainView = Me.gvWorkExceptionCodeList
        Me.grdWorkExceptionCodeList.Name = "grdWorkExceptionCodeList"
        Me.grdWorkExceptionCodeList.Size = New System.Drawing.Size(336, 220)
        Me.grdWorkExceptionCodeList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvWorkExceptionCodeList})
        '
        'btWorkExceptionCodeNew, btWorkExceptionCodeSave, btWorkExceptionCodeDelete
        '
        Me.btWorkExceptionCodeNew.Location = New System.Drawing.Point(12, 274)
        Me.btWorkExceptionCodeNew.Name = "btWorkExceptionCodeNew"
        Me.btWorkExceptionCodeNew.Size = New System.Drawing.Size(106, 24)
        Me.btWorkExceptionCodeSave.Location = New System.Drawing.Point(127, 274)
        Me.btWorkExceptionCodeSave.Name = "btWorkExceptionCodeSave"
        Me.btWorkExceptionCodeSave.Size = New System.Drawing.Size(106, 24)
        Me.btWorkExceptionCodeDelete.Location = New System.Drawing.Point(242, 274)
        Me.btWorkExceptionCodeDelete.Name = "btWorkExceptionCodeDelete"
        Me.btWorkExceptionCodeDelete.Size = New System.Drawing.Size(106, 24)
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'WorkExceptionManagement
        '
        Me.ClientSize = New System.Drawing.Size(360, 310)
        Me.Controls.Add(Me.lbWorkExceptionCodeName)
        Me.Controls.Add(Me.tbWorkExceptionCodeName)
        Me.Controls.Add(Me.grdWorkExceptionCodeList)
        Me.Controls.Add(Me.btWorkExceptionCodeNew)
        Me.Controls.Add(Me.btWorkExceptionCodeSave)
        Me.Controls.Add(Me.btWorkExceptionCodeDelete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkExceptionManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    ' Each time the dialog opens: the tab's captions, and the code list with no code chosen. When it closes, the
    ' tab's code list follows the changes.
    Private Sub WorkExceptionManagement_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Closing the dialog hides it, so the tab's code list is refreshed once here rather than
        ' after each save or delete.
        If Not Visible Then
            modWorkException.SetExceptionCodeList()
            Return
        End If

        ' The dialog copies the tab's captions so that its wording matches the tab.
        Me.Text = BrabeLix.lbWorkExceptionCode.Text
        Me.lbWorkExceptionCodeName.Text = BrabeLix.lbWorkExceptionCode.Text
        Me.btWorkExceptionCodeNew.Text = BrabeLix.btWorkExceptionNew.Text
        Me.btWorkExceptionCodeSave.Text = BrabeLix.btWorkExceptionSave.Text
        Me.btWorkExceptionCodeDelete.Text = BrabeLix.btWorkExceptionDelete.Text

        ' Each opening starts in new mode, so Save creates a code unless one is clicked first.
        modWorkExceptionManagement.bWorkExceptionCodeNew = True
        modWorkExceptionManagement.InitControl()
    End Sub

    Private Sub btWorkExceptionCodeNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionCodeNew.Click
        modWorkExceptionManagement.bWorkExceptionCodeNew = True
        modWorkExceptionManagement.InitControl()
    End Sub

    ' The clicked code, to rename or delete.
    Private Sub gvWorkExceptionCodeList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvWorkExceptionCodeList.Click
        ' A negative handle means no data row is focused, and the open code is then left
        ' unchanged.
        Dim nRow As Integer = gvWorkExceptionCodeList.FocusedRowHandle
        If nRow < 0 Then Return

        ' The ID is read as display text and converted with CInt, so column 0 must hold a whole
        ' number. Save and Delete act on the ID and name stored here.
        modWorkExceptionManagement.gWorkExceptionCodeGlobalID = CInt(gvWorkExceptionCodeList.GetRowCellDisplayText(nRow, gvWorkExceptionCodeList.Columns(0)))
        modWorkExceptionManagement.gWorkExceptionCodeGlobalName = gvWorkExceptionCodeList.GetRowCellDisplayText(nRow, gvWorkExceptionCodeList.Columns(1))
        tbWorkExceptionCodeName.Text = modWorkExceptionManagement.gWorkExceptionCodeGlobalName
        ' Leaving new mode makes Save update this code and lets Delete act on it.
        modWorkExceptionManagement.bWorkExceptionCodeNew = False
    End Sub

    Private Sub btWorkExceptionCodeSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionCodeSave.Click
        Dim codeInfo As modWorkExceptionManagement.WorkExceptionCode = Nothing

        If modWorkExceptionManagement.bWorkExceptionCodeNew Then
            ' A new ID is the current maximum plus one. For example, a maximum of 12 gives 13.
            codeInfo.ID = modWorkExceptionManagement.GetMaxID() + 1
        Else
            codeInfo.ID = modWorkExceptionManagement.gWorkExceptionCodeGlobalID
        End If
        codeInfo.strExceptionCodeName = tbWorkExceptionCodeName.Text

        If modWorkExceptionManagement.CheckValidation(codeInfo) = False Then Return

        ' A new name must not be taken; an unchanged name is the code's own.
        If modWorkExceptionManagement.bWorkExceptionCodeNew OrElse modWorkExceptionManagement.gWorkExceptionCodeGlobalName <> codeInfo.strExceptionCodeName Then
            ' In a single-line If, both the MsgBox and the Return run only when the name is a
            ' duplicate.
            If modWorkExceptionManagement.CheckNameDuplicate(codeInfo.strExceptionCodeName) Then MsgBox(msg0022, MsgBoxStyle.Information, Me.Text) : Return
        End If

        If modWorkExceptionManagement.bWorkExceptionCodeNew Then
            modWorkExceptionManagement.NewData(codeInfo)
        Else
            modWorkExceptionManagement.SaveData(codeInfo)
        End If
        ' The same confirmation follows both an insert and an update.
        MsgBox(msg0008, MsgBoxStyle.Information, Me.Text)

        ' The list shows the change; the saved code stays open.
        modWorkExceptionManagement.InitControl()
        tbWorkExceptionCodeName.Text = modWorkExceptionManagement.gWorkExceptionCodeGlobalName
    End Sub

    Private Sub btWorkExceptionCodeDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionCodeDelete.Click
        ' Only a code opened from the list is deleted.
        If modWorkExceptionManagement.bWorkExceptionCodeNew Then Return

        ' The delete uses the global ID from the last list click, not the typed name.
        modWorkExceptionManagement.DeleteData(modWorkExceptionManagement.gWorkExceptionCodeGlobalID)
        ' The confirmation follows the delete call without checking any result from it.
        MsgBox(msg0009, MsgBoxStyle.Information, Me.Text)

        ' Returning to new mode stops a second Delete, or a Save, from acting on the removed ID.
        modWorkExceptionManagement.bWorkExceptionCodeNew = True
        modWorkExceptionManagement.InitControl()
    End Sub

End Class

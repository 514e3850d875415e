Imports System.Data.OleDb
Imports CyteTecon

' The person search dialog of the work exception tab: the card holders with the name typed in tbPersonName
' (all of them when it is empty). The one chosen (OK or a double-click) becomes modWorkException.gPersonInfo,
' and its name goes into tbPersonName.
Public Class PersonSearch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' gvPersonList is the view of this grid, and ChoosePerson reads its columns 0 to 4 by
    ''' position, so they must keep the SELECT order: PersonID, PersonLastName, CompanyName,
    ''' DepartmentName, TitleName.
    ''' </summary>
    Friend WithEvents grdPersonList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPersonList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btOK As DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.grdPersonList = New DevExpress.XtraGrid.GridControl()
        Me.gvPersonList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'grdPersonList
        '
        Me.grdPersonList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPersonList.MainView = Me.gvPersonList
        Me.grdPersonList.Name = "grdPersonList"
        Me.grdPersonList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPersonList})
        '
        'btOK
        '
        Me.btOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(560, 28)
        Me.btOK.Text = "OK"
        '
        'PersonSearch
        '
        Me.ClientSize = New System.Drawing.Size(560, 320)
        Me.Controls.Add(Me.grdPersonList)
        Me.Controls.Add(Me.btOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PersonSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    ' Each time the dialog opens: the persons of the name typed on the tab.
    Private Sub PersonSearch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the dialog closes, so returning while hidden keeps the
        ' query from running again on the way out.
        If Not Visible Then Return

        Dim strSQL As String = "SELECT PersonID, PersonLastName, CompanyName, DepartmentName, TitleName FROM Data_Person"
        ' The filter is an exact last-name match, not a prefix match. OleDb binds ? placeholders
        ' by position, so only the order of the added parameter matters, not its name.
        If BrabeLix.tbPersonName.Text <> "" Then strSQL &= " WHERE PersonLastName = ?"
        strSQL &= " ORDER BY PersonID"

        ' A new table is filled on each opening, so rows from an earlier search never remain.
        Dim dtPerson As New DataTable
        Using cmd As New OleDbCommand(strSQL, DatabaseHelper.gDatabaseConnection)
            If BrabeLix.tbPersonName.Text <> "" Then cmd.Parameters.AddWithValue("@PersonLastName", BrabeLix.tbPersonName.Text)
            Using adapter As New OleDbDataAdapter(cmd)
                adapter.Fill(dtPerson)
            End Using
        End Using

        ' The dialog's title is copied from the caption of the tab's layout item.
        Me.Text = BrabeLix.LayoutControlItem8.Text
        Me.grdPersonList.DataSource = dtPerson.DefaultView
        With Me.gvPersonList
            ' Read-only cells let a double-click choose a row instead of starting an edit.
            .OptionsBehavior.Editable = False
            .Columns(0).Caption = col0301
            .Columns(1).Caption = col0302
            .Columns(2).Caption = col0303
            .Columns(3).Caption = col0304
            .Columns(4).Caption = col0305
            .BestFitColumns()
        End With
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ChoosePerson()
    End Sub

    Private Sub gvPersonList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvPersonList.DoubleClick
        ChoosePerson()
    End Sub

    Private Sub ChoosePerson()
        ' A negative handle means no data row is focused, for example when the list is empty.
        ' Nothing is then chosen, and the dialog stays open.
        Dim nRow As Integer = gvPersonList.FocusedRowHandle
        If nRow < 0 Then Return

        ' Display text is stored, so every field, including the ID, arrives as a string formatted
        ' by the grid.
        modWorkException.gPersonInfo.strPersonID = gvPersonList.GetRowCellDisplayText(nRow, gvPersonList.Columns(0))
        modWorkException.gPersonInfo.strPersonName = gvPersonList.GetRowCellDisplayText(nRow, gvPersonList.Columns(1))
        modWorkException.gPersonInfo.strPersonCompany = gvPersonList.GetRowCellDisplayText(nRow, gvPersonList.Columns(2))
        modWorkException.gPersonInfo.strPersonDepartment = gvPersonList.GetRowCellDisplayText(nRow, gvPersonList.Columns(3))
        modWorkException.gPersonInfo.strPersonTitle = gvPersonList.GetRowCellDisplayText(nRow, gvPersonList.Columns(4))
        ' The tab's Add button later passes this name to GetPersonInfo, which refills gPersonInfo.
        BrabeLix.tbPersonName.Text = modWorkException.gPersonInfo.strPersonName

        ' Setting DialogResult closes the dialog that ShowDialog opened, which raises
        ' VisibleChanged with Visible False.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class

' Stands in for DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs and its handler: the value of a cell being left; Valid = False refuses it.
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub BaseContainerValidateEditorEventHandler(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)

    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class
End Namespace

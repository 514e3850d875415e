' Stands in for DevExpress.XtraEditors.CheckButton: a push-style Windows Forms check box raising CheckedChanged.
Namespace DevExpress.XtraEditors
    Public Class CheckButton
        Inherits System.Windows.Forms.CheckBox

        Public Sub New()
            MyBase.Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public Shadows ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object
    End Class
End Namespace

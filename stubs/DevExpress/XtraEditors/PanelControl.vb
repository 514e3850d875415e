' Stands in for DevExpress.XtraEditors.PanelControl: a Windows Forms panel (its appearance and skin are held, not drawn).
Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

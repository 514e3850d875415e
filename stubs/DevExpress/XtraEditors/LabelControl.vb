' Stands in for DevExpress.XtraEditors.LabelControl: a Windows Forms label.
Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits System.Windows.Forms.Label
    End Class
End Namespace

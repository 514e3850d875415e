' Stands in for DevExpress.XtraEditors.PanelControl: a Windows Forms panel.
Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits System.Windows.Forms.Panel
    End Class
End Namespace

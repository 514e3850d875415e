Partial Public Class DNXInfoSetupEvent

    Inherits DevExpress.XtraEditors.XtraForm

#Region "Component"
#End Region

End Class

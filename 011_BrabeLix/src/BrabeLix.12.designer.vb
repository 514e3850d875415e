Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

End Class

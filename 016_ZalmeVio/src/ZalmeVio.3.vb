Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

End Class

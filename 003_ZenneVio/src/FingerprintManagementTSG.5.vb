Partial Public Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ' The texts LoadLanguageXml fills that no other piece declares.
    Dim msg0902, msg0903, msg0905, msg0907, msg1611, msg1623, msg9204, msg9205, msg9206 As String
    Dim itm2011, itm2012, itm9202 As String
End Class

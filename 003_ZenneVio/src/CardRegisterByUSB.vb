''' <summary>
''' The card registration dialog that the USB reader's button opens (shown only when Setup.xml's USBReader use is "1").
''' Nothing names what it holds, so it is an empty dialog.
''' </summary>
Public Class CardRegisterByUSB
    Inherits DevExpress.XtraEditors.XtraForm
End Class

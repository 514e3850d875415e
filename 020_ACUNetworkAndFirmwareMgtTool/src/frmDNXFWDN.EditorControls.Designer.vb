Partial Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prgbSend As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents cboUpdateType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnDisconnect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConnect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboPreEraseSet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDestOffset As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboWriteTarget As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnSearchDevice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkIPSearch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtIPSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdSrchControllers As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvControllerList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDestOffset As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMacAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents btnNewSetNetworkInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSubnetMask As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGateway As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWebPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWebPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnMACSetup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmrModifiedView As System.Windows.Forms.Timer
    Friend WithEvents gvExtensionBoard As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tmrGridShow As System.Windows.Forms.Timer


    Friend WithEvents cboDownloadType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboBoardIndex As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtOEMCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnNewSetNetMacOem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSetMacAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewProtocol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeviceType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnIPSetup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl

End Class

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ' The controls ZenneVio.BatchTabsFirstLayout.Designer.vb puts in its layout items, which nothing creates: the items
    ' are given their controls again by the other designer parts (ZenneVio.BatchModifyLayout,
    ' BatchImportLayout and FormSettingsAndEndInit .Designer.vb).
    Friend WithEvents btnClearAllController As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectAllController As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInvertSelectController As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearAllSelectController As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFileBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchImportCHRImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbBatchImportCHRSaveFileType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbTargetCHRCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbTargetCHRDepartment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnBatchImportCHRReadFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbExcelSheet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBatchImportCHRReadSheet As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnBatchImportCHRPhotoBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveCHRXmlFile As DevExpress.XtraEditors.SimpleButton
End Class

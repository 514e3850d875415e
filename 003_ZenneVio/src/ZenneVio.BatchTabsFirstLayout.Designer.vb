Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentBatchTabsFirstLayout()
        Me.lbBatchCHRAccessRight = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpBatchCHRIndividual = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbBatchCHRName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchCHRCardNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchCHRID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchCHRRegistration = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchCHRCardHolderList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem80 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchCHRController = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem74 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem84 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem85 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabBatchModiCardHolder = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatchModiCHRCardHolderList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem78 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchModiCHRFilter = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatchModiCHRCardHolder = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbBatchModiCHRCompany = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchModiCHRDepartment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchModiCHRCardHolder = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchModiCHRAccessRight = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpBatchModiCHRIndividual = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbBatchModiCHRID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchModiCHRName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBatchModiCHRCardNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchModiCHRRegistration = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem66 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem69 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem70 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem71 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem68 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpBatchModiCHR = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblBatchModiCompany = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiDepartment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiTitle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiAccessRight3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem67 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiEnrollDate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiExpDate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem72 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiAccessRight1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiAccessRight2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem99 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiAccessRight4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBatchModiAccessRight5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabBatchImportCardHolder = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatchImportCHRFile = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblBatchImportCHRFile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblBatchImportCHRAccessRight = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem81 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpBatchImportCHRImportPhoto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem75 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblBatchImportCHRImportPhotoFolder = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem82 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem83 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem76 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem38 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.EmptySpaceItem88 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem91 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrReadImportedFile = New System.Windows.Forms.Timer(Me.components)
        Me.LayoutControlItem73 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        CType(Me.gvCardHolderCardList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardHolderModiCardList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardModiReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardModiCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardHolderImportList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardHolderImportList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlCardHolder.SuspendLayout()
        CType(Me.cbeBatchModiAccessRight5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiAccessRight4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiAccessRight5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiAccessRight4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonVisitorLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonArmDisarmLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAntipassbackModeLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAntipassbackLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAccessPINLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAccessModeLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAccessLevelNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate3New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate3New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate2New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate2New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight35New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight34New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight33New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight32New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight25New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight24New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight23New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight22New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight31New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight21New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonMemoNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonETCNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deRegistrationDateNew.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deRegistrationDateNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonSocialNoNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPlateNoNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel3New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonEmailNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonNationalityNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel2New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate1New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate1New.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight15New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight14New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight13New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight12New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight11New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType1New.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonTitleNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonDepartmentNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCompanyNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPersonPhotoNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonIDNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonNameNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAccessGroupMemoNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightTimezoneListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTimeListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightDoorListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDoorListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAccessRightNameNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiCHRAccessRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchCHRAccessRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAccessRightType3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAccessRightType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAccessRightType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchImportCHRPhotoFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiAccessRight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiAccessRight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiAccessRight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiAccessRight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiExpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiEnrollDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiAccessRight3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiExpDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiExpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiEnrollDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiEnrollDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbBatchModiCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiCHRDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiCHRCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiCHRRegistrationEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiCHRRegistrationEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiCHRRegistrationStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchModiCHRRegistrationStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchModiCHRRegistrationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchModiCHRCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchModiCHRName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchModiCHRID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiAccessRight3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchModiCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchImportCHRAccessRightAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbImportCHRAccessRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchImportCHRFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbBatchCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchCHRCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchCHRName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBatchCHRID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbBatchCardHolderController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchCHRDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBatchCHRCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchCHRRegistrationEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchCHRRegistrationEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchCHRRegistrationStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBatchCHRRegistrationStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBatchCHRRegistrationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHoliday3List.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHoliday2List.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHoliday1List.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTimeIntervalList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBandedTimeIntervalList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightList3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightList3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate3.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonOutputGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonOutputGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCardMode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExpirationDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePersonCredit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCredit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deRegistrationDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deRegistrationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonETC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonSocialNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrollmentDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSearchType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAccessCardEnable1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTimescheduleMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTimescheduleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAccessGroupMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdAccessRightDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightTimezoneList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTimeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAccessRightName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonVisitorLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonArmDisarmLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAntipassbackLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonAccessLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEnrollmentDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deExpirationDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardMode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCardType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPlateNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonTel1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPersonCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPersonPhoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonPassword1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonCardNo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grSearchList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSearchList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcgCardholderManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabIntegratedSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbSearchType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbSearchList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardHolderMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcgCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardHolderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardholderOfficial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardholderPrivate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPlateNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbSocialNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbETC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRegistrationDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardholderPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessRight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightIndiSetup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCreditFunction1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardMode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardPassword1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRegisterCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcReadCardByUSBUC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBiometricMngmt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOutputGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpValidDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessRight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightIndiSetup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCreditFunction2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardMode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardPassword2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOutputGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpValidDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessRight3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightList3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightIndiSetup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCreditFunction3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardMode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardPassword3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOutputGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpValidDate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAdvancedOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAdvancedOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAccessLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAntipassbackLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonArmDisarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonVisitorLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardHolderMngtNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonNameNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardHolderInfoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonIDNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCompanyNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonDepartmentNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTitleNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCardholderPhotoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardholderAccessCardNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight11New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight12New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight13New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight14New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight15New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcReadCardByUSBUCNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight21New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight22New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight23New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight24New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight25New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessCard3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardType3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardID3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight31New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight32New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight33New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight34New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight35New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentDate3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpirationDate3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonOutputGroup3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCredit3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonCardMode3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPassword3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAdvancedOptionNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAccessLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAccessModeLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAccessPINLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAntipassbackLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAntipassbackModeLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonArmDisarmLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonVisitorLevelNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbBatchCHRAccessRight
        '
        Me.lbBatchCHRAccessRight.Control = Me.cbeBatchCHRAccessRight
        Me.lbBatchCHRAccessRight.CustomizationFormText = "Access Right"
        Me.lbBatchCHRAccessRight.Location = New System.Drawing.Point(0, 66)
        Me.lbBatchCHRAccessRight.MinSize = New System.Drawing.Size(216, 20)
        Me.lbBatchCHRAccessRight.Name = "lbBatchCHRAccessRight"
        Me.lbBatchCHRAccessRight.Size = New System.Drawing.Size(396, 23)
        Me.lbBatchCHRAccessRight.Text = "Access Right"
        Me.lbBatchCHRAccessRight.TextSize = New System.Drawing.Size(120, 13)
        '
        'grpBatchCHRIndividual
        '
        Me.grpBatchCHRIndividual.CustomizationFormText = "Individual"
        Me.grpBatchCHRIndividual.ExpandButtonVisible = True
        Me.grpBatchCHRIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBatchCHRName, Me.lbBatchCHRCardNo, Me.lbBatchCHRID, Me.EmptySpaceItem15})
        Me.grpBatchCHRIndividual.Location = New System.Drawing.Point(0, 299)
        Me.grpBatchCHRIndividual.Name = "grpBatchCHRIndividual"
        Me.grpBatchCHRIndividual.Size = New System.Drawing.Size(404, 213)
        Me.grpBatchCHRIndividual.Text = "Individual"
        '
        'lbBatchCHRName
        '
        Me.lbBatchCHRName.Control = Me.teBatchCHRName
        Me.lbBatchCHRName.CustomizationFormText = "Full name"
        Me.lbBatchCHRName.Location = New System.Drawing.Point(0, 42)
        Me.lbBatchCHRName.MinSize = New System.Drawing.Size(214, 20)
        Me.lbBatchCHRName.Name = "lbBatchCHRName"
        Me.lbBatchCHRName.Size = New System.Drawing.Size(380, 24)
        Me.lbBatchCHRName.Text = "Full name"
        Me.lbBatchCHRName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchCHRCardNo
        '
        Me.lbBatchCHRCardNo.Control = Me.teBatchCHRCardNo
        Me.lbBatchCHRCardNo.CustomizationFormText = "Card No"
        Me.lbBatchCHRCardNo.Location = New System.Drawing.Point(0, 66)
        Me.lbBatchCHRCardNo.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchCHRCardNo.Name = "lbBatchCHRCardNo"
        Me.lbBatchCHRCardNo.Size = New System.Drawing.Size(380, 127)
        Me.lbBatchCHRCardNo.Text = "Card No"
        Me.lbBatchCHRCardNo.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchCHRID
        '
        Me.lbBatchCHRID.Control = Me.teBatchCHRID
        Me.lbBatchCHRID.CustomizationFormText = "Personal ID"
        Me.lbBatchCHRID.Location = New System.Drawing.Point(0, 18)
        Me.lbBatchCHRID.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchCHRID.Name = "lbBatchCHRID"
        Me.lbBatchCHRID.Size = New System.Drawing.Size(380, 24)
        Me.lbBatchCHRID.Text = "Personal ID"
        Me.lbBatchCHRID.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(380, 18)
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchCHRRegistration
        '
        Me.grpBatchCHRRegistration.CustomizationFormText = "Registration"
        Me.grpBatchCHRRegistration.ExpandButtonVisible = True
        Me.grpBatchCHRRegistration.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem36, Me.EmptySpaceItem12})
        Me.grpBatchCHRRegistration.Location = New System.Drawing.Point(0, 102)
        Me.grpBatchCHRRegistration.Name = "grpBatchCHRRegistration"
        Me.grpBatchCHRRegistration.Size = New System.Drawing.Size(404, 197)
        Me.grpBatchCHRRegistration.Text = "Registration"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ceBatchCHRRegistrationDate
        Me.LayoutControlItem18.CustomizationFormText = "Manage by registration date"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem18.Text = "Manage by registration date"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.dtBatchCHRRegistrationStartDate
        Me.LayoutControlItem24.CustomizationFormText = "Date from"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem24.Text = "Date from"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.dtBatchCHRRegistrationEndDate
        Me.LayoutControlItem25.CustomizationFormText = "Date to"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem25.Text = "Date to"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cbeBatchCHRCompany
        Me.LayoutControlItem26.CustomizationFormText = "Company"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem26.Text = "Company"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.cbeBatchCHRDepartment
        Me.LayoutControlItem36.CustomizationFormText = "Department"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(380, 25)
        Me.LayoutControlItem36.Text = "Department"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(380, 18)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchCHRCardHolderList
        '
        Me.grpBatchCHRCardHolderList.CustomizationFormText = "Cardholder List"
        Me.grpBatchCHRCardHolderList.ExpandButtonVisible = True
        Me.grpBatchCHRCardHolderList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem80, Me.EmptySpaceItem4})
        Me.grpBatchCHRCardHolderList.Location = New System.Drawing.Point(0, 299)
        Me.grpBatchCHRCardHolderList.Name = "grpBatchCHRCardHolderList"
        Me.grpBatchCHRCardHolderList.Size = New System.Drawing.Size(434, 383)
        Me.grpBatchCHRCardHolderList.Text = "Target"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.clbBatchCardHolderList
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(404, 247)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(410, 251)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.tbSearch
        Me.LayoutControlItem80.CustomizationFormText = "Search"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItem80.MinSize = New System.Drawing.Size(145, 20)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(410, 24)
        Me.LayoutControlItem80.Text = "Search"
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(48, 14)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(410, 18)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 683)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchCHRController
        '
        Me.grpBatchCHRController.CustomizationFormText = "Controller List"
        Me.grpBatchCHRController.ExpandButtonVisible = True
        Me.grpBatchCHRController.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem74, Me.LayoutControlItem84, Me.LayoutControlItem85})
        Me.grpBatchCHRController.Location = New System.Drawing.Point(0, 299)
        Me.grpBatchCHRController.Name = "grpBatchCHRController"
        Me.grpBatchCHRController.Size = New System.Drawing.Size(434, 383)
        Me.grpBatchCHRController.Text = "Controller"
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.clbBatchCardHolderController
        Me.LayoutControlItem35.CustomizationFormText = "Controller List"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(321, 250)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(410, 250)
        Me.LayoutControlItem35.Text = "Controller List"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btnClearAllController
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem37.Text = "LayoutControlItem37"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.btnSelectAllController
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem74.MaxSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem74.MinSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem74.Text = "LayoutControlItem74"
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.btnInvertSelectController
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItem84.MaxSize = New System.Drawing.Size(168, 30)
        Me.LayoutControlItem84.MinSize = New System.Drawing.Size(168, 30)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem84.Text = "LayoutControlItem84"
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.btnClearAllSelectController
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem85.MaxSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem85.MinSize = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(84, 30)
        Me.LayoutControlItem85.Text = "LayoutControlItem85"
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextVisible = False
        '
        'tabBatchModiCardHolder
        '
        Me.tabBatchModiCardHolder.CustomizationFormText = "tabBatchModiCardHolder"
        Me.tabBatchModiCardHolder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatchModiCHRCardHolderList, Me.grpBatchModiCHRFilter, Me.grpBatchModiCHR})
        Me.tabBatchModiCardHolder.Location = New System.Drawing.Point(0, 0)
        Me.tabBatchModiCardHolder.Name = "tabBatchModiCardHolder"
        Me.tabBatchModiCardHolder.Size = New System.Drawing.Size(1861, 707)
        Me.tabBatchModiCardHolder.Text = "Information card holder"
        '
        'grpBatchModiCHRCardHolderList
        '
        Me.grpBatchModiCHRCardHolderList.CustomizationFormText = "Cardholder List"
        Me.grpBatchModiCHRCardHolderList.ExpandButtonVisible = True
        Me.grpBatchModiCHRCardHolderList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem38, Me.LayoutControlItem78, Me.EmptySpaceItem17})
        Me.grpBatchModiCHRCardHolderList.Location = New System.Drawing.Point(0, 0)
        Me.grpBatchModiCHRCardHolderList.Name = "grpBatchModiCHRCardHolderList"
        Me.grpBatchModiCHRCardHolderList.Size = New System.Drawing.Size(845, 707)
        Me.grpBatchModiCHRCardHolderList.Text = "Cardholder List"
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.clbBatchModiCardHolderList
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(821, 649)
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.tbTimescheduleMemo
        Me.LayoutControlItem78.CustomizationFormText = "Memo"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(444, 667)
        Me.LayoutControlItem78.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem78.Text = "Memo"
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(821, 18)
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHRFilter
        '
        Me.grpBatchModiCHRFilter.CustomizationFormText = "Filter"
        Me.grpBatchModiCHRFilter.ExpandButtonVisible = True
        Me.grpBatchModiCHRFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatchModiCHRCardHolder, Me.grpBatchModiCHRIndividual, Me.grpBatchModiCHRRegistration, Me.EmptySpaceItem7})
        Me.grpBatchModiCHRFilter.Location = New System.Drawing.Point(845, 0)
        Me.grpBatchModiCHRFilter.Name = "grpBatchModiCHRFilter"
        Me.grpBatchModiCHRFilter.Size = New System.Drawing.Size(416, 707)
        Me.grpBatchModiCHRFilter.Text = "Filter"
        '
        'grpBatchModiCHRCardHolder
        '
        Me.grpBatchModiCHRCardHolder.CustomizationFormText = "Cardholder"
        Me.grpBatchModiCHRCardHolder.ExpandButtonVisible = True
        Me.grpBatchModiCHRCardHolder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBatchModiCHRCompany, Me.lbBatchModiCHRDepartment, Me.lbBatchModiCHRCardHolder, Me.lbBatchModiCHRAccessRight})
        Me.grpBatchModiCHRCardHolder.Location = New System.Drawing.Point(0, 0)
        Me.grpBatchModiCHRCardHolder.Name = "grpBatchModiCHRCardHolder"
        Me.grpBatchModiCHRCardHolder.Size = New System.Drawing.Size(402, 87)
        Me.grpBatchModiCHRCardHolder.Text = "Cardholder"
        '
        'lbBatchModiCHRCompany
        '
        Me.lbBatchModiCHRCompany.Control = Me.cbeBatchModiCHRCompany
        Me.lbBatchModiCHRCompany.CustomizationFormText = "Company"
        Me.lbBatchModiCHRCompany.Location = New System.Drawing.Point(0, 18)
        Me.lbBatchModiCHRCompany.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRCompany.Name = "lbBatchModiCHRCompany"
        Me.lbBatchModiCHRCompany.Size = New System.Drawing.Size(378, 23)
        Me.lbBatchModiCHRCompany.Text = "Company"
        Me.lbBatchModiCHRCompany.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchModiCHRDepartment
        '
        Me.lbBatchModiCHRDepartment.Control = Me.cbeBatchModiCHRDepartment
        Me.lbBatchModiCHRDepartment.CustomizationFormText = "Department"
        Me.lbBatchModiCHRDepartment.Location = New System.Drawing.Point(0, 41)
        Me.lbBatchModiCHRDepartment.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRDepartment.Name = "lbBatchModiCHRDepartment"
        Me.lbBatchModiCHRDepartment.Size = New System.Drawing.Size(378, 23)
        Me.lbBatchModiCHRDepartment.Text = "Department"
        Me.lbBatchModiCHRDepartment.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchModiCHRCardHolder
        '
        Me.lbBatchModiCHRCardHolder.CustomizationFormText = "Cardholder"
        Me.lbBatchModiCHRCardHolder.Location = New System.Drawing.Point(0, 0)
        Me.lbBatchModiCHRCardHolder.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRCardHolder.Name = "lbBatchModiCHRCardHolder"
        Me.lbBatchModiCHRCardHolder.Size = New System.Drawing.Size(378, 18)
        Me.lbBatchModiCHRCardHolder.Text = "lbBatchModiCHRCardHolder"
        Me.lbBatchModiCHRCardHolder.TextSize = New System.Drawing.Size(0, 0)
        Me.lbBatchModiCHRCardHolder.TextVisible = False
        '
        'lbBatchModiCHRAccessRight
        '
        Me.lbBatchModiCHRAccessRight.Control = Me.cbeBatchModiCHRAccessRight
        Me.lbBatchModiCHRAccessRight.CustomizationFormText = "Access Right"
        Me.lbBatchModiCHRAccessRight.Location = New System.Drawing.Point(0, 64)
        Me.lbBatchModiCHRAccessRight.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRAccessRight.Name = "lbBatchModiCHRAccessRight"
        Me.lbBatchModiCHRAccessRight.Size = New System.Drawing.Size(378, 23)
        Me.lbBatchModiCHRAccessRight.Text = "Access Right"
        Me.lbBatchModiCHRAccessRight.TextSize = New System.Drawing.Size(120, 13)
        '
        'grpBatchModiCHRIndividual
        '
        Me.grpBatchModiCHRIndividual.CustomizationFormText = "Individual"
        Me.grpBatchModiCHRIndividual.ExpandButtonVisible = True
        Me.grpBatchModiCHRIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBatchModiCHRID, Me.lbBatchModiCHRName, Me.lbBatchModiCHRCardNo, Me.EmptySpaceItem9})
        Me.grpBatchModiCHRIndividual.Location = New System.Drawing.Point(0, 352)
        Me.grpBatchModiCHRIndividual.Name = "grpBatchModiCHRIndividual"
        Me.grpBatchModiCHRIndividual.Size = New System.Drawing.Size(404, 213)
        Me.grpBatchModiCHRIndividual.Text = "Individual"
        '
        'lbBatchModiCHRID
        '
        Me.lbBatchModiCHRID.Control = Me.teBatchModiCHRID
        Me.lbBatchModiCHRID.CustomizationFormText = "Personal ID"
        Me.lbBatchModiCHRID.Location = New System.Drawing.Point(0, 18)
        Me.lbBatchModiCHRID.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRID.Name = "lbBatchModiCHRID"
        Me.lbBatchModiCHRID.Size = New System.Drawing.Size(378, 24)
        Me.lbBatchModiCHRID.Text = "Personal ID"
        Me.lbBatchModiCHRID.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchModiCHRName
        '
        Me.lbBatchModiCHRName.Control = Me.teBatchModiCHRName
        Me.lbBatchModiCHRName.CustomizationFormText = "Full name"
        Me.lbBatchModiCHRName.Location = New System.Drawing.Point(0, 42)
        Me.lbBatchModiCHRName.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRName.Name = "lbBatchModiCHRName"
        Me.lbBatchModiCHRName.Size = New System.Drawing.Size(378, 24)
        Me.lbBatchModiCHRName.Text = "Full name"
        Me.lbBatchModiCHRName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbBatchModiCHRCardNo
        '
        Me.lbBatchModiCHRCardNo.Control = Me.teBatchModiCHRCardNo
        Me.lbBatchModiCHRCardNo.CustomizationFormText = "Card No"
        Me.lbBatchModiCHRCardNo.Location = New System.Drawing.Point(0, 66)
        Me.lbBatchModiCHRCardNo.MinSize = New System.Drawing.Size(214, 24)
        Me.lbBatchModiCHRCardNo.Name = "lbBatchModiCHRCardNo"
        Me.lbBatchModiCHRCardNo.Size = New System.Drawing.Size(378, 127)
        Me.lbBatchModiCHRCardNo.Text = "Card No"
        Me.lbBatchModiCHRCardNo.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(378, 18)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHRRegistration
        '
        Me.grpBatchModiCHRRegistration.CustomizationFormText = "Registration"
        Me.grpBatchModiCHRRegistration.ExpandButtonVisible = True
        Me.grpBatchModiCHRRegistration.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem66, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71, Me.LayoutControlItem68, Me.EmptySpaceItem22})
        Me.grpBatchModiCHRRegistration.Location = New System.Drawing.Point(0, 87)
        Me.grpBatchModiCHRRegistration.Name = "grpBatchModiCHRRegistration"
        Me.grpBatchModiCHRRegistration.Size = New System.Drawing.Size(404, 197)
        Me.grpBatchModiCHRRegistration.Text = "Registration"
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.ceBatchModiCHRRegistrationDate
        Me.LayoutControlItem66.CustomizationFormText = "Manage by registration date"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem66.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem66.Text = "Manage by registration date"
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.dtBatchModiCHRRegistrationStartDate
        Me.LayoutControlItem69.CustomizationFormText = "Date from"
        Me.LayoutControlItem69.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem69.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem69.Text = "Date from"
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.dtBatchModiCHRRegistrationEndDate
        Me.LayoutControlItem70.CustomizationFormText = "Date to"
        Me.LayoutControlItem70.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem70.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem70.Text = "Date to"
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.cbeBatchModiCHRCompany
        Me.LayoutControlItem71.CustomizationFormText = "Company"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem71.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem71.Text = "Company"
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.cbeBatchModiCHRDepartment
        Me.LayoutControlItem68.CustomizationFormText = "Department"
        Me.LayoutControlItem68.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem68.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(378, 25)
        Me.LayoutControlItem68.Text = "Department"
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(378, 18)
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHR
        '
        Me.grpBatchModiCHR.CustomizationFormText = "Modification"
        Me.grpBatchModiCHR.ExpandButtonVisible = True
        Me.grpBatchModiCHR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblBatchModiCompany, Me.lblBatchModiDepartment, Me.lblBatchModiTitle, Me.lblBatchModiAccessRight3, Me.LayoutControlItem62, Me.LayoutControlItem67, Me.lblBatchModiEnrollDate, Me.lblBatchModiExpDate, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem72, Me.lblBatchModiAccessRight1, Me.lblBatchModiAccessRight2, Me.LayoutControlItem1, Me.LayoutControlItem99, Me.lblBatchModiAccessRight4, Me.lblBatchModiAccessRight5})
        Me.grpBatchModiCHR.Location = New System.Drawing.Point(0, 405)
        Me.grpBatchModiCHR.Name = "grpBatchModiCHR"
        Me.grpBatchModiCHR.Size = New System.Drawing.Size(416, 302)
        Me.grpBatchModiCHR.Text = "Modification"
        '
        'lblBatchModiCompany
        '
        Me.lblBatchModiCompany.Control = Me.cbeBatchModiCompany
        Me.lblBatchModiCompany.CustomizationFormText = "Company"
        Me.lblBatchModiCompany.Location = New System.Drawing.Point(0, 18)
        Me.lblBatchModiCompany.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiCompany.Name = "lblBatchModiCompany"
        Me.lblBatchModiCompany.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiCompany.Text = "Company"
        Me.lblBatchModiCompany.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiDepartment
        '
        Me.lblBatchModiDepartment.Control = Me.cbeBatchModiDepartment
        Me.lblBatchModiDepartment.CustomizationFormText = "Department"
        Me.lblBatchModiDepartment.Location = New System.Drawing.Point(0, 42)
        Me.lblBatchModiDepartment.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiDepartment.Name = "lblBatchModiDepartment"
        Me.lblBatchModiDepartment.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiDepartment.Text = "Department"
        Me.lblBatchModiDepartment.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiTitle
        '
        Me.lblBatchModiTitle.Control = Me.cbeBatchModiTitle
        Me.lblBatchModiTitle.CustomizationFormText = "Title"
        Me.lblBatchModiTitle.Location = New System.Drawing.Point(0, 66)
        Me.lblBatchModiTitle.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiTitle.Name = "lblBatchModiTitle"
        Me.lblBatchModiTitle.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiTitle.Text = "Title"
        Me.lblBatchModiTitle.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiAccessRight3
        '
        Me.lblBatchModiAccessRight3.Control = Me.cbeBatchModiAccessRight3
        Me.lblBatchModiAccessRight3.CustomizationFormText = "Access Right"
        Me.lblBatchModiAccessRight3.Location = New System.Drawing.Point(0, 90)
        Me.lblBatchModiAccessRight3.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiAccessRight3.Name = "lblBatchModiAccessRight3"
        Me.lblBatchModiAccessRight3.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiAccessRight3.Text = "Access Right 3"
        Me.lblBatchModiAccessRight3.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.ceBatchModiCHRRegistrationDate
        Me.LayoutControlItem62.CustomizationFormText = "Manage by registration date"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem62.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem62.Text = "Manage by registration date"
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem67
        '
        Me.LayoutControlItem67.Control = Me.dtBatchModiCHRRegistrationStartDate
        Me.LayoutControlItem67.CustomizationFormText = "Date from"
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 204)
        Me.LayoutControlItem67.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem67.Text = "Date from"
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiEnrollDate
        '
        Me.lblBatchModiEnrollDate.Control = Me.dtBatchModiEnrollDate
        Me.lblBatchModiEnrollDate.CustomizationFormText = "EnrollDate"
        Me.lblBatchModiEnrollDate.Location = New System.Drawing.Point(0, 114)
        Me.lblBatchModiEnrollDate.Name = "lblBatchModiEnrollDate"
        Me.lblBatchModiEnrollDate.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiEnrollDate.Text = "Enroll date 1"
        Me.lblBatchModiEnrollDate.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiExpDate
        '
        Me.lblBatchModiExpDate.Control = Me.dtBatchModiExpDate
        Me.lblBatchModiExpDate.CustomizationFormText = "ExpDate"
        Me.lblBatchModiExpDate.Location = New System.Drawing.Point(0, 138)
        Me.lblBatchModiExpDate.Name = "lblBatchModiExpDate"
        Me.lblBatchModiExpDate.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiExpDate.Text = "Exp date 1"
        Me.lblBatchModiExpDate.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.ceBatchModiEnrollDate
        Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(311, 114)
        Me.LayoutControlItem58.MaxSize = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem58.Text = "LayoutControlItem58"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.ceBatchModiExpDate
        Me.LayoutControlItem59.CustomizationFormText = "LayoutControlItem59"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(311, 138)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(69, 33)
        Me.LayoutControlItem59.Text = "LayoutControlItem59"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.ceBatchModiAccessRight3
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(311, 90)
        Me.LayoutControlItem60.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem60.Text = "LayoutControlItem60"
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.ceBatchModiTitle
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(311, 66)
        Me.LayoutControlItem61.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem61.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem61.Text = "LayoutControlItem61"
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextVisible = False
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.ceBatchModiDepartment
        Me.LayoutControlItem63.CustomizationFormText = "LayoutControlItem63"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(311, 42)
        Me.LayoutControlItem63.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem63.Text = "LayoutControlItem63"
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextVisible = False
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.ceBatchModiCompany
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem64"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(311, 18)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem64.Text = "LayoutControlItem64"
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextVisible = False
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.ceBatchModiCHRRegistrationDate
        Me.LayoutControlItem65.CustomizationFormText = "LayoutControlItem65"
        Me.LayoutControlItem65.Location = New System.Drawing.Point(311, 180)
        Me.LayoutControlItem65.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem65.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem65.Text = "LayoutControlItem65"
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem65.TextVisible = False
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.dtBatchModiCHRRegistrationEndDate
        Me.LayoutControlItem72.CustomizationFormText = "Date to"
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem72.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem72.Text = "Date to"
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiAccessRight1
        '
        Me.lblBatchModiAccessRight1.Control = Me.cbeBatchModiAccessRight1
        Me.lblBatchModiAccessRight1.CustomizationFormText = "Access Right"
        Me.lblBatchModiAccessRight1.Location = New System.Drawing.Point(0, 252)
        Me.lblBatchModiAccessRight1.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiAccessRight1.Name = "lblBatchModiAccessRight1"
        Me.lblBatchModiAccessRight1.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiAccessRight1.Text = "Access Right 1"
        Me.lblBatchModiAccessRight1.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiAccessRight2
        '
        Me.lblBatchModiAccessRight2.Control = Me.cbeBatchModiAccessRight2
        Me.lblBatchModiAccessRight2.CustomizationFormText = "Access Right"
        Me.lblBatchModiAccessRight2.Location = New System.Drawing.Point(0, 276)
        Me.lblBatchModiAccessRight2.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiAccessRight2.Name = "lblBatchModiAccessRight2"
        Me.lblBatchModiAccessRight2.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiAccessRight2.Text = "Access Right 2"
        Me.lblBatchModiAccessRight2.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ceBatchModiAccessRight1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(311, 252)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem99
        '
        Me.LayoutControlItem99.Control = Me.ceBatchModiAccessRight2
        Me.LayoutControlItem99.CustomizationFormText = "LayoutControlItem99"
        Me.LayoutControlItem99.Location = New System.Drawing.Point(311, 276)
        Me.LayoutControlItem99.MaxSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem99.MinSize = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem99.Name = "LayoutControlItem99"
        Me.LayoutControlItem99.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem99.Text = "LayoutControlItem99"
        Me.LayoutControlItem99.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem99.TextVisible = False
        '
        'lblBatchModiAccessRight4
        '
        Me.lblBatchModiAccessRight4.Control = Me.cbeBatchModiAccessRight4
        Me.lblBatchModiAccessRight4.CustomizationFormText = "Access Right"
        Me.lblBatchModiAccessRight4.Location = New System.Drawing.Point(0, 300)
        Me.lblBatchModiAccessRight4.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiAccessRight4.Name = "lblBatchModiAccessRight4"
        Me.lblBatchModiAccessRight4.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiAccessRight4.Text = "Access Right 4"
        Me.lblBatchModiAccessRight4.TextSize = New System.Drawing.Size(120, 13)
        '
        'lblBatchModiAccessRight5
        '
        Me.lblBatchModiAccessRight5.Control = Me.cbeBatchModiAccessRight5
        Me.lblBatchModiAccessRight5.CustomizationFormText = "Access Right"
        Me.lblBatchModiAccessRight5.Location = New System.Drawing.Point(0, 324)
        Me.lblBatchModiAccessRight5.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchModiAccessRight5.Name = "lblBatchModiAccessRight5"
        Me.lblBatchModiAccessRight5.Size = New System.Drawing.Size(380, 24)
        Me.lblBatchModiAccessRight5.Text = "Access Right 5"
        Me.lblBatchModiAccessRight5.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 684)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(416, 23)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabBatchImportCardHolder
        '
        Me.tabBatchImportCardHolder.CustomizationFormText = "tabBatchImportCardHolder"
        Me.tabBatchImportCardHolder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatchImportCHRFile, Me.grpBatchImportCHRImportPhoto, Me.EmptySpaceItem5, Me.EmptySpaceItem37, Me.EmptySpaceItem38})
        Me.tabBatchImportCardHolder.Location = New System.Drawing.Point(0, 0)
        Me.tabBatchImportCardHolder.Name = "tabBatchImportCardHolder"
        Me.tabBatchImportCardHolder.Size = New System.Drawing.Size(1861, 707)
        Me.tabBatchImportCardHolder.Text = "Import cardholder"
        '
        'grpBatchImportCHRFile
        '
        Me.grpBatchImportCHRFile.CustomizationFormText = "File"
        Me.grpBatchImportCHRFile.ExpandButtonVisible = True
        Me.grpBatchImportCHRFile.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblBatchImportCHRFile, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.LayoutControlItem28, Me.LayoutControlItem34, Me.LayoutControlItem54, Me.EmptySpaceItem19, Me.lblBatchImportCHRAccessRight, Me.LayoutControlItem27, Me.LayoutControlItem48, Me.LayoutControlItem3, Me.LayoutControlItem81})
        Me.grpBatchImportCHRFile.Location = New System.Drawing.Point(0, 0)
        Me.grpBatchImportCHRFile.Name = "grpBatchImportCHRFile"
        Me.grpBatchImportCHRFile.Size = New System.Drawing.Size(404, 286)
        Me.grpBatchImportCHRFile.Text = "File"
        '
        'lblBatchImportCHRFile
        '
        Me.lblBatchImportCHRFile.Control = Me.teBatchImportCHRFile
        Me.lblBatchImportCHRFile.CustomizationFormText = "Open file location"
        Me.lblBatchImportCHRFile.Location = New System.Drawing.Point(0, 18)
        Me.lblBatchImportCHRFile.MinSize = New System.Drawing.Size(194, 20)
        Me.lblBatchImportCHRFile.Name = "lblBatchImportCHRFile"
        Me.lblBatchImportCHRFile.Size = New System.Drawing.Size(380, 29)
        Me.lblBatchImportCHRFile.Text = "Open file location"
        Me.lblBatchImportCHRFile.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnFileBrowse
        Me.LayoutControlItem11.CustomizationFormText = "........"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(347, 18)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem11.Text = "........"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnBatchImportCHRImport
        Me.LayoutControlItem9.CustomizationFormText = "Import"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(286, 155)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(94, 24)
        Me.LayoutControlItem9.Text = "Import"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 155)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(286, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cmbBatchImportCHRSaveFileType
        Me.LayoutControlItem28.CustomizationFormText = "File type"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(194, 20)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(380, 29)
        Me.LayoutControlItem28.Text = "File type"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.cbTargetCHRCompany
        Me.LayoutControlItem34.CustomizationFormText = "Company"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem34.Text = "Company"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.cbTargetCHRDepartment
        Me.LayoutControlItem54.CustomizationFormText = "Department"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem54.Text = "Department"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(380, 83)
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblBatchImportCHRAccessRight
        '
        Me.lblBatchImportCHRAccessRight.Control = Me.cbImportCHRAccessRight
        Me.lblBatchImportCHRAccessRight.CustomizationFormText = "Access Right"
        Me.lblBatchImportCHRAccessRight.Location = New System.Drawing.Point(0, 132)
        Me.lblBatchImportCHRAccessRight.MinSize = New System.Drawing.Size(214, 24)
        Me.lblBatchImportCHRAccessRight.Name = "lblBatchImportCHRAccessRight"
        Me.lblBatchImportCHRAccessRight.Size = New System.Drawing.Size(380, 23)
        Me.lblBatchImportCHRAccessRight.Text = "Access Right"
        Me.lblBatchImportCHRAccessRight.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.ceBatchImportCHRAccessRightAll
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(306, 132)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.btnBatchImportCHRReadFile
        Me.LayoutControlItem48.CustomizationFormText = "Read file"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(98, 24)
        Me.LayoutControlItem48.Text = "Read file"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbExcelSheet
        Me.LayoutControlItem3.CustomizationFormText = "Sheet"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(98, 155)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(188, 22)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(188, 22)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem3.Text = "Sheet"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem81
        '
        Me.LayoutControlItem81.Control = Me.cmbBatchImportCHRReadSheet
        Me.LayoutControlItem81.CustomizationFormText = "Sheet"
        Me.LayoutControlItem81.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem81.MinSize = New System.Drawing.Size(194, 20)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(380, 13)
        Me.LayoutControlItem81.Text = "Sheet"
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(120, 13)
        '
        'grpBatchImportCHRImportPhoto
        '
        Me.grpBatchImportCHRImportPhoto.CustomizationFormText = "Import photo"
        Me.grpBatchImportCHRImportPhoto.ExpandButtonVisible = True
        Me.grpBatchImportCHRImportPhoto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem75, Me.EmptySpaceItem24, Me.lblBatchImportCHRImportPhotoFolder, Me.LayoutControlItem82, Me.LayoutControlItem83, Me.LayoutControlItem76})
        Me.grpBatchImportCHRImportPhoto.Location = New System.Drawing.Point(0, 286)
        Me.grpBatchImportCHRImportPhoto.Name = "grpBatchImportCHRImportPhoto"
        Me.grpBatchImportCHRImportPhoto.Size = New System.Drawing.Size(404, 126)
        Me.grpBatchImportCHRImportPhoto.Text = "Import photo"
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.btnBatchImportCHRPhotoBrowse
        Me.LayoutControlItem75.CustomizationFormText = "........"
        Me.LayoutControlItem75.Location = New System.Drawing.Point(347, 18)
        Me.LayoutControlItem75.MaxSize = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem75.MinSize = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(33, 29)
        Me.LayoutControlItem75.Text = "........"
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextVisible = False
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(380, 55)
        Me.EmptySpaceItem24.Text = "EmptySpaceItem24"
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblBatchImportCHRImportPhotoFolder
        '
        Me.lblBatchImportCHRImportPhotoFolder.Control = Me.teBatchImportCHRPhotoFolder
        Me.lblBatchImportCHRImportPhotoFolder.CustomizationFormText = "Open file location"
        Me.lblBatchImportCHRImportPhotoFolder.Location = New System.Drawing.Point(0, 18)
        Me.lblBatchImportCHRImportPhotoFolder.MinSize = New System.Drawing.Size(194, 24)
        Me.lblBatchImportCHRImportPhotoFolder.Name = "lblBatchImportCHRImportPhotoFolder"
        Me.lblBatchImportCHRImportPhotoFolder.Size = New System.Drawing.Size(380, 29)
        Me.lblBatchImportCHRImportPhotoFolder.Text = "Open file location"
        Me.lblBatchImportCHRImportPhotoFolder.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.CustomizationFormText = "LayoutControlItem82"
        Me.LayoutControlItem82.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(380, 0)
        Me.LayoutControlItem82.Text = "LayoutControlItem82"
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem83
        '
        Me.LayoutControlItem83.CustomizationFormText = "LayoutControlItem83"
        Me.LayoutControlItem83.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(380, 0)
        Me.LayoutControlItem83.Text = "LayoutControlItem83"
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.CustomizationFormText = "LayoutControlItem76"
        Me.LayoutControlItem76.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(380, 0)
        Me.LayoutControlItem76.Text = "LayoutControlItem76"
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 412)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(404, 295)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(708, 286)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(1153, 421)
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(404, 286)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(304, 421)
        Me.EmptySpaceItem38.Text = "EmptySpaceItem38"
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'EmptySpaceItem88
        '
        Me.EmptySpaceItem88.AllowHotTrack = False
        Me.EmptySpaceItem88.CustomizationFormText = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Location = New System.Drawing.Point(0, 617)
        Me.EmptySpaceItem88.Name = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Size = New System.Drawing.Size(444, 10)
        Me.EmptySpaceItem88.Text = "EmptySpaceItem88"
        Me.EmptySpaceItem88.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem91
        '
        Me.EmptySpaceItem91.AllowHotTrack = False
        Me.EmptySpaceItem91.CustomizationFormText = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Location = New System.Drawing.Point(0, 627)
        Me.EmptySpaceItem91.Name = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Size = New System.Drawing.Size(434, 0)
        Me.EmptySpaceItem91.Text = "EmptySpaceItem91"
        Me.EmptySpaceItem91.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(716, 155)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'tmrReadImportedFile
        '
        Me.tmrReadImportedFile.Interval = 5
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Control = Me.btnSaveCHRXmlFile
        Me.LayoutControlItem73.CustomizationFormText = "LayoutControlItem73"
        Me.LayoutControlItem73.Location = New System.Drawing.Point(716, 180)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItem73.Text = "LayoutControlItem73"
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
    End Sub

End Class

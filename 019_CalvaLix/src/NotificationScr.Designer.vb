<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificationScr
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.teStatusName = New DevExpress.XtraEditors.TextEdit
        Me.lciStatusName = New DevExpress.XtraLayout.LayoutControlItem
        Me.teDate = New DevExpress.XtraEditors.TextEdit
        Me.lciDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.teTime = New DevExpress.XtraEditors.TextEdit
        Me.lciTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.teArea = New DevExpress.XtraEditors.TextEdit
        Me.lciArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.teFloor = New DevExpress.XtraEditors.TextEdit
        Me.lciFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.teDevice = New DevExpress.XtraEditors.TextEdit
        Me.lciDevice = New DevExpress.XtraLayout.LayoutControlItem
        Me.teDoor = New DevExpress.XtraEditors.TextEdit
        Me.lciDoor = New DevExpress.XtraLayout.LayoutControlItem
        Me.teReader = New DevExpress.XtraEditors.TextEdit
        Me.lciReader = New DevExpress.XtraLayout.LayoutControlItem
        Me.teName = New DevExpress.XtraEditors.TextEdit
        Me.lciName = New DevExpress.XtraLayout.LayoutControlItem
        Me.teCompany = New DevExpress.XtraEditors.TextEdit
        Me.lciCompany = New DevExpress.XtraLayout.LayoutControlItem
        Me.teDepartment = New DevExpress.XtraEditors.TextEdit
        Me.lciDepartment = New DevExpress.XtraLayout.LayoutControlItem
        Me.teCard = New DevExpress.XtraEditors.TextEdit
        Me.lciCard = New DevExpress.XtraLayout.LayoutControlItem
        Me.teCardType = New DevExpress.XtraEditors.TextEdit
        Me.lciCardType = New DevExpress.XtraLayout.LayoutControlItem
        Me.grdReaderEventStatus = New DevExpress.XtraGrid.GridControl
        Me.gvReaderEventStatus = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lcgReaderEvent = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciReaderEvent = New DevExpress.XtraLayout.LayoutControlItem
        Me.grdInputEventStatus = New DevExpress.XtraGrid.GridControl
        Me.gvInputEventStatus = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lcgInputEvent = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciInputEvent = New DevExpress.XtraLayout.LayoutControlItem
        Me.tcgEventStatus = New DevExpress.XtraLayout.TabbedControlGroup
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        '
        'teStatusName
        '
        Me.teStatusName.Location = New System.Drawing.Point(100, 12)
        Me.teStatusName.Name = "teStatusName"
        Me.teStatusName.ReadOnly = True
        Me.teStatusName.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teStatusName)
        Me.lciStatusName.Control = Me.teStatusName
        Me.lciStatusName.Name = "lciStatusName"
        Me.lciStatusName.Text = "Status"
        Me.lciStatusName.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciStatusName)
        '
        'teDate
        '
        Me.teDate.Location = New System.Drawing.Point(460, 12)
        Me.teDate.Name = "teDate"
        Me.teDate.ReadOnly = True
        Me.teDate.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teDate)
        Me.lciDate.Control = Me.teDate
        Me.lciDate.Name = "lciDate"
        Me.lciDate.Text = "Date"
        Me.lciDate.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciDate)
        '
        'teTime
        '
        Me.teTime.Location = New System.Drawing.Point(100, 40)
        Me.teTime.Name = "teTime"
        Me.teTime.ReadOnly = True
        Me.teTime.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teTime)
        Me.lciTime.Control = Me.teTime
        Me.lciTime.Name = "lciTime"
        Me.lciTime.Text = "Time"
        Me.lciTime.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciTime)
        '
        'teArea
        '
        Me.teArea.Location = New System.Drawing.Point(460, 40)
        Me.teArea.Name = "teArea"
        Me.teArea.ReadOnly = True
        Me.teArea.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teArea)
        Me.lciArea.Control = Me.teArea
        Me.lciArea.Name = "lciArea"
        Me.lciArea.Text = "Area"
        Me.lciArea.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciArea)
        '
        'teFloor
        '
        Me.teFloor.Location = New System.Drawing.Point(100, 68)
        Me.teFloor.Name = "teFloor"
        Me.teFloor.ReadOnly = True
        Me.teFloor.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teFloor)
        Me.lciFloor.Control = Me.teFloor
        Me.lciFloor.Name = "lciFloor"
        Me.lciFloor.Text = "Floor"
        Me.lciFloor.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciFloor)
        '
        'teDevice
        '
        Me.teDevice.Location = New System.Drawing.Point(460, 68)
        Me.teDevice.Name = "teDevice"
        Me.teDevice.ReadOnly = True
        Me.teDevice.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teDevice)
        Me.lciDevice.Control = Me.teDevice
        Me.lciDevice.Name = "lciDevice"
        Me.lciDevice.Text = "Input"
        Me.lciDevice.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciDevice)
        '
        'teDoor
        '
        Me.teDoor.Location = New System.Drawing.Point(100, 96)
        Me.teDoor.Name = "teDoor"
        Me.teDoor.ReadOnly = True
        Me.teDoor.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teDoor)
        Me.lciDoor.Control = Me.teDoor
        Me.lciDoor.Name = "lciDoor"
        Me.lciDoor.Text = "Door"
        Me.lciDoor.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciDoor)
        '
        'teReader
        '
        Me.teReader.Location = New System.Drawing.Point(460, 96)
        Me.teReader.Name = "teReader"
        Me.teReader.ReadOnly = True
        Me.teReader.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teReader)
        Me.lciReader.Control = Me.teReader
        Me.lciReader.Name = "lciReader"
        Me.lciReader.Text = "Reader"
        Me.lciReader.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciReader)
        '
        'teName
        '
        Me.teName.Location = New System.Drawing.Point(100, 124)
        Me.teName.Name = "teName"
        Me.teName.ReadOnly = True
        Me.teName.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teName)
        Me.lciName.Control = Me.teName
        Me.lciName.Name = "lciName"
        Me.lciName.Text = "Name"
        Me.lciName.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciName)
        '
        'teCompany
        '
        Me.teCompany.Location = New System.Drawing.Point(460, 124)
        Me.teCompany.Name = "teCompany"
        Me.teCompany.ReadOnly = True
        Me.teCompany.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teCompany)
        Me.lciCompany.Control = Me.teCompany
        Me.lciCompany.Name = "lciCompany"
        Me.lciCompany.Text = "Company"
        Me.lciCompany.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciCompany)
        '
        'teDepartment
        '
        Me.teDepartment.Location = New System.Drawing.Point(100, 152)
        Me.teDepartment.Name = "teDepartment"
        Me.teDepartment.ReadOnly = True
        Me.teDepartment.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teDepartment)
        Me.lciDepartment.Control = Me.teDepartment
        Me.lciDepartment.Name = "lciDepartment"
        Me.lciDepartment.Text = "Department"
        Me.lciDepartment.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciDepartment)
        '
        'teCard
        '
        Me.teCard.Location = New System.Drawing.Point(460, 152)
        Me.teCard.Name = "teCard"
        Me.teCard.ReadOnly = True
        Me.teCard.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teCard)
        Me.lciCard.Control = Me.teCard
        Me.lciCard.Name = "lciCard"
        Me.lciCard.Text = "Card No."
        Me.lciCard.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciCard)
        '
        'teCardType
        '
        Me.teCardType.Location = New System.Drawing.Point(100, 180)
        Me.teCardType.Name = "teCardType"
        Me.teCardType.ReadOnly = True
        Me.teCardType.Size = New System.Drawing.Size(250, 22)
        Me.LayoutControl1.Controls.Add(Me.teCardType)
        Me.lciCardType.Control = Me.teCardType
        Me.lciCardType.Name = "lciCardType"
        Me.lciCardType.Text = "ID Type"
        Me.lciCardType.TextSize = New System.Drawing.Size(80, 14)
        Me.LayoutControlGroup1.Items.Add(Me.lciCardType)
        '
        'grdReaderEventStatus
        '
        Me.grdReaderEventStatus.Location = New System.Drawing.Point(12, 250)
        Me.grdReaderEventStatus.MainView = Me.gvReaderEventStatus
        Me.grdReaderEventStatus.Name = "grdReaderEventStatus"
        Me.grdReaderEventStatus.Size = New System.Drawing.Size(696, 200)
        Me.LayoutControl1.Controls.Add(Me.grdReaderEventStatus)
        Me.gvReaderEventStatus.GridControl = Me.grdReaderEventStatus
        Me.gvReaderEventStatus.Name = "gvReaderEventStatus"
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogDate", .Caption = "Date", .Visible = True, .VisibleIndex = 0})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogTime", .Caption = "Time", .Visible = True, .VisibleIndex = 1})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogStatusName", .Caption = "Status", .Visible = True, .VisibleIndex = 2})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogPersonLastName", .Caption = "Name", .Visible = True, .VisibleIndex = 3})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogDoorName", .Caption = "Door", .Visible = True, .VisibleIndex = 4})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogReaderName", .Caption = "Reader", .Visible = True, .VisibleIndex = 5})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogInputName", .Caption = "Input", .Visible = True, .VisibleIndex = 6})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogLocationArea", .Caption = "Area", .Visible = True, .VisibleIndex = 7})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogLocationFloor", .Caption = "Floor", .Visible = True, .VisibleIndex = 8})
        Me.gvReaderEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogRFID", .Caption = "Card No.", .Visible = True, .VisibleIndex = 9})
        Me.lciReaderEvent.Control = Me.grdReaderEventStatus
        Me.lciReaderEvent.Name = "lciReaderEvent"
        Me.lciReaderEvent.TextVisible = False
        Me.lcgReaderEvent.Items.Add(Me.lciReaderEvent)
        Me.lcgReaderEvent.Name = "lcgReaderEvent"
        Me.lcgReaderEvent.Text = "Reader Events"
        '
        'grdInputEventStatus
        '
        Me.grdInputEventStatus.Location = New System.Drawing.Point(12, 250)
        Me.grdInputEventStatus.MainView = Me.gvInputEventStatus
        Me.grdInputEventStatus.Name = "grdInputEventStatus"
        Me.grdInputEventStatus.Size = New System.Drawing.Size(696, 200)
        Me.LayoutControl1.Controls.Add(Me.grdInputEventStatus)
        Me.gvInputEventStatus.GridControl = Me.grdInputEventStatus
        Me.gvInputEventStatus.Name = "gvInputEventStatus"
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogDate", .Caption = "Date", .Visible = True, .VisibleIndex = 0})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogTime", .Caption = "Time", .Visible = True, .VisibleIndex = 1})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogStatusName", .Caption = "Status", .Visible = True, .VisibleIndex = 2})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogPersonLastName", .Caption = "Name", .Visible = True, .VisibleIndex = 3})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogDoorName", .Caption = "Door", .Visible = True, .VisibleIndex = 4})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogReaderName", .Caption = "Reader", .Visible = True, .VisibleIndex = 5})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogInputName", .Caption = "Input", .Visible = True, .VisibleIndex = 6})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogLocationArea", .Caption = "Area", .Visible = True, .VisibleIndex = 7})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogLocationFloor", .Caption = "Floor", .Visible = True, .VisibleIndex = 8})
        Me.gvInputEventStatus.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "LogRFID", .Caption = "Card No.", .Visible = True, .VisibleIndex = 9})
        Me.lciInputEvent.Control = Me.grdInputEventStatus
        Me.lciInputEvent.Name = "lciInputEvent"
        Me.lciInputEvent.TextVisible = False
        Me.lcgInputEvent.Items.Add(Me.lciInputEvent)
        Me.lcgInputEvent.Name = "lcgInputEvent"
        Me.lcgInputEvent.Text = "Input Events"
        '
        'tcgEventStatus
        '
        Me.tcgEventStatus.Name = "tcgEventStatus"
        Me.tcgEventStatus.TabPages.Add(Me.lcgReaderEvent)
        Me.tcgEventStatus.TabPages.Add(Me.lcgInputEvent)
        Me.tcgEventStatus.SelectedTabPage = Me.lcgReaderEvent
        Me.LayoutControlGroup1.Items.Add(Me.tcgEventStatus)
        '
        'NotificationScr
        '
        Me.ClientSize = New System.Drawing.Size(720, 462)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "NotificationScr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Text = "Notification"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcgEventStatus.EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents teStatusName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciStatusName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teDevice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teDoor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDoor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teReader As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciReader As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCompany As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teDepartment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDepartment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCard As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teCardType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCardType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdReaderEventStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvReaderEventStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcgReaderEvent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciReaderEvent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdInputEventStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInputEventStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcgInputEvent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciInputEvent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tcgEventStatus As DevExpress.XtraLayout.TabbedControlGroup
End Class

' Holds the state of a DevExpress form for setting up devices. It declares a layout control whose
' items include a splitter, a TreeView, and tabbed groups of editors and save buttons for
' controllers, expansion boards, doors, readers, inputs and outputs, plus a group of function
' pages. Beside the controls it keeps the IDs and names of the current selection, two flags for
' creating a controller or an expansion board, fields for a UDP search together with the network
' values it yields, two reader lists, and many caption and message strings. All are instance
' fields, so each open form has its own copy, and each starts as Nothing, False or its type's
' default until something assigns it.
#Region "Imports..."
Imports CyteTecon

Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports ZenneVio
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents. A method with a Handles clause naming the field
    ''' is bound to whatever instance the field holds. Assigning another control to the field moves
    ''' those handlers to the new instance, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The LayoutControlItem, EmptySpaceItem, SplitterItem and LayoutControlGroup fields are layout
    ''' elements, not editors. They set the caption and placement of the editor each one wraps, so
    ''' renaming or hiding a caption means changing the item, not the editor.
    ''' </summary>
    Friend WithEvents LayoutControlDeviceManagement As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' A TabbedControlGroup shows one child group at a time. Editors on a page that isn't selected
    ''' stay hidden but keep their values, so reading them still returns whatever was last loaded or
    ''' typed.
    ''' </summary>
    Friend WithEvents tabGrpDevices As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabController As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabReader As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabInput As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabOutput As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The controller editors use the Co prefix and share New, Save and Delete buttons. The reader,
    ''' door, input, output and expansion board pages below show only a Save button and no Delete
    ''' button among the declared fields.
    ''' </summary>
    Friend WithEvents btCoDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeCoBoardType As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' teCoBoardName is the text the user types. It is a separate value from m_DeviceName, so the
    ''' two can differ until code copies one into the other.
    ''' </summary>
    Friend WithEvents teCoBoardName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btCoNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btCoSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbCoBoardName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoBoardType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teCoMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents teCoPassword As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The port and web port are TextEdit controls rather than numeric editors. Nothing in their
    ''' declared type limits input to digits or to a valid port range, so text read from them has to
    ''' be converted and checked before use.
    ''' </summary>
    Friend WithEvents teCoWebPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCoPort As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The IP, subnet and gateway are plain TextEdit controls, so each holds whatever text was
    ''' typed, not a parsed address.
    ''' </summary>
    Friend WithEvents teCoGateway As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCoSubnet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btRdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btReaderNew As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The reader editors use the Rd prefix. cbeReaderID is a combo box, so its chosen value
    ''' arrives as the item's object or text, not as a number.
    ''' </summary>
    Friend WithEvents teReaderName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeReaderID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbReaderID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbReaderName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btDrSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The door editors use the Dr prefix. The door ID is picked from a combo box in the same way
    ''' as the reader, input and output IDs.
    ''' </summary>
    Friend WithEvents cbeDoorID As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' TabbedControlGroup4 and LayoutControlGroup12 to LayoutControlGroup14 carry only designer
    ''' numbering. Which page each one is can be found only from the layout they build, not from
    ''' their names.
    ''' </summary>
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The input editors use the In prefix and the output editors use the Ou prefix. Each has an ID
    ''' combo box, a name text box, type and time schedule combo boxes and a memo.
    ''' </summary>
    Friend WithEvents teInputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDoorName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btInSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInputID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbInputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teOuMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cbeOuTimeschedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeOuType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teOutputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btOuSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeOuID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbOuID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbOuName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teInMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cbeInTimeschedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInPointType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teDrMemo As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' The door's contact, exit, exit reader, entry reader and lock are combo boxes. Each selection
    ''' is one of the items loaded into that box, and the box shows an empty value if nothing was
    ''' loaded.
    ''' </summary>
    Friend WithEvents cbeDrContact As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrExit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrExitReader As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrEntryReader As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrLock As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeDrArea As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Several reader settings pair an Enable CheckEdit with a value editor, for example
    ''' ceRdCreditEnable with teRdCredit. They are separate controls, so checking or clearing the
    ''' box does not by itself clear or disable the value editor.
    ''' </summary>
    Friend WithEvents ceRdCreditEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teRdCredit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRdSupervisorData As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRdDuressMode As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Delay times such as cbeRdTimedAPBDelayTime and cbeRdArmDelayTime are combo boxes. A time can
    ''' then be chosen only from the loaded items, unless the box allows free text entry.
    ''' </summary>
    Friend WithEvents cbeRdTimedAPBDelayTime As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdAPBMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdOPModeTimeschedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceRdSupervisorDataEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceRdDuressModeEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbeRdInOut As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The reader level combo boxes (visitor, arm/disarm, APB, access and, further down, PIN,
    ''' OPMode and APBMode levels) are independent controls. Each needs its own item list.
    ''' </summary>
    Friend WithEvents cbeRdVisitorLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdArmDisarmLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdAPBLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdAccessLevel As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The ErrorProvider shows an icon and tooltip beside any control given error text through
    ''' SetError. The mark stays on that control until it is cleared for that control.
    ''' </summary>
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Unlike most controls here, this is a standard WinForms TreeView. It raises TreeView events
    ''' such as AfterSelect rather than DevExpress ones, and its nodes exist only after code adds
    ''' them.
    ''' </summary>
    Friend WithEvents tvwDeviceList As System.Windows.Forms.TreeView
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem49 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents teCoIP As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Exit and logout are LabelControls, not buttons. Any action they take comes from their Click
    ''' handlers, and they don't respond to Enter or act as a form's accept button.
    ''' </summary>
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each page that has Floor and Area combo boxes (door, input, output, expansion board) also
    ''' has its own pair of FloorMngt and AreaMngt buttons. Each pair is a distinct control, so its
    ''' handlers must be wired one by one.
    ''' </summary>
    Friend WithEvents btDrFloorMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btDrAreaMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeRdTimeschedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdPINLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceRdTimedAPBDelayTimeEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceRdAPBModeEnable As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' cbeCoEventOverwrite and the other advanced controller settings sit on tabCoAdvanced. A value
    ''' there keeps its state even while the Network page is shown.
    ''' </summary>
    Friend WithEvents cbeCoEventOverwrite As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdArmDelayTime As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceRdTryoutCountEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teRdTryoutCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ceRdArmDelayTimeEnable As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The global and local board IDs are picked from combo boxes. The matching
    ''' m_DeviceGlobalBoardID and m_DeviceLocalBoardID fields are Strings, so moving a value between
    ''' them is a text copy.
    ''' </summary>
    Friend WithEvents cbeCoGlobalID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInDoorForcedOpenAlarmDelayTime As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The input door-open and forced-open alarms each pair an Enable CheckEdit with a delay-time
    ''' combo box. As with the reader pairs, neither control changes the other on its own.
    ''' </summary>
    Friend WithEvents ceInDoorForcedOpenAlarmEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceInDoorOpenAlarmEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbeInDoorOpenAlarmDelayTime As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInDoorContactDoorLock As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tabRdBasic As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbRdInOut As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabCoNetwork As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoSubnet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGateway As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoWebport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem53 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbCoIP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabCoAdvanced As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoEventOverwrite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInBasic As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInAdvanced As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInTimeschedule As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInPointType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem72 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabOuBasic As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbOuType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbOuTimeschedule As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbOuRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabRdAdvanced As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbRdTryoutCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdArmDelayTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdAPBMode As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' LCIReaderAPBEnable is the layout item that wraps an APB enable editor. Its name doesn't
    ''' follow the lb prefix used for most captions, so searching by that prefix will miss it.
    ''' </summary>
    Friend WithEvents LCIReaderAPBEnable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdTimedAPBDelayTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdDuressMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdSupervisorData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdCredit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabCoRemark As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabInRemark As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabOuRemark As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' TabbedControlGroup1 is a second tabbed group alongside tabGrpDevices. Selecting a page in
    ''' one doesn't change the selected page in the other.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabRdAdvancedFunction As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The local ID combo box is declared apart from the global ID one, so the two can hold any
    ''' pair of values, including equal ones.
    ''' </summary>
    Friend WithEvents cbeCoLocalID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbCoLocalID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btInFloorMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btInAreaMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInArea As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbInLocationArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocationFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem51 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbInDoorContactDoorLock As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInDoorOpenAlarmDelayTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInDoorForcedOpenAlarmDelayTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btOuFloorMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btOuAreaMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeOuFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeOuArea As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbOuLocationArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbOuLocationFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabOuAdvanced As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The door control type is a controller-level combo box, separate from the per-door editors on
    ''' tabDoor.
    ''' </summary>
    Friend WithEvents cbeCoDoorControlType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbCoDoorControlType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeRdOPModeLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdAPBModeLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' cbeRdTryoutResetTime stands alone, while the tryout count itself is a TextEdit paired with
    ''' ceRdTryoutCountEnable.
    ''' </summary>
    Friend WithEvents cbeRdTryoutResetTime As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbRdTryoutResetTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDoor As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbDoorID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDoorName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDrBasic As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbDrLocationArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDrLocationFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDrAdvanced As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbDrEntryReader As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDrExitReader As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDrExit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDrContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDrLock As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabDrRemark As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbDrRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btRdOutputOPMgnt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Unlike the other Enable settings, cbeInDoorContactAlarmEnable is a ComboBoxEdit, not a
    ''' CheckEdit. Its value is a chosen item, not a Boolean Checked state.
    ''' </summary>
    Friend WithEvents cbeInDoorContactAlarmEnable As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The fingerprint reader settings (enable box, model, IP address, device ID) are plain
    ''' editors. The IP address is free text, like the controller's network fields.
    ''' </summary>
    Friend WithEvents teRdFingerprintIPAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeRdFingerprintModel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbRdFingerprintModel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdFingerprintIPAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdFingerprintPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem45 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem43 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ceRdFingerprintDeviceEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This is a wrapped ActiveX control hosted through its AxHost-derived type. It is created with
    ''' the form and depends on its COM library being available on the machine that runs the form.
    ''' </summary>
    Friend WithEvents AxSFC3KPC1 As AxSFC3KPCLib.AxSFC3KPC
    Friend WithEvents EmptySpaceItem60 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The notification options for readers and inputs are separate CheckEdits, each holding only
    ''' its own Checked state.
    ''' </summary>
    Friend WithEvents ceRdNotification As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceInNotification As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The iris device page holds an enable box, model, IP address, security ID, user ID, password
    ''' and a connect-test button. The test button is the only control on that page that starts an
    ''' action.
    ''' </summary>
    Friend WithEvents btRDIrisConnectTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teRdIrisPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRdIrisUserID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRdIrisSecurityID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRdIrisIPAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ceRdIrisDeviceEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbeRdIrisModel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tabRdIrisDevice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbRdIrisModel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdIrisIPAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbRdIrisSecurityID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdIrisUserID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdIrisPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' btFunction and the tabFu groups form the function area. It has pages for a function list, a
    ''' controller list, date and time, and initialization.
    ''' </summary>
    Friend WithEvents btFunction As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teRdFingerprintDeviceID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbRdFingerprintDeviceID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuTimeInit As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabFuFunctionList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuControllerList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuDateTime As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFuTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuInitialization As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuInitializationType As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' cbeRdWiegandType is a combo box, so the Wiegand type can only be one of its loaded items.
    ''' </summary>
    Friend WithEvents cbeRdWiegandType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbRdWiegandType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The expansion board editors use the Ep prefix. cbeEpController picks which controller a
    ''' board belongs to, and the index, address, type and baud rate are all combo boxes.
    ''' </summary>
    Friend WithEvents teEpBoardName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeEpBoardIndex As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btEpSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabExpBoard As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEpBoardIndex As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpBoardName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btEpFloorMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeEpBoardAddress As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btEpAreaMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teEpMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cbeEpFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeEpBoardType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeEpArea As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeEpController As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbEpController As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpBoardType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpBoardAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpLocation As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEpArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpRemark As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEpRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDeviceList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The baud rate comes from a combo box, so the rates offered are limited to the items loaded
    ''' into it.
    ''' </summary>
    Friend WithEvents cbeEpBoardBaudRate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbEpBoardBaudRate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpNetwork As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' In a CheckedListBoxControl each item has its own check state. Checked items are read apart
    ''' from the selected item, so a board can be highlighted without being checked, or checked
    ''' without being highlighted.
    ''' </summary>
    Friend WithEvents clbCoExpBoard As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents tabCoExpBoard As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoExpBoard As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem33 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread and only while enabled. This makes it a place
    ''' where control updates can safely follow work done on thUDPReceive, which must not touch
    ''' controls directly.
    ''' </summary>
    Friend WithEvents tmrShowDeviceList As System.Windows.Forms.Timer

    ''' <summary>
    ''' Defaults to False. Any code that reads this flag before it is set treats the controller as
    ''' not new.
    ''' </summary>
    Private m_bDeviceNew As Boolean
    ''' <summary>
    ''' This flag is kept apart from m_bDeviceNew. Nothing in these declarations stops both from
    ''' being True at once.
    ''' </summary>
    Private m_bExpBoardNew As Boolean

    ''' <summary>
    ''' The selection IDs are held as Strings, not numbers, so comparisons are text comparisons. For
    ''' example, "01" = "1" is False in VB, so IDs from different sources must use the same format
    ''' to match.
    ''' </summary>
    Private m_DeviceCtrlExpType As String
    Private m_DeviceID As String
    Private m_DeviceLocalBoardID As String
    Private m_DeviceGlobalBoardID As String
    Private m_ExpBoardType As String
    Private m_ExpBoardIndex As String
    Private m_ExpBoardAddress As String
    ''' <summary>
    ''' The door, reader, input and output IDs are separate fields. Changing the selection on one
    ''' page leaves the IDs kept for the other pages as they were.
    ''' </summary>
    Private m_DoorID As String
    Private m_ReaderID As String
    Private m_InputStatusType As String
    Private m_InputID As String
    Private m_OutputID As String
    ''' <summary>
    ''' The names are kept apart from the IDs, so an ID and its name can get out of step unless both
    ''' are set together.
    ''' </summary>
    Private m_DeviceName As String
    Private m_ExpBoardName As String
    Private m_DoorName As String
    Private m_ReaderName As String
    Private m_InputName As String
    Private m_OutputName As String

    ''' <summary>
    ''' Stored as text. It is only as valid as whatever was assigned to it.
    ''' </summary>
    Private m_LocalIPAddress As String


    'Fields Needed for Search IP Address
    Private m_bUDPSearchResult As Boolean
    ''' <summary>
    ''' Starts False. It stays False until some code sets it.
    ''' </summary>
    Private m_bAreaListFirstShow As Boolean
    ''' <summary>
    ''' Nothing until a UdpClient is constructed. Closing it releases the socket, and a blocking
    ''' Receive waiting on another thread then ends with an exception instead of returning data.
    ''' </summary>
    Private myUDPClient As UdpClient
    ''' <summary>
    ''' UdpClient.Receive takes its IPEndPoint ByRef and overwrites it with the sender's address and
    ''' port. After each receive this field names whoever sent the last datagram.
    ''' </summary>
    Private receivePoint As IPEndPoint
    ''' <summary>
    ''' A thread stored here runs apart from the UI thread. Code on it must reach the form's
    ''' controls through Invoke or BeginInvoke. If its IsBackground is False, a running thread keeps
    ''' the process alive after the form closes.
    ''' </summary>
    Private thUDPReceive As Thread
    ''' <summary>
    ''' A compile-time constant shared by every instance. Code that uses it gets the value built in,
    ''' and changing it needs a rebuild.
    ''' </summary>
    Private Const server_port As Integer = 1973
    ''' <summary>
    ''' These three command strings are constants. Every instance sends or matches exactly this
    ''' text, and a case-sensitive comparison will not match a reply that differs only in letter
    ''' case.
    ''' </summary>
    Private Const getDeviceInfo As String = "Get_istControl"
    Private Const setDeviceInfo As String = "Set_istControl"
    Private Const setMACAddress As String = "Mac_istControl"
    ''' <summary>
    ''' Starts False. Its meaning comes only from the code that assigns it.
    ''' </summary>
    Private bGetSet As Boolean

    ''' <summary>
    ''' The address, gateway, subnet and MAC values are held as text. A value must be parsed, for
    ''' example with IPAddress.TryParse, before it can be used as an address, and parsing fails on
    ''' an empty value.
    ''' </summary>
    Private m_IPAddress As String
    Private m_GateWay As String
    Private m_Subnet As String
    Private m_MACAddress As String

    ''' <summary>
    ''' The server IP and the four ports are Strings. A port must be converted to an Integer and
    ''' kept within 0 to 65535 before it is passed to a socket API.
    ''' </summary>
    Private m_ServerIP As String
    Private m_Port1 As String
    Private m_Port2 As String
    Private m_Port3 As String
    Private m_Port4 As String

    ''' <summary>
    ''' The device type, password and hardware and software versions are kept as Strings. Any
    ''' ordering of versions has to be done by parsing them, because text comparison puts "10"
    ''' before "9".
    ''' </summary>
    Private m_DeviceType As String
    Private m_DevicePassword As String
    Private m_HardwareVersion As String
    Private m_SoftwareVersion As String
    ''' <summary>
    ''' Separate from m_MACAddress, so the two can be compared or hold different values.
    ''' </summary>
    Private strCompMACAddress As String
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. Until it is assigned it equals
    ''' Date.MinValue, and a "not set" check must compare against that value.
    ''' </summary>
    Private tmExpired As Date

    ''' <summary>
    ''' An ArrayList is Nothing until created with New, holds items as Object that must be cast when
    ''' read, and allows duplicates. Contains uses each item's Equals.
    ''' </summary>
    Private alGAPBReaderList As ArrayList
    ''' <summary>
    ''' A separate ArrayList from alGAPBReaderList. Adding to or clearing one has no effect on the
    ''' other.
    ''' </summary>
    Private alGAPBAllowedReaderList As ArrayList

    ''' <summary>
    ''' The message strings are declared outside numeric order, so finding one means searching by
    ''' its name. Each is Nothing until assigned.
    ''' </summary>
    Private msg0001 As String
    Private msg0002 As String
    Private msg0101 As String
    Private msg0102 As String
    Private msg0103 As String
    ''' <summary>
    ''' Two message fields carry descriptive names instead of numbers. Like the others, they are
    ''' Nothing until assigned.
    ''' </summary>
    Private msgUserPermissionDeny As String
    Private msgNeedFWUpgrade As String
    Private msg0201 As String
    Private msg0202 As String
    Private msg0301 As String
    Private msg0501 As String
    Private msg0601 As String
    Private msg0901 As String
    Private msg0902 As String
    Private msg0903 As String
    Private msg0904 As String
    Private msg0905 As String
    Private msg0003 As String
    Private msg0004 As String
    Private msg0005 As String
    Private msg0006 As String
    Private msg0007 As String
    Private msg0008 As String
    Private msg0009 As String
    Private msg0010 As String
    Private msg0011 As String
    Private msg0012 As String
    Private msg0013 As String
    Private msg0014 As String
    Private msg0015 As String
    Private msg0016 As String
    Private msg0017 As String
    Private msg0018 As String
    Private msg0049 As String
    Private msg0050 As String
    Private msg0071 As String
    Private msg0081 As String
    Private msg0082 As String
    Private msg1901 As String
    Private msg0061 As String
    Private msg0062 As String
    Private msg0019 As String
    Private msg0020 As String
    Private msg0021 As String
    Private msg0022 As String
    Private msg0023 As String
    Private msg0024 As String
    Private msg0025 As String
    Private msg0026 As String
    Private msg0027 As String
    Private msg0028 As String
    Private msg1601 As String
    Private msg1602 As String
    Private msg1603 As String
    Private msg1611 As String
    Private msg1612 As String
    Private msg1621 As String
    Private msg1622 As String
    Private msg1701 As String
    Private msg1702 As String
    Private msg1703 As String
    Private msg1704 As String
    Private msg1721 As String
    Private msg0029 As String
    Private msg0030 As String
    Private msg0031 As String
    Private msg0032 As String
    Private msg0033 As String
    Private msg0034 As String
    Private msg0035 As String
    Private msg0036 As String
    Private msg0037 As String
    Private msg0038 As String
    Private msg0039 As String
    Private msg0040 As String
    Private msg0041 As String
    Private msg0042 As String
    Private msg0043 As String
    Private msg0044 As String
    Private msg0045 As String
    Private msg0046 As String
    Private msg0047 As String
    Private msg0048 As String
    ''' <summary>
    ''' The cit strings start at cit0000. Like the msg strings, each is Nothing until assigned.
    ''' </summary>
    Private cit0000 As String
    Private cit0001 As String
    Private cit0011 As String
    Private cit0012 As String
    Private cit0013 As String
    Private cit0014 As String
    Private cit0015 As String
    Private cit0016 As String
    Private cit0017 As String
    Private cit0018 As String
    Private cit0019 As String
    Private cit0020 As String
    ''' <summary>
    ''' The itm strings are declared in groups whose numbers leave gaps, so the next number in a
    ''' group may not exist.
    ''' </summary>
    Private itm0001 As String
    Private itm0002 As String
    Private itm0011 As String
    Private itm0012 As String
    Private itm0021 As String
    Private itm0022 As String
    Private itm0023 As String
    Private itm0031 As String
    Private itm0032 As String
    Private itm0033 As String
    Private itm0034 As String
    Private itm0035 As String
    Private itm0036 As String
    Private itm0037 As String
    Private itm0038 As String
    Private itm0051 As String
    Private itm0052 As String
    Private itm0053 As String
    Private itm0061 As String
    Private itm0062 As String
    Private itm0063 As String
    Private itm0064 As String
    Private itm0065 As String
    Private itm0066 As String
    Private itm0067 As String
    Private itm0068 As String
    Private itm0069 As String
    ''' <summary>
    ''' These fields follow a different naming pattern from the numbered itm fields and are declared
    ''' partly in descending order. Locate them by name.
    ''' </summary>
    Private itmD2SDT2 As String
    Private itmD2SDT1 As String
    Private itmD8XDT8 As String
    Private itmD8XDT7 As String
    Private itmD8XDT6 As String
    Private itmD8XDT5 As String
    Private itmD8XDT4 As String
    Private itmD4XDT4 As String
    Private itmD4XDT3 As String
    Private itmD4XDT2 As String
    Private itmD2XDT1 As String
    Private itmD2XDT2 As String
    ''' <summary>
    ''' The itm1001 to itm1202 strings are declared together, and itm1150 to itm1162 form the one
    ''' unbroken run in the file.
    ''' </summary>
    Private itm1001 As String
    Private itm1002 As String
    Private itm1003 As String
    Private itm1101 As String
    Private itm1102 As String
    Private itm1103 As String
    Private itm1201 As String
    Private itm1202 As String
    Private itm1150 As String
    Private itm1151 As String
    Private itm1152 As String
    Private itm1153 As String
    Private itm1154 As String
    Private itm1155 As String
    Private itm1156 As String
    Private itm1157 As String
    Private itm1158 As String
    Private itm1159 As String
    Private itm1160 As String
    Private itm1161 As String
    Private itm1162 As String
    Private itm1171 As String
    Private itm1172 As String
    ''' <summary>
    ''' The itm20xx strings close the declarations, and each one is Nothing until assigned.
    ''' </summary>
    Private itm2001 As String
    Private itm2002 As String
    Private itm2003 As String
    Private itm2011 As String
    Private itm2012 As String
    Private itm2013 As String
    Private itm2021 As String

End Class

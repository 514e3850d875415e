' Declares the controls and form-level state of a DevExpress XtraForm laid out as three tabs
' (controller, reader and input), each holding event-type grids and tabbed output sets. Each
' output set pairs a grid with combo boxes for mode, time on, time off and count, plus an apply
' button. The input tab adds link output sets beside its global and local ones. Every control is a
' Friend WithEvents field, so methods can attach to its events through Handles clauses. Plain Dim
' fields hold the current selection, message and caption text, event lists and the per-grid data
' sources; none is initialized here, so each starts as Nothing or False.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CyteTecon
Imports ZenneVio
Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches every Handles-bound method from the
    ''' old control and reattaches it to the new one, so replacing a control at run time keeps
    ''' handlers but leaves the old instance without them.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Editors sit inside this LayoutControl and are positioned through the LayoutControlItem
    ''' fields (the lb and numbered LayoutControlItem names) rather than by their own Location, so
    ''' moving an editor means changing its layout item.
    ''' </summary>
    Friend WithEvents LayoutControlDeviceEventOP As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' The pages of this group are the three LayoutControlGroups below (controller, reader, input);
    ''' the selected page decides which device section is visible.
    ''' </summary>
    Friend WithEvents tabGrpDevices As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabController As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabReader As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabInput As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Prefixes in these names: cbe is a ComboBoxEdit, te a TextEdit, bt a SimpleButton, grd a
    ''' GridControl with a matching gv GridView. lb usually marks a LayoutControlItem, but
    ''' lbDeviceList, lbAreaList and lbSetupTitle are LabelControls, so check the declared type
    ''' before treating an lb field as a layout item.
    ''' </summary>
    Friend WithEvents cbeCoBoardType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teCoBoardName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbCoBoardName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoBoardType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btReaderNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teReaderName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeReaderID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbReaderID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbReaderName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The numbered groups and empty-space items carry no role in their names; their placement is
    ''' set by the layout, not by anything declared here.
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
    Friend WithEvents teInputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeInputID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbInputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeInType As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Each GridControl shows its rows through the paired GridView: data goes in through the grd
    ''' field's DataSource, while columns, focused row and cell values are read through the gv
    ''' field.
    ''' </summary>
    Friend WithEvents grdRdLocalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRdLocalOP As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Two error mechanisms are declared side by side: this WinForms ErrorProvider and the
    ''' DevExpress DxValidationProvider below. Each draws its own error icon, so clearing an error
    ''' in one leaves any icon set by the other in place.
    ''' </summary>
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Plain WinForms TreeViews, unlike the DevExpress editors around them; their nodes hold a Tag
    ''' object per node, which is the usual place to keep an ID beside the displayed text.
    ''' </summary>
    Friend WithEvents tvwDeviceList As System.Windows.Forms.TreeView
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem49 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup5 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabDeviceList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabAreaList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tvwDoorList As System.Windows.Forms.TreeView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' These are LabelControls, not SimpleButtons, so any exit or logout action has to come from a
    ''' Click handler on the label.
    ''' </summary>
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Controller global output set. A global set chooses its output from a single combo
    ''' (cbeCoGlobalOutput) and has no name field, while the local set at grdCoLocalOP takes an
    ''' output ID combo plus a name TextEdit; the reader and input sets below follow the same split.
    ''' </summary>
    Friend WithEvents grdCoGlobalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCoGlobalOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btCoGlobalOpApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeCoGlobalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoGlobalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoGlobalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoGlobalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoGlobalOutput As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdCoLocalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCoLocalOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btCoLocalOpApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeCoLocalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoLocalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoLocalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeCoLocalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teCoLocalOutputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeCoLocalOutputID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdRdGlobalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRdGlobalOP As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Casing differs across sets (btCoGlobalOpApply here, OP elsewhere). VB identifiers are
    ''' case-insensitive, so a new field that differs from an existing one only in case is a
    ''' duplicate declaration.
    ''' </summary>
    Friend WithEvents btRdGlobalOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeRdGlobalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdGlobalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdGlobalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdGlobalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdGlobalOutput As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdInGlobalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInGlobalOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btInGlobalOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInGlobalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalOutput As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Reader local output set: output ID combo and name TextEdit, then mode, time on, time off and
    ''' count, applied with btRdLocalOPApply.
    ''' </summary>
    Friend WithEvents cbeRdLocalOutputID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btRdLocalOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeRdLocalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdLocalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeRdLocalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teRdLocalOutputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeRdLocalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdInLocalOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInLocalOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btInLocalOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInLocalOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teInLocalOutputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeInLocalOPOutputID As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Link output sets appear in this declaration list for the input section only, as a
    ''' global/local pair with the same editors as the ordinary sets.
    ''' </summary>
    Friend WithEvents grdInGlobalLinkOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInGlobalLinkOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btInGlobalLinkOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInGlobalLinkOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalLinkOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalLinkOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalLinkOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInGlobalLinkOutput As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdInLocalLinkOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInLocalLinkOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btInLocalLinkOPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeInLocalLinkOPCount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalLinkOPTimeOFF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalLinkOPTimeON As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeInLocalLinkOPMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teInLocalLinkOutputName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeInLocalLinkOPOutputID As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Each device page holds a TabbedControlGroup of output-set pages: TabbedControlGroup9 for the
    ''' controller, TabbedControlGroup1 for the reader and tabInputEventOP for the input. Note the
    ''' reader page is named tabRrEvent, not tabRd.
    ''' </summary>
    Friend WithEvents tabCoEvent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup9 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabCoGlobalOP As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoGlobalOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoGlobalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabCoLocalOP As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoLocalOutputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbCoLocalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDeviceList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabRrEvent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabRdLocalOP As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbRdLocalOutputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdLocalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabRdGlobalOP As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbRdGlobalOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdGlobalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdGlobalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdGlobalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdGlobalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdGlobalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInEvent As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Despite the tab prefix, tabInputEventOP is a TabbedControlGroup, while tabInEvent and the
    ''' tab...Setup fields are LayoutControlGroups that serve as its pages.
    ''' </summary>
    Friend WithEvents tabInputEventOP As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabInLocalOPSetup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInLocalOPOutputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInGlobalOPSetup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInGlobalOPOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInLocalLinkOPSetup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInLocalLinkOPOutputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem98 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInLocalLinkOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabInGlobalLinkOPSetup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbInGlobalLinkOPOutputName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalLinkOPMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalLinkOPTimeON As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalLinkOPTimeOFF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalLinkOPCount As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem106 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInGlobalLinkOPList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbInType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbAreaList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbSetupTitle As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The remove buttons declared in this class are btCoGlobalOpRemove, btInGlobalOPRemove,
    ''' btRdGlobalOPRemove and btInGlobalLinkOPRemove, all for global sets; the local and local-link
    ''' sets have apply buttons and no remove button.
    ''' </summary>
    Friend WithEvents btCoGlobalOpRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btInGlobalOPRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btRdGlobalOPRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btInGlobalLinkOPRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' There is one upload button per device section: btCoUpload here and btInUpload and btRdUpload
    ''' below.
    ''' </summary>
    Friend WithEvents btCoUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Event-type grids, one each for system (controller), input and reader events, placed by
    ''' lbCoEventType, lbInEventType and lbRdEventType.
    ''' </summary>
    Friend WithEvents grdSystemEventType As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSystemEventType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbCoEventType As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' RepositoryItemComboBox is an in-place editor definition that several grid columns can share;
    ''' editing its Items list changes the choices offered in every column that uses the same
    ''' repository item.
    ''' </summary>
    Friend WithEvents rcboOperatingMode As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents rcboOperatingTimeON As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents rcboOperatingTimeOFF As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents rcboOperatingTimeCount As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents grdInputEventType As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInputEventType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdReaderEventType As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvReaderEventType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbInEventType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbRdEventType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btInUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btRdUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly. It does nothing until Start is called or Enabled is set True.
    ''' </summary>
    Friend WithEvents tmrShowDeviceList As System.Windows.Forms.Timer

    ''' <summary>
    ''' Class-level Dim fields are Private and default-initialized, so this flag starts False.
    ''' </summary>
    Dim m_bDeviceNew As Boolean

    ''' <summary>
    ''' IDs are held as String, so comparisons with numeric IDs need an explicit conversion; each
    ''' starts as Nothing, and a string method called on it before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Dim m_DeviceID As String
    Dim m_ReaderID As String
    Dim m_InputID As String

    ''' <summary>
    ''' Display names paired with the IDs above; they also start as Nothing.
    ''' </summary>
    Dim m_DeviceName As String
    Dim m_ReaderName As String
    Dim m_InputName As String

    ''' <summary>
    ''' Used under this spelling wherever it is referenced; like the other strings it starts as
    ''' Nothing.
    ''' </summary>
    Dim m_InputStautsType As String

    ''' <summary>
    ''' Starts False. Logic keyed on the area list being shown for the first time has to set it True
    ''' itself, or the first-show path repeats.
    ''' </summary>
    Dim m_bAreaListFirstShow As Boolean


    'Local IP Address
    Dim m_LocalIPAddress As String


    ''' <summary>
    ''' Message texts. The trailing comments record the intended wording in English or Korean. Each
    ''' field is Nothing until assigned, so a MessageBox built from it before then shows an empty
    ''' message.
    ''' </summary>
    Dim msg0001 As String ' "To add the device to the device list, you must register it. First, press the Setup Button."
    Dim msg0002 As String ' "There are no Settings to update."
    ''' <summary>
    ''' The recorded texts for msg0101 and msg0102 carry a %1 marker. String.Format replaces {0},
    ''' not %1, so the caller must substitute that marker explicitly (for example with Replace("%1",
    ''' name)).
    ''' </summary>
    Dim msg0101 As String ' "The device has been registered.%1"
    Dim msg0102 As String ' "The device %1 has been deleted from the device list."
    Dim msg0901 As String ' "The Operating Mode has been set."
    Dim msg0902 As String '"Invalid connection. Please check the device name or model"
    Dim msg0903 As String '"The Alarm Mode has been set."
    Dim msg0904 As String '"The Lock/Unlock mode has been set."
    Dim msg0905 As String '"Setup the door and elevator settings."
    ''' <summary>
    ''' The recorded text contains \n. VB string literals treat backslash-n as two ordinary
    ''' characters, so a line break appears only if the code replaces it, for example with vbCrLf.
    ''' </summary>
    Dim msg0004 As String '"Search will start from the IP address \n you enter."
    Dim msg0401 As String '"The firmware was updated"
    Dim msg0019 As String '"Pulse Timer 설정값에 포커스를 입력하세요."
    Dim msg0020 As String '"Operating Mode 설정값을 입력하세요."
    Dim msg0021 As String '"Operating Time 설정값을 입력하세요."
    Dim msg0022 As String '"Event Occurence 설정값을 입력하세요."
    Dim msg0040 As String '"There is no System Event Type. Are you sure you want to exit?"
    Dim msg0041 As String '"Output ID와 Output Name을 입력하세요."
    Dim msg0042 As String '"Upload하실 이벤트를 선택하세요."
    Dim msg0043 As String '"There is a setup change. Are you sure you want to exit?"
    Dim msg0044 As String '"출입문 설정에 변경이 있습니다. 설정값을 적용시키지 않으면 변경된 설정값이 저장되지 않습니다. 계속하시겠습니까?"

    'Common item
    Dim cit0000 As String 'ID
    ''' <summary>
    ''' Caption strings shared across the controller, reader and input sections; the trailing
    ''' comments name the caption each one holds.
    ''' </summary>
    Dim cit0001 As String 'Output ID
    Dim cit0011 As String 'Name
    Dim cit0012 As String 'Output name
    Dim cit0013 As String 'Mode
    Dim cit0014 As String 'Time on
    Dim cit0015 As String 'Time off

    'Control item
    Dim itm0001 As String 'Board type
    ''' <summary>
    ''' Controller-section captions.
    ''' </summary>
    Dim itm0002 As String 'Controller ID

    'Reader Item
    Dim itm0031 As String 'Reader ID
    ''' <summary>
    ''' Reader-section captions, including headings for the global, local and link output sets.
    ''' </summary>
    Dim itm0032 As String 'Reader Name
    Dim itm0033 As String 'Description
    Dim itm0034 As String 'Global output
    Dim itm0035 As String 'Local output
    Dim itm0036 As String 'Global link output
    Dim itm0037 As String 'Local link output
    Dim itm0038 As String 'Control ID

    'Event Type Grid
    Dim itmse00 As String ' "Controller"
    ''' <summary>
    ''' Captions for the event-type grid, one per device kind.
    ''' </summary>
    Dim itmse01 As String ' "Reader"
    Dim itmse02 As String ' "Input"

    'System Event item
    Dim itmse50 As String ' "Controller Power ON/OFF"
    ''' <summary>
    ''' Captions for the system events listed for the controller.
    ''' </summary>
    Dim itmse51 As String ' "Clock Reset/Synchronization"
    Dim itmse52 As String ' "Recorder overflow"
    Dim itmse53 As String ' "Firmware update start"
    Dim itmse54 As String ' "Firmware update complete"
    Dim itmse55 As String ' "Trigger output"
    Dim itmse56 As String ' "Device operation time setting"
    Dim itmse70 As String ' "I/O Board"

    'Input Item
    Dim itm0051 As String 'Description
    ''' <summary>
    ''' Input-section captions, covering output-set headings, input event names and door-related
    ''' states.
    ''' </summary>
    Dim itm0052 As String 'Global output
    Dim itm0053 As String 'Local output
    Dim itm0061 As String 'Global link output
    Dim itm0062 As String 'Local link output
    Dim itm0063 As String 'Status change
    Dim itm0064 As String 'Manual input
    Dim itm0065 As String 'Manual input end
    Dim itm0066 As String 'Latch recorder overflow
    Dim itm0067 As String 'Time zone start
    Dim itm0068 As String 'Time zone end
    Dim itm0069 As String 'Level output start
    Dim itm0070 As String 'Level output end
    Dim itm1001 As String 'Door open too long
    Dim itm1002 As String 'Forced open
    Dim itm1003 As String 'Door open allowed
    Dim itm1004 As String 'Dor open denied
    Dim itm1005 As String 'Locked/Unlocked

    'Reader Type Array
    Dim itmre(49) As String
    ' Sized to what LoadLanguageXml fills: reader events 0-49, input events 0-7 (four-state) and 0-1 (two-state).
    Dim itmie4(7) As String
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the count: itmre(49) holds 50 strings,
    ''' itmie4(7) eight and itmie2(1) two, so loops should run to UBound or to Length minus one.
    ''' </summary>
    Dim itmie2(1) As String

    'Event item ArrayList
    Dim arSystemEventList As ArrayList
    ''' <summary>
    ''' ArrayList is untyped. Items come back as Object and need a cast, and a wrong item type shows
    ''' up only at that cast. These lists are declared without New, so they are Nothing until
    ''' created.
    ''' </summary>
    Dim arReaderEventList As ArrayList
    Dim arInputEventList As ArrayList

    ''' <summary>
    ''' There are eight data-source lists, one for each of the eight output grids (two system, two
    ''' reader, four input, counting the link sets). ArrayList raises no list-change notifications,
    ''' so items added or removed after a grid is bound to it appear only after the grid refreshes
    ''' its data source.
    ''' </summary>
    Dim SystemEventLocalOPOutputDataSource As ArrayList
    Dim SystemEventGlobalOPOutputDataSource As ArrayList
    Dim ReaderEventLocalOPOutputDataSource As ArrayList
    Dim ReaderEventGlobalOPOutputDataSource As ArrayList
    Dim InputEventLocalOPOutputDataSource As ArrayList
    Dim InputEventGlobalOPOutputDataSource As ArrayList
    Dim InputEventLocalLinkOPOutputDataSource As ArrayList
    Dim InputEventGlobalLinkOPOutputDataSource As ArrayList

End Class

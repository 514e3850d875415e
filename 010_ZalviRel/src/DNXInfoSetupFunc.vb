' Declares the controls and per-form state of a DevExpress XtraForm partial class whose screen is
' built from LayoutControl groups. Its tab pages hold grids, tree views, combo boxes, text boxes
' and buttons for global APB readers, GADA readers, inputs and outputs, fire door-lock groups,
' input-relation output groups, output set-ups and output groups. Every control is a Friend
' WithEvents field, so handlers in any part of the class can bind to it with a Handles clause.
' Alongside the controls sit device identifiers, fifteen ArrayList collections created with each
' form instance, and a block of String fields that start as Nothing. The Imports at the top apply
' only to this file, not to the other parts of the partial class.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Security.AccessControl
Imports DevExpress.XtraEditors.Mask

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until a container is assigned, and
    ''' calling a member on it before then throws NullReferenceException. Unlike the controls it is
    ''' Private, so only members of this class, in any of its partial parts, can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field, like every Friend WithEvents field below, is Nothing until an instance is
    ''' assigned. A Handles clause bound to it only starts firing after that assignment, and
    ''' assigning a different instance later detaches the handlers from the old control and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The LayoutControl owns the arrangement of the hosted editors. The items, groups, splitters
    ''' and empty-space items declared below position a control only when they belong to this
    ''' control's item tree. A control that is on the form but not wrapped in a LayoutControlItem is
    ''' not sized by it.
    ''' </summary>
    Friend WithEvents LayoutControlDeviceManagement As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Despite the lb prefix this is a LayoutControlItem, not a label. Its caption comes from the
    ''' item's Text, and it wraps whatever control is assigned to its Control property. The same
    ''' holds for lbInputID, lbOuID, lbCoGlobalID, lbDoorID and lbGADAReaderList.
    ''' </summary>
    Friend WithEvents lbReaderID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TabbedControlGroup shows one of its LayoutControlGroup pages at a time, chosen by
    ''' SelectedTabPage. Controls on hidden pages still exist and keep their values while another
    ''' tab is shown.
    ''' </summary>
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItem entries only take up room in the layout and host no control. Removing one
    ''' shifts the neighbouring items rather than removing any editor.
    ''' </summary>
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbInputID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbOuID As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The ErrorProvider shows an icon beside a control once SetError gives it a message. The mark
    ''' stays until SetError is called again for that same control, so a later valid entry does not
    ''' clear it by itself.
    ''' </summary>
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem49 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' lkExit and lkLogout are LabelControls, not link controls, so any click behaviour comes from
    ''' a Click handler bound through WithEvents.
    ''' </summary>
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbCoGlobalID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbDoorID As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Unlike the lb-prefixed layout items above, lbSetupTitle is a LabelControl whose own Text is
    ''' drawn directly on the form.
    ''' </summary>
    Friend WithEvents lbSetupTitle As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Add and Remove buttons come in pairs beside pairs of grids, for example grdFuGAPBReaders and
    ''' grdFuGAPBPermitReaders. Nothing in the declarations ties a button to a grid, so which way an
    ''' item moves is decided entirely by the button's Click handler.
    ''' </summary>
    Friend WithEvents btFuGAPBPermitReaderRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGAPBPermitReaderAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btGlobalAPBDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btGlobalAPBSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A ComboBoxEdit keeps its choices in Properties.Items. With TextEditStyle left at its
    ''' default, the user can also type text that is not in the list, so a value read from EditValue
    ''' or Text need not be one of the items.
    ''' </summary>
    Friend WithEvents cbeFuGAPBReader As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' This is a WinForms TreeView placed among DevExpress editors. Its nodes carry data only
    ''' through Text, Name and Tag, and SelectedNode is Nothing when no node is selected, so code
    ''' reading it must allow for that case.
    ''' </summary>
    Friend WithEvents tvwFuGAPBReaderList As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Each GridControl is paired with a GridView field. A grid draws data only through its
    ''' MainView or a view in its level tree; a view attached to neither displays nothing.
    ''' </summary>
    Friend WithEvents grdFuGADARelatedReaders As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADARelatedReaders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdFuGADAReaders As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADAReaders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btFuGADAReaderRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGADAReaderAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGADAUnregister As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGADANew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tvwFuGADAReaderList As System.Windows.Forms.TreeView
    Friend WithEvents lblFuGADAReaderDesc As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SplitterItem lets the user drag the boundary between neighbouring layout items at run
    ''' time. The sizes of adjacent grids and trees therefore are not fixed by their design values.
    ''' </summary>
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents grdFuGAPBDenyReaders As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGAPBDenyReaders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdFuGAPBReaders As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGAPBReaders As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The numbered GridColumn fields are not grouped by number. A column belongs to whichever
    ''' view's Columns collection it is added to, and its FieldName, not the field name here,
    ''' selects the data member it shows. A column whose FieldName matches no data member stays
    ''' blank.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem6 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents btFuGADAUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    ''' <summary>
    ''' The tab-prefixed LayoutControlGroups act as pages only when added to a TabbedControlGroup's
    ''' TabPages. This covers tabGlobalAntipassback, tabFuGlobalArmDisarm,
    ''' tabDoorLockGroupUnlockOnFire, tabOutputGroupOnInputEvent, tabFuOutputSetUp,
    ''' tabFuOutputGroup, tabFuGADAReader and tabOutputGroup. A page's caption comes from its Text,
    ''' not from its field name.
    ''' </summary>
    Friend WithEvents tabGlobalAntipassback As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblGlobalAPBReader As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpGlobalAPBReaders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpGlobalAPBDenyReaders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem3 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' The lbl prefix covers two different types. lblGlobalAPBReaderList is a LayoutControlItem,
    ''' while lblFuGADAReaderDesc and lblFireGroupCodeList are LabelControls. Setting Text on the
    ''' item changes the caption beside the control it wraps, while on a LabelControl it changes the
    ''' label itself.
    ''' </summary>
    Friend WithEvents lblGlobalAPBReaderList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btFuGADARegister As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuGADAOutputs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADAOutputs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdFuGADAInputs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADAInputs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFuGADAOutputRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuGADARelatedOutputs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADARelatedOutputs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFuGADAOutputAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFuGADAOutputDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFuGADAInputDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btFuGADAInputRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGADAInputAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuGADARelatedInputs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGADARelatedInputs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template, not a live control. A grid cell uses it only when
    ''' it is assigned as a column's ColumnEdit. One template can serve several columns, so changing
    ''' its Items changes the choices in every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A checked combo's edit value is the checked items joined by its SeparatorChar. Code reading
    ''' such a cell has to split that text, and an item whose text contains the separator splits
    ''' into two parts.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' GridView1 to GridView7 and GridControl1 keep default names, which give no hint of the grid
    ''' or data they serve. A view that is neither a grid's MainView nor in its level tree is never
    ''' drawn.
    ''' </summary>
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn48 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn49 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbeFuGADAGroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvwFuFireDoorLockGroupList As System.Windows.Forms.TreeView
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' The cmb and cbe prefixes both name ComboBoxEdit controls; the prefix makes no difference to
    ''' behaviour.
    ''' </summary>
    Friend WithEvents cmbFireGroupCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFireInputDevice As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' A TextEdit's Text returns what was typed, including any leading or trailing spaces.
    ''' Properties.MaxLength stays 0, meaning no limit, unless it is set, so any length rule for
    ''' this name must be applied where it is read.
    ''' </summary>
    Friend WithEvents txtFireDoorLockGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFireDoorLockGroupSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuDoorLockListInFireDoorGroupSetting As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuDoorLockListInFireDoorGroupSetting As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdFuDoorLockListOfFireDoorGroup As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuDoorLockListOfFireDoorGroup As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn65 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFireDoorLockRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFireDoorLockAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFireDoorLockGroupDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The enable and disable buttons are separate controls. Both can be enabled at the same time
    ''' unless their Enabled flags are kept opposite.
    ''' </summary>
    Friend WithEvents btEnableFireOutputOP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btDisableFireOutputOP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabDoorLockGroupUnlockOnFire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpFireDoorLockList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem5 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFireGroupCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFireDoorLockGroupList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFireGroupCodeList1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFireDoorLockGroupName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFireInputDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFireGroupCodeList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btInputRelationOutputRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btInputRelationOutputAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuInputRelationOutputListOfOutputGroup As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuInputRelationOutputListOfOutputGroup As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdFuInputRelationOutputList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuInputRelationOutputList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbInputRelationOutputGroupInputDevice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtInputRelationOutputGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnInputRelationOutputGroupDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInputRelationOutputGroupSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbInputRelationOutputGroupCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblInputRelationGroupCodeList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tvwFuInputRelationOutputGroupList As System.Windows.Forms.TreeView
    Friend WithEvents tabOutputGroupOnInputEvent As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem7 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblInputRelationGroupCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblInputRelationOutputGroupName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblInputRelationInputDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpInputRelationOutputGroupList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpInputRelationOutputList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn75 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The four riIROutput editors and the four riOSGOutput editors declared further down are
    ''' separate instances. Items filled into one set do not appear in cells that use the other.
    ''' </summary>
    Friend WithEvents riIROutputMode As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riIROutputONTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riIROutputOFFTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riIROutputOperationCount As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btFuGAPBDenyReaderRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuGAPBDenyReaderAdd As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The permit and deny reader grids are separate controls with separate views. A reader listed
    ''' in one is not removed from the other by either grid.
    ''' </summary>
    Friend WithEvents grdFuGAPBPermitReaders As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuGAPBPermitReaders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn77 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn78 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn79 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn80 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpGlobalAPBPermitReaders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdFuOutputSetUpOutputList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputSetUpOutputList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn86 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn87 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn88 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFuOutputSetUpOutputRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuOutputSetUpOutputAdd As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' GridControl1 sits in the output set-up area but has a default name. Its rows and columns are
    ''' identified only through GridView7 and the columns added to it.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn76 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn81 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn82 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFuOutputSetUpName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFuOutputSetUpDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuOutputSetUpSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFuOutputSetUpCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvwFuOutputSetUpList As System.Windows.Forms.TreeView
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuGlobalArmDisarm As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem4 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutControlGroup21 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuGADAGroup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Tabbed groups can nest, so a page of one TabbedControlGroup may contain another. Each
    ''' TabbedControlGroup keeps its own selected page, independent of the others.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFuGADAOutputs As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpFuGADARelatedOutputs As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuGADAReader As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The grp-prefixed LayoutControlGroups draw a captioned border around the items they hold.
    ''' Hiding a group through its Visibility hides every item inside it, grids included.
    ''' </summary>
    Friend WithEvents grpFuGADAReaders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpFuGADARelatedReaders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem58 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem59 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFuGADAInputs As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpFuGADARelatedInputs As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbGADAReaderList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem8 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' This grid and grdFuOutputSetUpOutputList are separate controls, each with its own view and
    ''' columns. Filtering or sorting one has no effect on the other.
    ''' </summary>
    Friend WithEvents grdFuOutputSetUpOutputListOfOutputSetUpGlobal As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputSetUpOutputListOfOutputSetUpGlobal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn89 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn90 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn91 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn92 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn93 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn94 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn95 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riOSGOutputMode As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSGOutputONTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSGOutputOFFTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSGOutputOperationCount As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents lblFuOutputSetUpList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btFuOutputGroupOutputSetUpRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btFuOutputGroupOutputSetUpAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdFuOutputGroupList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputGroupList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn98 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdFuOutputGroupReaderList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputGroupReaderList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn85 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFuOutputGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFuOutputGroupDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuOutputGroupSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFuOutputGroupCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFuOutputGroupList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tvwFuOutputGroupList As System.Windows.Forms.TreeView
    ''' <summary>
    ''' tabOutputGroup and tabFuOutputGroup are two distinct LayoutControlGroup objects despite
    ''' their similar names. Changing one does not affect the other.
    ''' </summary>
    Friend WithEvents tabOutputGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabFuOutputSetUp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup18 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem9 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFuOutputSetUpOutputList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem32 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem33 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFuGlobalOutputSetUpOutputListOfOutputSetUp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup19 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuOutputSetUpName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup20 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuOutputSetUpCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFuOutputGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup23 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpFuOutputSetUpList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup25 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuOutputGroupCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem10 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Friend visibility lets any code in the same assembly read or replace these controls, not
    ''' only the parts of this form.
    ''' </summary>
    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem

    ' ********** [ Declaration for General Function ] **********
    ' Device Information
    Private m_bDeviceNew As Boolean
    ''' <summary>
    ''' Device identifiers are stored as Strings, not numbers, so comparisons are textual: "7" and
    ''' "07" are different values. Each starts as Nothing, and calling an instance method on one
    ''' before it is assigned throws NullReferenceException. The Boolean flag above starts as False.
    ''' </summary>
    Private m_DeviceID As String
    ''' <summary>
    ''' The local and global board IDs are independent fields; assigning one neither derives nor
    ''' updates the other.
    ''' </summary>
    Private m_DeviceLocalBoardID As String
    Private m_DeviceGlobalBoardID As String
    ''' <summary>
    ''' Each ID field has a matching name field below, such as m_DoorName for m_DoorID. They are
    ''' stored separately, so changing an ID leaves the old name in place until the name is also
    ''' reassigned.
    ''' </summary>
    Private m_DoorID As String
    Private m_ReaderID As String
    Private m_InputID As String
    Private m_OutputID As String
    Private m_DeviceName As String
    Private m_DoorName As String
    Private m_ReaderName As String
    Private m_InputName As String
    Private m_OutputName As String
    ''' <summary>
    ''' This address is held as a plain String. If it is later parsed with IPAddress.Parse, a
    ''' malformed value only fails at that point, with a FormatException.
    ''' </summary>
    Private m_LocalIPAddress As String

    ''' <summary>
    ''' An ArrayList holds Object: every read needs a cast to the element type, and a wrong cast only fails at run time with
    ''' InvalidCastException. Contains, IndexOf and Remove match items with Equals, so a second
    ''' instance carrying the same values is not found unless its type overrides Equals. Remove
    ''' drops only the first match, so a duplicate entry stays in the list.
    ''' </summary>
    Private myFireDoorLockGroupDoorLockList As New System.Collections.ArrayList
    ''' <summary>
    ''' Each list is created by its field initializer when a form instance is constructed, so two
    ''' open forms never share a list. Every list starts with Count 0, and a For Each over an empty
    ''' list runs no iterations.
    ''' </summary>
    Private myFireDoorLockList As New System.Collections.ArrayList
    ''' <summary>
    ''' These two lists are separate instances, so adding an object to one does not add it to the
    ''' other. The same object reference can sit in both, though, and a change to that object's
    ''' fields then shows through both lists.
    ''' </summary>
    Private myInputRelationOutputGroupOutputList As New System.Collections.ArrayList
    Private myInputRelationOutputList As New System.Collections.ArrayList
    ''' <summary>
    ''' If any of these lists is a grid's DataSource, Add and Remove do not notify the grid, because
    ''' ArrayList does not implement IBindingList. The grid keeps showing the old rows until its
    ''' data source is refreshed.
    ''' </summary>
    Private myGAPBReaderList As New System.Collections.ArrayList
    Private myGAPBPermitReaderList As New System.Collections.ArrayList
    Private myGAPBDenyReaderList As New System.Collections.ArrayList
    ''' <summary>
    ''' alGADAReaderList and alGADAArmReaderList use an al prefix instead of my, but they are the
    ''' same ArrayList type with the same behaviour.
    ''' </summary>
    Private alGADAReaderList As New System.Collections.ArrayList
    Private alGADAArmReaderList As New System.Collections.ArrayList
    ''' <summary>
    ''' These three output lists are separate instances, and nothing in their declarations links
    ''' their contents.
    ''' </summary>
    Private myOutputListOfOutputSetUp As New System.Collections.ArrayList
    Private myLocalOutputListOfOutputSetUp As New System.Collections.ArrayList
    Private myGlobalOutputListOfOutputSetUp As New System.Collections.ArrayList
    Private myReaderListOfOutputGroupList As New System.Collections.ArrayList
    ''' <summary>
    ''' Sort on any of these lists uses each element's IComparable and throws
    ''' InvalidOperationException if an element does not implement it. BinarySearch is only correct
    ''' on a list sorted with the same comparer.
    ''' </summary>
    Private myOutputSetUpListOfOutputGroup As New System.Collections.ArrayList
    ''' <summary>
    ''' Assigning a new ArrayList to this field, instead of calling Clear, leaves any grid or other
    ''' holder still pointing at the old list.
    ''' </summary>
    Private myOutputGroupList As New System.Collections.ArrayList

    ''' <summary>
    ''' These String fields have no initializer, so each is Nothing until assigned. Concatenation
    ''' with &amp; treats Nothing as no text, but an instance call such as .Length or .Replace on it
    ''' throws NullReferenceException.
    ''' </summary>
    Private msg0001 As String
    Private msg0002 As String
    Private msg0101 As String
    Private msg0102 As String
    Private msg0103 As String
    Private msgUserPermissionDeny As String

    ''' <summary>
    ''' The gaps in the numbering carry no meaning the code depends on. Each field is independent,
    ''' and none can be reached by a computed name without reflection.
    ''' </summary>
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

    Private msg1801 As String

    Private msg0401 As String
    Private msg0411 As String

    Private msg0003 As String
    Private msg0004 As String
    Private msg0006 As String
    Private msg0081 As String
    ''' <summary>
    ''' The cit, itm and msg fields are all plain Strings; their prefixes separate them by name
    ''' only.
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
    Private itm0001 As String
    Private itm0002 As String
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
    Private itm0070 As String
    Private itm1001 As String
    Private itm1002 As String
    Private itm1003 As String
    Private itm1004 As String
    Private itm1005 As String
    Private itm1101 As String
    Private itm1102 As String
    Private itm1103 As String
    Private itm1201 As String
    Private itm1202 As String
    ''' <summary>
    ''' itm1150 to itm1162 are declared after itm1202. Declaration order has no effect on how these
    ''' fields are read or assigned.
    ''' </summary>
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
    Private itm2101 As String
    Private itm2102 As String
    Private itm2151 As String
    Private itm2152 As String
    ''' <summary>
    ''' Despite sharing the grd prefix with the GridControl fields above, grdOutput through
    ''' grdOutputSetUp are Strings. Using one where a grid is expected is rejected under Option
    ''' Strict On, and without it the conversion fails at run time.
    ''' </summary>
    Private grdOutput As String
    Private grdDoorLock As String
    Private grdDoor As String
    Private grdReader As String
    Private grdArea As String
    Private grdFloor As String
    Private grdOutputSetUp As String
    ''' <summary>
    ''' The grdCol strings are separate from the GridColumn fields. Setting one changes no column
    ''' caption by itself, because a column draws only its own Caption property.
    ''' </summary>
    Private grdColOutput As String
    Private grdColDoorLock As String
    Private grdColDoor As String
    Private grdColReader As String
    Private grdColArea As String
    Private grdColFloor As String
    ''' <summary>
    ''' The grdColOP strings line up by name with the riIROutput and riOSGOutput editors: mode, ON
    ''' time, OFF time and operation count. No declaration links a String to an editor, though.
    ''' </summary>
    Private grdColOPMode As String
    Private grdColOPONTime As String
    Private grdColOPOFFTime As String
    Private grdColOPCount As String
    ''' <summary>
    ''' Like every field in this block it is per-instance state, so a second open form keeps its own
    ''' copy.
    ''' </summary>
    Private grdColPermitDeny As String

End Class

' Declares the controls and state of a DevExpress form built from two parallel sets of controls,
' one prefixed MapDef and one prefixed MapMo. Each set has floor and area combo boxes, a picture
' edit and four grids with their views, and the form also holds two Windows Forms timers. Besides
' the designer controls there are mouse and offset fields, fixed icon placement constants, eight
' ArrayLists split evenly between the two sets, size fields, status counters, two-dimensional
' string status tables, monitoring flags and caption and message strings. Only the eight
' ArrayLists and blnFirstEventStatus get values in their declarations, so every other variable
' starts at its type's default, and the String and String(,) fields must be assigned before any
' member is called on them.
Imports CyteTecon.Sys_ComDevice
Imports CyteTecon.CyteTeconFunc
Imports CyteTecon.ComCommon
Imports CyteTecon.frmSmartPartRule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports CyteTecon.DeviceEvent
Imports CyteTecon.FireWarning
Imports DevExpress.XtraEditors.Repository
Imports System.Runtime.InteropServices
Imports CyteTecon.DtbCommon
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports CyteTecon.SysMap
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a handler can attach to it with a Handles
    ''' clause, and assigning a new instance to the field moves those handlers to the new object.
    ''' Friend makes the fields reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbMapViewTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' LayoutControl positions the editors and grids; the LayoutControlItem and LayoutControlGroup
    ''' fields are layout cells and groups rather than controls, and each TabbedControlGroup shows
    ''' one of its LayoutControlGroup pages at a time.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btMapDefSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btMapDefOpenImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpMapDefDetail As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' ComboBoxEdit gives its choice as Text and as an Object-typed EditValue, so a floor or area
    ''' read from it needs converting before it is compared with a typed value.
    ''' </summary>
    Friend WithEvents cbeMapDefFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeMapDefArea As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblMapDefArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMapDefFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridControl shows its data through a view such as a GridView, so the focused row and cell
    ''' values are read from the view object, not from the control.
    ''' </summary>
    Friend WithEvents grdMapDefDoor As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapDefDoor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpMapDefInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabMapDefDevice As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabMapDefDoorLock As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapDefDoor As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapDefOutputDevice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapDefInputDevice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabMapDefinition As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapMonitoring As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpMapMoInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpMapMoDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpMapDefItemList As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' These editors are separate from the MapDef floor and area combos, so a choice made on one
    ''' set does not change the other unless code copies it across.
    ''' </summary>
    Friend WithEvents cbeMapMoFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeMapMoArea As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' CheckEdit exposes Checked as a Boolean and raises CheckedChanged whenever it flips, whether
    ''' the user clicks it or code sets Checked.
    ''' </summary>
    Friend WithEvents ceMapMoFix As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblMapMoArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMapMoFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpMapMoContents As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup5 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup6 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup18 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup19 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup20 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapMoDevice As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabMapMoDoor As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapMoDoorLock As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapMoOutputDevice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabMapMoInputDevice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents peMapDef As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents peMapMo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMapMoFix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread and only while that thread pumps
    ''' messages, so a Tick handler can update controls directly, but a slow handler freezes the
    ''' form and delays the next tick.
    ''' </summary>
    Friend WithEvents tmrEventStatus As System.Windows.Forms.Timer
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMapDefInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapDefInput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMapDefOutput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapDefOutput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMapDefDoorLock As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapDefDoorLock As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdMapMoDoor As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapMoDoor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMapDefDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMapMoDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This timer runs independently of tmrEventStatus but on the same UI thread, so the two Tick
    ''' handlers do not run in parallel unless a handler pumps messages.
    ''' </summary>
    Friend WithEvents tmrCommAndDeviceStatus As System.Windows.Forms.Timer
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbeMapDefIconSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblMapDefIconSize As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdMapMoInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapMoInput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn80 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn81 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn82 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn83 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn84 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn85 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn86 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn87 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn88 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMapMoOutput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapMoOutput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMapMoDoorLock As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMapMoDoorLock As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn

#Region "Private members"

#Region "'Common private member declaration'"

    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0), and assigning it copies the X and Y values
    ''' rather than sharing one object.
    ''' </summary>
    Dim oControlOffsetPoint As Point
    ''' <summary>
    ''' In Visual Basic .NET a list such as moux, mouy As Integer gives both names the Integer type,
    ''' so neither is an Object; both start at 0, and moud starts False.
    ''' </summary>
    Dim moux, mouy As Integer
    Dim moud As Boolean

#End Region

#Region "'SetMapIcon parameters'"
    ''' <summary>
    ''' A constant with no As clause takes the type of its literal, so ITEM_START_X and ITEM_START_Y
    ''' are Integer like the explicitly typed width and height, and all four are fixed when the
    ''' program is built.
    ''' </summary>
    Const ITEM_START_X = 10
    Const ITEM_START_Y = 10
    ''' <summary>
    ''' The 25 by 25 item size is a constant, separate from the mIconSize field, so changing
    ''' mIconSize at run time leaves these values unchanged.
    ''' </summary>
    Const ITEM_WIDTH As Integer = 25
    Const ITEM_HEIGHT As Integer = 25
#End Region

#Region "'Private members to contain map design settings data (tbMapTable, tbMapItemTable)'"
    ''' <summary>
    ''' ArrayList stores its items as Object, so each item read back has to be cast to its real
    ''' type, and a wrong cast fails only at run time. The Def lists serve the definition tab and
    ''' the Mo lists the monitoring tab.
    ''' </summary>
    Private arMapDefDoorList As New ArrayList
    Private arMapDefDoorLockList As New ArrayList
    Private arMapDefOutputList As New ArrayList
    Private arMapDefInputList As New ArrayList
    ''' <summary>
    ''' The four Mo lists mirror the four Def lists one for one, and As New creates each one empty
    ''' when the form is constructed, so Count is 0 and Add works without first checking for
    ''' Nothing.
    ''' </summary>
    Private arMapMoDoorList As New ArrayList
    Private arMapMoDoorLockList As New ArrayList
    Private arMapMoOutputList As New ArrayList
    Private arMapMoInputList As New ArrayList

#End Region

#Region "'Commonly used members'"
    ''' <summary>
    ''' Int32 is the same type as Integer; all three start at 0, so integer division (\) by one of
    ''' them before it is set raises DivideByZeroException, while / returns infinity.
    ''' </summary>
    Private mMapWidth As Int32
    Private mMapHeight As Int32
    Private mIconSize As Int32
    Private MapDoorIconCol As MapDoorArrayCollection
    ''' <summary>
    ''' The value is held as a String, not a Date, so comparing two of these compares text, which
    ''' follows time order only when both use the same fixed-width, most-significant-part-first
    ''' format.
    ''' </summary>
    Private datEventQueryDate As String
    'Communication status
    Private CommDeviceStatusCount As Integer
    ''' <summary>
    ''' These counts are Integer fields starting at 0, and nothing in their declarations ties them
    ''' to the sizes of the String(,) tables, so a count and its table can disagree if only one of
    ''' them is updated.
    ''' </summary>
    Private CommStatusListCount As Integer
    Private DoorStatusListCount As Integer
    Private DoorLockStatusListCount As Integer
    Private InputDeviceStatusListCount As Integer
    Private OutputDeviceStatusListCount As Integer
    ''' <summary>
    ''' String(,) is a two-dimensional array that stays Nothing until it is sized with ReDim or
    ''' assigned; bounds are inclusive, so ReDim a(2, 3) gives 3 rows and 4 columns, and
    ''' GetUpperBound(0) returns 2.
    ''' </summary>
    Private arConnectionStatus As String(,)
    Private arCommunicationStatus As String(,)
    Private arCommActivated As String(,)

    ' Status array for map door, doorlock, input, output devices
    Private arLogMainInput4Status As String(,)
    ''' <summary>
    ''' ReDim Preserve on a two-dimensional array can change only the last dimension, so growing the
    ''' row count of one of these tables while keeping its contents needs a new array and a copy.
    ''' </summary>
    Private arLogMainInput2Status As String(,)
    Private arLogMainOutputStatus As String(,)
    Private arLogMainArmStatus As String(,)

    ''' <summary>
    ''' The ExpAE and ExpRE tables come in pairs suffixed 1 and 2, and each is its own array
    ''' reference, so each member of a pair has to be sized and filled separately.
    ''' </summary>
    Private arLogExpAEInput4Status1 As String(,)
    Private arLogExpAEInput4Status2 As String(,)
    Private arLogExpAEInput2Status1 As String(,)
    Private arLogExpAEInput2Status2 As String(,)
    Private arLogExpREOutputStatus1 As String(,)
    Private arLogExpREOutputStatus2 As String(,)
    Private arLogExpREInput2Status1 As String(,)
    Private arLogExpREInput2Status2 As String(,)

    ''' <summary>
    ''' The first event poll reads by date from the start stamp; PauseEventMonitoring starts False.
    ''' </summary>
    Private blnFirstEventStatus As Boolean = True

    Private PauseEventMonitoring As Boolean
    ''' <summary>
    ''' LastIndex starts at 0, which is also the first valid index of a zero-based collection, so
    ''' the default value alone cannot tell an unset index from the first item.
    ''' </summary>
    Private LastIndex As Integer

#End Region

#End Region

#Region "'Functions related to Catching Monitoring Event & Monitoring'"
    Dim mDeviceCount As Integer
    ''' <summary>
    ''' A String field left at Nothing compares equal to "" with the = operator, but calling a
    ''' method such as Trim on it throws NullReferenceException.
    ''' </summary>
    Dim mCurrentArea As String
    Dim mCurrentFloor As String
    ''' <summary>
    ''' The field has the same name as its type, so inside this class the bare name FireWarning
    ''' means this field. That is why the type is written out with its CyteTecon namespace. Renaming
    ''' the field or dropping the qualifier changes what other uses of FireWarning in the class
    ''' resolve to.
    ''' </summary>
    Dim FireWarning As CyteTecon.FireWarning

#End Region

#Region "'Multilingual related variable declaration'"
    Private mMapViewTitle As String
    Private mCrtArea As String
    Private mCrtFloor As String
    ''' <summary>
    ''' This is the only value in the region that is fixed when the program is built; every other
    ''' String field here is a variable that starts as Nothing.
    ''' </summary>
    Private Const MapLocationAll As String = "ALL"
    Private msg0001 As String
    Private msg0002 As String
    Private msg0004 As String
    Private msg0005 As String
    Private msg0006 As String
    Private msgUserPermissionDeny As String
    Private msg0201 As String
    Private msg0202 As String
    Private msg0901 As String
    Private msg0902 As String
    Private msg0903 As String
    Private msg0904 As String
    Private msg0905 As String
    Private msg0601 As String
    Private msg0602 As String
    Private msg1501 As String
    Private msg1502 As String
    Private msg1503 As String
    Private msg1504 As String
    Private msg1505 As String
    Private msg1506 As String


    ''' <summary>
    ''' The grid column captions from the language file, by position.
    ''' </summary>
    Private grdColDoorStatus(5) As String
    ''' <summary>
    ''' The number in the declaration is the upper bound, so grdColDoorLockStatus(4) holds five
    ''' strings at indexes 0 to 4, one fewer than grdColDoorStatus(5), and reading index 5 here
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private grdColDoorLockStatus(4) As String
    Private grdColInputStatus(4) As String
    Private grdColOutputStatus(4) As String

    ''' <summary>
    ''' Concatenating one of these with &amp; while it is still Nothing yields just the other
    ''' operand, so Nothing &amp; "x" gives "x" rather than an error.
    ''' </summary>
    Private itm0150 As String
    Private itm0151 As String
    Private itm0152 As String
    Private itm0153 As String
    Private itm0160 As String
    Private itm0161 As String
    Private itm0200 As String
    Private itm0201 As String
    Private itm0250 As String
    Private itm0251 As String
    Private itm0252 As String
    Private itm0253 As String
    Private itm0260 As String
    Private itm0261 As String
    Private itm0270 As String
    Private itm0271 As String

    Private itm3001 As String
    Private itm3002 As String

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

    'User controls
    Private itmuc00 As String
    Private itmuc01 As String
    Private itmuc02 As String
    Private itmuc03 As String
    Private itmuc10 As String
    Private itmuc11 As String
    Private itmuc20 As String

    Private itmucom0 As String
    Private itmucom1 As String
    Private itmucom2 As String

    Private itmucim0 As String
    Private itmucim1 As String
    Private itmucim2 As String

    Private itmEnable As String
    Private itmDisable As String

    ''' <summary>
    ''' itmAll is a variable that is separate from the constant MapLocationAll, so assigning a value
    ''' to itmAll does not change what MapLocationAll holds.
    ''' </summary>
    Private itmAll As String

    Private itmSec As String

#End Region

End Class

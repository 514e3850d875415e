' Declares the state of a DevExpress fingerprint-management form: layout and editor controls,
' arrays and scalars for BioStation device identity and connections, template byte buffers,
' BioStation SDK system-info and configuration records, size limits, public employee fields and
' message-text strings. The only behaviour here is the Dispose override, which releases the
' designer's component container before handing off to the base form.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports System.Runtime.InteropServices 'Marshal 사용하기위해...
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses; reassigning
    ''' one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbFGREnrollmentTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tgIndividual As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpPersonInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpFingerprintMngt As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cbeFingerprintDevice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFingerprintDevice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbEmployeeID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrEmployeeID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbCardNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEnrCardNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teFingerprint1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrFingerprint1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceEnrFingerprint1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teFingerprint2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbEnrFingerprint2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceEnrFingerprint2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btEnrollByBS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btGetEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btSetEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btDeleteEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbEnrollNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEnrNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tbEnrollPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEnrPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tgBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeFingerprintDeviceBatch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFingerprintDeviceBatch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btSetAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btDeleteAllEnrollData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpBatch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btEnrollByUSB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

    'Const CONSTANTS
    Public Const MAX_DEVICE As Integer = 128

    ''' <summary>
    ''' These arrays are declared without bounds, so each stays Nothing until it is sized with ReDim
    ''' or assigned; indexing one before that throws NullReferenceException.
    ''' </summary>
    Private m_BSDeviceID() As UInteger
    Private m_BSDeviceType() As Integer
    Private m_BSDeviceAddr() As UInteger
    ''' <summary>
    ''' Connection handles are Integer while device IDs and addresses are UInteger, so values copied
    ''' between the two groups need a conversion that fits each type.
    ''' </summary>
    Private m_BSConnectedDeviceHandle() As Integer
    Private m_BSConnectedDeviceID() As UInteger
    Private m_BSConnectedDeviceType() As Integer
    Private m_BSConnectedDeviceAddr() As UInteger
    ''' <summary>
    ''' These scalars hold a single device's handle, ID, address and type, kept separate from the
    ''' per-device arrays above.
    ''' </summary>
    Private m_Handle As Integer
    Private m_DeviceID As UInteger
    Private m_DeviceAddr As UInteger
    Private m_DeviceType As Integer
    ''' <summary>
    ''' The template and face buffers also start as Nothing and must be allocated before any byte is
    ''' written to them.
    ''' </summary>
    Private m_TemplateData() As Byte
    Private m_TemplateCheckSum1 As Integer
    Private m_TemplateCheckSum2 As Integer
    Private m_FaceTemplate() As Byte
    Private m_FaceTemplate_FST() As Byte

    ''' <summary>
    ''' There is one system-info and configuration field pair per SDK record type, so each device
    ''' variant keeps its settings in its own field.
    ''' </summary>
    Private m_SysInfoBEPlus As BioStationSDK.BESysInfoData
    Private m_ConfigBEPlus As BioStationSDK.BEConfigData
    Private m_SysInfoBLN As BioStationSDK.BESysInfoDataBLN
    Private m_ConfigBLN As BioStationSDK.BEConfigDataBLN
    Private m_SysInfoBST As BioStationSDK.BSSysInfoConfig
    Private m_ConfigBST As BioStationSDK.BSIPConfig
    ''' <summary>
    ''' A class-level Dim is Private, and the field is typed as this same form class.
    ''' </summary>
    Dim m_MainForm As FingerprintManagementBioStation

    ''' <summary>
    ''' Worked sizes: 10 templates of 384 bytes make 3840 bytes, 5 face templates of 2284 bytes make
    ''' 11420 bytes, and 25 templates of 2000 bytes make 50000 bytes; 102400 equals 100 times 1024.
    ''' </summary>
    Public Const TEMPLATE_SIZE As Integer = 384
    Public Const FACETEMPLATE_SIZE As Integer = 2284
    Public Const BS_MAX_TEMPLATE_PER_USER As Integer = 10
    Public Const BS_MAX_FACE_PER_USER As Integer = 5
    Public Const BS_MAX_IMAGE_SIZE As Integer = 102400
    Public Const BS_FST_MAX_FACE_TEMPLATE As Integer = 25
    Public Const BS_FST_FACETEMPLATE_SIZE As Integer = 2000

    ''' <summary>
    ''' A single As String clause applies to every name in the list, so all six are Public String
    ''' fields that start as Nothing until assigned.
    ''' </summary>
    Public mEmpID, mEmpName, mEmpIDRF, mEmpIDX, mEmpEnrNumber, mEmpPassword As String

    ''' <summary>
    ''' As a Public field, this SQL text can be assigned from outside the form before it is used.
    ''' </summary>
    Public mBatchCardHolderSQL As String

    ''' <summary>
    ''' Each line's trailing As String types every name on that line, so all of these message and
    ''' item-text fields start as Nothing until assigned.
    ''' </summary>
    Private msg1611, msg1612, msg9000, msg9001, msg9002, msg9003, msg9004, msg9005, msg9006, msg9007 As String
    Private msg9008, msg9101, msg9102, msg9103, msg9104, msg9105, msg9501, msg9502, msg9503, msg9504 As String
    Private msg9600, msg9601, msg9602, msg9603, msg9604, msg9610, msg9111, msg9112, msg1621, msg1623 As String
    Private msg1701, msg1702, msg1703, msg1704, msg1705, msg0901, msg0902, msg0903, msg0904, msg0905 As String
    Private msg0906, msg0907, msg8011, msg8012, itmAll, itm2001, itm2002, itm2003, itm2011, itm2012 As String
    Private msg9201, msg9202, msg9203, msg9204, msg9205, msg9206, itm9201, itm9202, itm9203 As String

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Checking for Nothing avoids a NullReferenceException when no component container was
        ' created, and the disposing flag keeps managed components from being disposed during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose call runs whether or not disposing is True, so the form's own resources
        ' are released on both the Dispose and finalizer paths.
        MyBase.Dispose(disposing)
    End Sub
End Class

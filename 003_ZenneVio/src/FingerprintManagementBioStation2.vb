' Declares the half of the BioStation 2 fingerprint-management form that holds its controls and
' fields, with the other partial part supplying the behaviour. The DevExpress layout controls,
' text boxes, check boxes and buttons are declared WithEvents, so event handlers in the other part
' can bind to them with Handles clauses. The remaining fields keep per-form state: SDK callback
' delegates, arrays and scalars for found and connected devices, template buffers, device
' configuration records, employee values and message strings. Dispose releases the designer
' component container before handing off to the base form.
#Region " Imports "

Imports System
Imports System.Runtime.InteropServices


#End Region '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FingerprintManagementBioStation2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose (disposing True), because during
        ' finalization the contained objects may already be finalized. The Nothing check covers a
        ' form that was built without any container-owned component.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, including when components is Nothing, so the XtraForm base always
        ' frees its window handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Handles clause attach to the control, and assigning a new instance to the
    ''' field moves those handlers to the new control automatically.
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

#Region " Members "

    ''' <summary>
    ''' String field that is Nothing until assigned.
    ''' </summary>
    Private title As String

    ''' <summary>
    ''' Holds one BS2SimpleDeviceInfo value; as a structure field it starts zero-filled, not
    ''' Nothing.
    ''' </summary>
    Private deviceInfo As BS2SimpleDeviceInfo   ' device infomation
    ''' <summary>
    ''' Holding each SDK callback delegate in a field keeps it reachable for the form's lifetime; a
    ''' delegate handed to unmanaged code only as a local could be garbage-collected while native
    ''' code still calls it.
    ''' </summary>
    Private cbOnDeviceFound As BioStation2SDK.OnDeviceFound                 ' function for notification of finding device 
    Private cbOnDeviceAccepted As BioStation2SDK.OnDeviceAccepted           ' function for notification of finding device (server mode)
    Private cbOnDeviceConnected As BioStation2SDK.OnDeviceConnected         ' function for notification of connecting device
    Private cbOnDeviceDisconnected As BioStation2SDK.OnDeviceDisconnected   ' function for notification of disconnecting device
    ''' <summary>
    ''' Card, finger and face readiness share the OnReadyToScan delegate type, so each scan kind
    ''' needs its own field to keep a separate handler alive.
    ''' </summary>
    Private cbCardOnReadyToScan As BioStation2SDK.OnReadyToScan             ' function for notification of card scan
    Private cbFingerOnReadyToScan As BioStation2SDK.OnReadyToScan           ' function for notification of finger scan
    Private cbFaceOnReadyToScan As BioStation2SDK.OnReadyToScan             ' function for notification of face scan

    ''' <summary>
    ''' Public constant, so other code can read it as FingerprintManagementBioStation2.MAX_DEVICE.
    ''' </summary>
    Public Const MAX_DEVICE As Integer = 128

    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until it is sized or assigned;
    ''' indexing one earlier throws NullReferenceException.
    ''' </summary>
    Private m_BSDeviceID() As UInt32                                        ' Array of board device ID
    Private m_BSDeviceType() As Int32                                       ' Array of board device type
    Private m_BSDeviceAddr() As UInt32                                      ' Array of board device address
    Private m_BSConnectedDeviceHandle() As Int32                            ' Array of handle of connected devices
    Private m_BSConnectedDeviceID() As UInt32                               ' Array of device ID of connected devices
    Private m_BSConnectedDeviceType() As Int32                              ' Array of device type of connected devices
    Private m_BSConnectedDeviceAddr() As UInt32                             ' Array of device address of connected devices

    ''' <summary>
    ''' Scalar counterparts of the arrays above, for a single handle, ID, address and type; all
    ''' start at zero.
    ''' </summary>
    Private m_Handle As Int32
    Private m_DeviceID As UInt32
    Private m_DeviceAddr As UInt32
    Private m_DeviceType As Int32

    ''' <summary>
    ''' Byte buffer that stays Nothing until assigned, so its length cannot be read before then.
    ''' </summary>
    Private m_TemplateData As Byte()

    Private m_TemplateCheckSum1 As Int32
    Private m_TemplateCheckSum2 As Int32

    Private m_FaceTemplate As Byte()
    Private m_FaceTemplate_FST As Byte()

    ''' <summary>
    ''' Device records come from the BioStationSDK namespace, unlike the BioStation2SDK callback
    ''' types above; each pair couples a system-info record with a configuration record of the same
    ''' family (BEPlus, BLN, BST).
    ''' </summary>
    Private m_SysInfoBEPlus As BioStationSDK.BESysInfoData
    Private m_ConfigBEPlus As BioStationSDK.BEConfigData

    Private m_SysInfoBLN As BioStationSDK.BESysInfoDataBLN
    Private m_ConfigBLN As BioStationSDK.BEConfigDataBLN
    Private m_SysInfoBST As BioStationSDK.BSSysInfoConfig
    Private m_ConfigBST As BioStationSDK.BSIPConfig

    ''' <summary>
    ''' Typed as this same form class.
    ''' </summary>
    Private m_MainForm As FingerprintManagementBioStation2

    ''' <summary>
    ''' For fingerprints, the per-user limit times the template size is 10 × 384 = 3840 bytes; for
    ''' faces it is 5 × 2284 = 11420 bytes.
    ''' </summary>
    Public Const TEMPLATE_SIZE As Int32 = 384
    Public Const FACETEMPLATE_SIZE As Int32 = 2284
    Public Const BS_MAX_TEMPLATE_PER_USER As Int32 = 10
    Public Const BS_MAX_FACE_PER_USER As Int32 = 5

    ''' <summary>
    ''' 102400 bytes is exactly 100 × 1024, that is 100 KiB.
    ''' </summary>
    Public Const BS_MAX_IMAGE_SIZE As Int32 = 102400

    ''' <summary>
    ''' These two constants give 25 × 2000 = 50000 bytes.
    ''' </summary>
    Public Const BS_FST_MAX_FACE_TEMPLATE As Int32 = 25
    Public Const BS_FST_FACETEMPLATE_SIZE As Int32 = 2000

    ''' <summary>
    ''' Public employee fields that other code can set or read directly; as strings they are Nothing
    ''' until assigned, so callers must not assume an empty string.
    ''' </summary>
    Public mEmpID As String ' 1
    Public mEmpName As String ' 2
    Public mEmpIDRF As String ' 3
    Public mEmpIDX As String ' 4
    ''' <summary>
    ''' Unlike the four fields above, these carry no trailing number comment.
    ''' </summary>
    Public mEmpEnrNumber As String
    Public mEmpPassword As String


    ''' <summary>
    ''' Public string that is Nothing until assigned.
    ''' </summary>
    Public mBatchCardHolderSQL As String


#End Region '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
#Region " MultiLanguages "
    ''' <summary>
    ''' Message text fields grouped under MultiLanguages; each starts as Nothing, so showing one
    ''' before it is filled shows no text.
    ''' </summary>
    Private msg1611 As String
    Private msg1612 As String
    Private msg9000 As String
    Private msg9001 As String
    Private msg9002 As String
    Private msg9003 As String
    Private msg9004 As String
    Private msg9005 As String
    Private msg9006 As String
    Private msg9007 As String
    Private msg9008 As String
    Private msg9101 As String
    Private msg9102 As String
    Private msg9103 As String
    Private msg9104 As String
    Private msg9105 As String
    Private msg9501 As String
    Private msg9502 As String
    Private msg9503 As String
    Private msg9504 As String
    Private msg9600 As String
    Private msg9601 As String
    Private msg9602 As String
    Private msg9603 As String
    Private msg9604 As String
    Private msg9610 As String
    Private msg9111 As String
    Private msg9112 As String
    Private msg1621 As String
    Private msg1623 As String
    Private msg1701 As String
    Private msg1702 As String
    Private msg1703 As String
    Private msg1704 As String
    Private msg1705 As String

    ''' <summary>
    ''' Another msg group with the same Nothing-until-assigned rule.
    ''' </summary>
    Private msg0901 As String
    Private msg0902 As String
    Private msg0903 As String
    Private msg0904 As String
    Private msg0905 As String
    Private msg0906 As String
    Private msg0907 As String

    ''' <summary>
    ''' Two more message fields; like the rest they start as Nothing.
    ''' </summary>
    Private msg8011 As String
    Private msg8012 As String

    ''' <summary>
    ''' itm-prefixed field, separate from the msg fields.
    ''' </summary>
    Private itmAll As String

    ''' <summary>
    ''' Two triples of itm fields, numbered from 2001 and 2011.
    ''' </summary>
    Private itm2001 As String
    Private itm2002 As String
    Private itm2003 As String
    Private itm2011 As String
    Private itm2012 As String
    Private itm2013 As String

    ''' <summary>
    ''' Six message fields numbered from 9201, sharing that range with the three itm fields below.
    ''' </summary>
    Private msg9201 As String
    Private msg9202 As String
    Private msg9203 As String
    Private msg9204 As String
    Private msg9205 As String
    Private msg9206 As String

    ''' <summary>
    ''' Three itm fields sharing the 9201–9203 numbers with the msg fields above.
    ''' </summary>
    Private itm9201 As String
    Private itm9202 As String
    Private itm9203 As String

#End Region

End Class

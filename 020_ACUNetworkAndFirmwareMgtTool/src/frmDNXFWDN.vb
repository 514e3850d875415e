' Declares the designer-built half of a DevExpress XtraForm, plus the constants and fields the
' form keeps for serial, UDP and socket communication and for firmware buffers. The constructor
' calls InitializeComponent, which creates the layout items and editors declared WithEvents below.
' Dispose releases the designer's component container before the base form is disposed. Apart from
' the arrays and data objects created with New, every field starts at its type's default value
' (Nothing, False or 0) until other code assigns it.
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Net
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.Serialization.Formatters.Binary
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first: until it does, every WithEvents control field below is
    ''' Nothing, and touching one throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False (finalizer path), managed components are left alone and only the
    ''' base form is disposed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures MyBase.Dispose runs even if disposing the container throws, so the
        ' form's own handle is still released.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The container that tracks designer components. It can be Nothing when the designer added
    ''' none, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these layout items; assigning a new object to a
    ''' field moves its handlers to that object.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcIPSetup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcMACSetup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcNewSetNetMacOem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcNewSetNetworkInfo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lclbNewProtocol As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Despite its prefix, this is a TextEdit editor, not a label, so its text is read and set
    ''' through the editor's EditValue/Text.
    ''' </summary>
    Friend WithEvents lblCommStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcbtnConnect As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcbtnDisconnect As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDestOffset As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtFWIPAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFileName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbFWDeviceType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
#End Region

    ''' <summary>
    ''' Starts as Nothing, so string comparisons on it before assignment see an unset value, not an
    ''' empty string.
    ''' </summary>
    Private strSWType As String

    ''' <summary>
    ''' Byte values 2 and 3, the ASCII start-of-text and end-of-text control codes, usable as frame
    ''' delimiters in a byte buffer.
    ''' </summary>
    Private Const STX As Byte = 2
    Private Const ETX As Byte = 3

    ''' <summary>
    ''' Image-type codes held as single bytes; DATA at 240 still fits, since Byte ranges 0 to 255.
    ''' </summary>
    Private Const BOOTSTRAP As Byte = 32
    Private Const BOOTLOADER As Byte = 33
    Private Const APPLICATION As Byte = 34
    Private Const DATA As Byte = 240

    ''' <summary>
    ''' Four-character string forms of the four image types, kept fixed-width so they can be
    ''' concatenated directly into a text field.
    ''' </summary>
    Private Const O_BOOTSTRAP As String = "0000"
    Private Const O_BOOTLOADER As String = "0001"
    Private Const O_APPLICATION As String = "0002"
    Private Const O_DATA As String = "0003"

    ''' <summary>
    ''' Two-character codes for write targets; WT_NONE is "00", so every code keeps the same width
    ''' of two characters.
    ''' </summary>
    Private Const WT_NONE As String = "00"
    Private Const WT_CODEFLASH As String = "01"
    Private Const WT_DATAFLASH As String = "02"
    Private Const WT_SERIALFLASH As String = "03"
    Private Const WT_EEPROM As String = "04"

    ''' <summary>
    ''' All three code-image constants share one eight-character value; only DO_DATA differs, so
    ''' changing one of the first three does not change the others.
    ''' </summary>
    Private Const DO_BOOTSTRAP As String = "003C0000"
    Private Const DO_BOOTLOADER As String = "003C0000"
    Private Const DO_APPLICATION As String = "003C0000"
    Private Const DO_DATA As String = "00640000"

    Private Const PE_BUFFERMODE As String = "00"
    Private Const PE_WRITEMODE As String = "01"

    ''' <summary>
    ''' Response status bytes. RSPS_FAIL is 0, which is also a Byte's default, so an unset status
    ''' byte reads as a failure.
    ''' </summary>
    Private Const RSPS_OK As Byte = 100
    Private Const RSPS_NEXT As Byte = 101
    Private Const RSPS_RETRY As Byte = 102
    Private Const RSPS_FIRST As Byte = 103
    Private Const RSPS_FAIL As Byte = 0

    ''' <summary>
    ''' Fixed port number 1973 used together with the command strings that follow.
    ''' </summary>
    Private Const server_port As Integer = 1973
    Private Const getDeviceInfo As String = "Get_istControl"
    Private Const setDeviceInfo As String = "Set_istControl"
    Private Const setMACAddress As String = "Mac_istControl"

    ''' <summary>
    ''' Integer protocol tags; SNI0 and SNI1 differ by exactly 1.
    ''' </summary>
    Private Const UDP_PROT_GNI0 As Integer = 1196312880
    Private Const UDP_PROT_SNI0 As Integer = 1397639472
    Private Const UDP_PROT_SNI1 As Integer = 1397639473

    ''' <summary>
    ''' Both stay Nothing until assigned, so any send or receive through them needs a client and an
    ''' endpoint created first.
    ''' </summary>
    Private myUDPClient As System.Net.Sockets.UdpClient
    Private receivePoint As System.Net.IPEndPoint
    Private bGetSet As Boolean

    Private strDestIPAddress As String
    Private strDestMACAddress As String
    Private strIPAddress As String
    Private strGateWay As String
    Private strSubnet As String
    Private strMACAddress As String
    Private strServerIP As String
    Private strPort1 As String
    Private strPort2 As String
    Private strPort3 As String
    Private strPort4 As String
    Private strDeviceType As String
    Private strDevicePassword As String
    Private strHardwareVersion As String
    Private strSoftwareVersion As String
    Private strOEMCode As String
    Private strNewProtocol As String

    ''' <summary>
    ''' VB array bounds are upper indexes, so each of these six arrays has five slots, indexes 0 to
    ''' 4, all initially Nothing.
    ''' </summary>
    Private strExtBoardType(4) As String
    Private strExtBoardIndex(4) As String
    Private strExtBoardAddr(4) As String
    Private strExtBoardBaudRate(4) As String
    Private strExtBoardHWVer(4) As String
    Private strExtBoardFWVer(4) As String

    ''' <summary>
    ''' Declared without New, unlike myDS and its tables further down, so these data objects are
    ''' Nothing until assigned.
    ''' </summary>
    Private msController As System.Data.DataSet
    Private mtController As System.Data.DataTable
    Private mtExtensionBoard As System.Data.DataTable

    Private mCompMACAddress As String
    Private mOEMCode As String

    ''' <summary>
    ''' Thirty-two Long slots, indexes 0 to 31, all starting at 0.
    ''' </summary>
    Private OnBits(31) As Long

    Private m_DestMac As String
    Private m_DestIP As String
    Private m_DeviceType As String
    Private m_ModifiedMacAddress As String
    Private m_ModifiedIPAddress As String
    Private m_ModifiedSubnetmask As String
    Private m_ModifiedGateway As String
    Private m_ModifiedPort As String
    Private m_ModifiedWebPort As String
    Private m_ModifiedPassword As String
    Private m_ModifiedOEMCode As String
    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Private m_bChangeMACAddr As Boolean

    ''' <summary>
    ''' Declared without a size, so bFirmware is Nothing until assigned. iFirmwareLength is a
    ''' separate count starting at 0 and is not tied to the array's Length.
    ''' </summary>
    Private bFirmware() As Byte
    Private iFirmwareLength As Integer
    Private bUpdateType As Byte

    ''' <summary>
    ''' Both start as Nothing; code that stops the thread or closes the socket has to allow for them
    ''' never having been created.
    ''' </summary>
    Private startReceive As System.Threading.Thread
    Private aSocket As System.Net.Sockets.Socket

    ''' <summary>
    ''' Public fields, so other forms can read or replace these lists; both are Nothing until
    ''' assigned.
    ''' </summary>
    Public ListDataSource As System.Collections.ArrayList
    Public ListDataSourceExtBoard As System.Collections.ArrayList

    ''' <summary>
    ''' Created when the form is constructed, so these data objects are never Nothing, though they
    ''' start empty.
    ''' </summary>
    Private myDS As New System.Data.DataSet
    Private myParentTable As New System.Data.DataTable
    Private myChildTable As New System.Data.DataTable

    ''' <summary>
    ''' Explicitly starts False, the same as a Boolean's default.
    ''' </summary>
    Private busyFlag As Boolean = False

    ''' <summary>
    ''' Declares the kernel32 RtlMoveMemory routine, which copies Length bytes from the second
    ''' argument's memory to the first's.
    ''' </summary>
    Private Declare Ansi Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal o1 As Object, ByVal o2 As Object, ByVal Length As Long)

End Class

' Drives a monitoring form's right-click menus for doors, door locks and outputs, a log-pruning
' timer, and a fire-alarm release routine, and also holds a device row class and a collection of
' door icons. ReleaseFireAlarm finds this machine's first IPv4 address and walks every row of
' Comm_Device_Status, sending an RSTART control and, when both IDs are present, queuing a CTR6
' upload for each device. The three menu handlers turn the clicked item's position into a duration
' and pass the matching grid view to UploadOutputOperationCommandToDevice. The timer pauses itself
' while it deletes rows from Log_Device_Normal_View that are older than ten minutes or stamped a
' year or more ahead. DeviceList carries nine string values, and MapDoorArrayCollection creates
' and tracks PictureEdit door icons.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Drawing.Point
Imports System.Math
Imports CyteTecon

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Uses this machine's IPv4 address as the source in every device call made below, so the
    ''' address lookup must finish before the table is read.
    ''' </summary>
    Private Sub ReleaseFireAlarm()
        Dim rsDevice As OleDbDataReader

        Dim paDeviceID As String
        Dim paDeviceIP As String
        Dim paSystemWorkID As String

        ' Stays empty when the host has no IPv4 address, and that value is then passed unchanged
        ' to every call in the loop.
        Dim myHostIPAddress As String = ""

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim HostEntry As System.Net.IPHostEntry
        HostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        Dim i As Integer
        ' Takes the first InterNetwork (IPv4) entry in the host's address list, skips IPv6 entries
        ' and stops at the first match.
        For i = 0 To HostEntry.AddressList.Length - 1
            If HostEntry.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                myHostIPAddress = HostEntry.AddressList(i).ToString
                Exit For
            End If
        Next i


        Dim fsql As String

        ' Sorting by SystemWorkID and then DeviceID sends the commands grouped by system, in
        ' device order within each group.
        fsql = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"

        rsDevice = cmdExcuteReader(fsql)

        ' When cmdExcuteReader returns Nothing, no device is contacted.
        If IsNothing(rsDevice) = False Then
            Try
            Do While rsDevice.Read
                paSystemWorkID = rsDevice("SystemWorkID")
                paDeviceID = rsDevice("DeviceID")
                ' Looks up each device's IP in System_Device with a separate query per row, while
                ' the reader stays open.
                paDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", paDeviceID)
                ' RSTART goes to every row, even one with an empty ID, while the CTR6 upload is
                ' queued only when both SystemWorkID and DeviceID are non-empty.
                Call CommunicationFunctions.CommunicationModuleControl(myHostIPAddress, paDeviceIP, "RSTART", paSystemWorkID, paDeviceID)
                If paSystemWorkID <> "" And paDeviceID <> "" Then Call CommunicationFunctions.InsertUploadDataToDevice(paSystemWorkID, paDeviceID, myHostIPAddress, paDeviceIP, "CTR6", "", "", "", "", "", "", "SW")
            Loop
            Finally
                ' Closes the reader even when a communication call throws, and that exception
                ' still reaches the caller.
                rsDevice.Close()
            End Try
        End If

        rsDevice = Nothing

    End Sub

    ''' <summary>
    ''' Converts the clicked item's position to a string and dispatches on it. Positions 2 to 5 send
    ''' durations 65535, 30, 100 and 600 with device argument 1 and flag True, and position 6 sends
    ''' 0, 0 and False. For example, clicking the fourth item gives index "3", which sends duration
    ''' "30".
    ''' </summary>
    Private Sub DoorMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles DoorMenuStrip.ItemClicked
        Dim item$ = DoorMenuStrip.Items(0).Text
        Dim index$ = DoorMenuStrip.Items.IndexOf(e.ClickedItem)

        Dim paOperationTimeLength As String
        Dim paOperationDeviceID As String
        Dim paOperationCommand As String

        ' Positions 0 and 1 do nothing. A position above 6, or -1 when the clicked item is not in
        ' the strip, matches no Case and also does nothing.
        If index$ = "0" Or index$ = "1" Then
            Exit Sub
        Else
            Select Case index$
                Case "2"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "65535"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoor, paOperationDeviceID, paOperationTimeLength, True)
                Case "3"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "30"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoor, paOperationDeviceID, paOperationTimeLength, True)
                Case "4"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "100"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoor, paOperationDeviceID, paOperationTimeLength, True)
                Case "5"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "600"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoor, paOperationDeviceID, paOperationTimeLength, True)
                Case "6"
                    paOperationCommand = "OPC0"
                    ' Integer values assigned here become the strings "0" and "0" before they are
                    ' passed on.
                    paOperationDeviceID = 0
                    paOperationTimeLength = 0
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoor, paOperationDeviceID, paOperationTimeLength, False)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Uses the same position-to-duration mapping as the door menu, but applies the command through
    ''' gvMapMoDoorLock.
    ''' </summary>
    Private Sub DoorLockMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles DoorLockMenuStrip.ItemClicked
        Dim item$ = DoorLockMenuStrip.Items(0).Text
        Dim index$ = DoorLockMenuStrip.Items.IndexOf(e.ClickedItem)

        Dim paOperationTimeLength As String
        Dim paOperationDeviceID As String
        Dim paOperationCommand As String

        If index$ = "0" Or index$ = "1" Then
            Exit Sub
        Else
            Select Case index$
                Case "2"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "65535"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paOperationDeviceID, paOperationTimeLength, True)
                Case "3"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "30"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paOperationDeviceID, paOperationTimeLength, True)
                Case "4"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "100"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paOperationDeviceID, paOperationTimeLength, True)
                Case "5"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "600"
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paOperationDeviceID, paOperationTimeLength, True)
                Case "6"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 0
                    paOperationTimeLength = 0
                    Call UploadOutputOperationCommandToDevice(gvMapMoDoorLock, paOperationDeviceID, paOperationTimeLength, False)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Uses the same position-to-duration mapping as the door menu, but applies the command through
    ''' gvMapMoOutput.
    ''' </summary>
    Private Sub OutputMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles OutputMenuStrip.ItemClicked
        Dim item$ = OutputMenuStrip.Items(0).Text
        Dim index$ = OutputMenuStrip.Items.IndexOf(e.ClickedItem)

        Dim paOperationTimeLength As String
        Dim paOperationDeviceID As String
        Dim paOperationCommand As String

        If index$ = "0" Or index$ = "1" Then
            Exit Sub
        Else
            Select Case index$
                Case "2"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "65535"
                    Call UploadOutputOperationCommandToDevice(gvMapMoOutput, paOperationDeviceID, paOperationTimeLength, True)
                Case "3"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "30"
                    Call UploadOutputOperationCommandToDevice(gvMapMoOutput, paOperationDeviceID, paOperationTimeLength, True)
                Case "4"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "100"
                    Call UploadOutputOperationCommandToDevice(gvMapMoOutput, paOperationDeviceID, paOperationTimeLength, True)
                Case "5"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 1
                    paOperationTimeLength = "600"
                    Call UploadOutputOperationCommandToDevice(gvMapMoOutput, paOperationDeviceID, paOperationTimeLength, True)
                Case "6"
                    paOperationCommand = "OPC0"
                    paOperationDeviceID = 0
                    paOperationTimeLength = 0
                    Call UploadOutputOperationCommandToDevice(gvMapMoOutput, paOperationDeviceID, paOperationTimeLength, False)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Disables the timer first so that a slow delete cannot overlap the next tick, and re-enables
    ''' it at the end. Each delete has its own empty Catch, so a failure in one still lets the other
    ''' run and the timer restart.
    ''' </summary>
    Private Sub tmrViewEventMngt_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrViewEventMngt.Tick
        tmrViewEventMngt.Enabled = False

        Try
            Dim paDateTime As Date
            Dim paLogDate As String
            Dim paLogTime As String
            Dim fsqlDelete As String

            ' Builds a yyyyMMddHHmmss cutoff ten minutes in the past. At 14:05:30, for example,
            ' the time part becomes "135530" after the date digits. The string comparison orders
            ' entries correctly only if LogDate and LogTime hold fixed-width digits in the same
            ' format.
            paDateTime = Now.AddMinutes(-10)
            paLogDate = Format(paDateTime, "yyyyMMdd")
            paLogTime = Format(paDateTime, "HHmmss")
            fsqlDelete = "DELETE FROM Log_Device_Normal_View"
            fsqlDelete = fsqlDelete & " WHERE LogDate + LogTime <= N'" & paLogDate & paLogTime & "'"
            Call CyteTecon.DatabaseHelper.cmdExcuteNonQuery(fsqlDelete)
        Catch

        End Try

        Try
            Dim paDateTime As Date
            Dim paLogDate As String
            Dim paLogTime As String
            Dim fsqlDelete As String

            ' Removes rows whose concatenated stamp is one year or more ahead of now, compared by
            ' the same string rule as the first delete.
            paDateTime = Now.AddYears(1)
            paLogDate = Format(paDateTime, "yyyyMMdd")
            paLogTime = Format(paDateTime, "HHmmss")
            fsqlDelete = "DELETE FROM Log_Device_Normal_View"
            fsqlDelete = fsqlDelete & " WHERE LogDate + LogTime >= N'" & paLogDate & paLogTime & "'"
            Call CyteTecon.DatabaseHelper.cmdExcuteNonQuery(fsqlDelete)
        Catch

        End Try


        tmrViewEventMngt.Enabled = True
    End Sub



End Class

''' <summary>
''' Holds nine string values that are set together by the constructor and exposed as read/write
''' properties, with no validation or conversion.
''' </summary>
Class DeviceList
    Private _DeviceName As String
    Private _DeviceLocationArea As String
    Private _DeviceLocationFloor As String
    Private _SystemWorkID As String
    Private _DeviceID As String
    Private _ExpBoardType As String
    Private _ExpBoardIndex As String
    Private _ItemID As String
    Private _ItemType As String


    ''' <summary>
    ''' paAreaName fills DeviceLocationArea and paFloorName fills DeviceLocationFloor. Every other
    ''' parameter fills the property of the matching name.
    ''' </summary>
    Public Sub New(ByVal paDeviceName As String, ByVal paAreaName As String, ByVal paFloorName As String, ByVal paSystemWorkID As String, ByVal paDeviceID As String, _
                   ByVal paExpBoardType As String, ByVal paExpBoardIndex As String, ByVal paItemID As String, ByVal paItemType As String)
        _DeviceName = paDeviceName
        _DeviceLocationArea = paAreaName
        _DeviceLocationFloor = paFloorName
        _SystemWorkID = paSystemWorkID
        _DeviceID = paDeviceID
        _ExpBoardType = paExpBoardType
        _ExpBoardIndex = paExpBoardIndex
        _ItemID = paItemID
        _ItemType = paItemType
    End Sub

    Public Property DeviceName() As String
        Get
            Return _DeviceName
        End Get
        Set(ByVal value As String)
            _DeviceName = value
        End Set
    End Property

    Public Property DeviceLocationArea() As String
        Get
            Return _DeviceLocationArea
        End Get
        Set(ByVal value As String)
            _DeviceLocationArea = value
        End Set
    End Property

    Public Property DeviceLocationFloor() As String
        Get
            Return _DeviceLocationFloor
        End Get
        Set(ByVal value As String)
            _DeviceLocationFloor = value
        End Set
    End Property

    Public Property SystemWorkID() As String
        Get
            Return _SystemWorkID
        End Get
        Set(ByVal value As String)
            _SystemWorkID = value
        End Set
    End Property

    Public Property DeviceID() As String
        Get
            Return _DeviceID
        End Get
        Set(ByVal value As String)
            _DeviceID = value
        End Set
    End Property

    Public Property ExpBoardType() As String
        Get
            Return _ExpBoardType
        End Get
        Set(ByVal value As String)
            _ExpBoardType = value
        End Set
    End Property

    Public Property ExpBoardIndex() As String
        Get
            Return _ExpBoardIndex
        End Get
        Set(ByVal value As String)
            _ExpBoardIndex = value
        End Set
    End Property

    Public Property ItemID() As String
        Get
            Return _ItemID
        End Get
        Set(ByVal value As String)
            _ItemID = value
        End Set
    End Property

    Public Property ItemType() As String
        Get
            Return _ItemType
        End Get
        Set(ByVal value As String)
            _ItemType = value
        End Set
    End Property
End Class

''' <summary>
''' Keeps PictureEdit door icons in the CollectionBase list. Icons are added and removed only
''' through these members, and the indexer casts each entry back to PictureEdit.
''' </summary>
Class MapDoorArrayCollection
    Inherits System.Collections.CollectionBase

    Private ReadOnly HostForm As ZalmeVio

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Adds the icon to the list before setting it up, but does not place it in any container, so
    ''' the caller must add it to a parent control to show it. Every icon gets the same Name "Door"
    ''' and the same starting location, so neither can identify an icon.
    ''' </summary>
    Friend Function AddDoorIcon(ByVal paDoorName As String) As PictureEdit
        Dim paNewDoor As New PictureEdit()
        MyBase.List.Add(paNewDoor)

        paNewDoor.Name = "Door"
        paNewDoor.ToolTip = paDoorName
        paNewDoor.Size = New Size(32, 32)
        paNewDoor.Location = New Point(30, 30)
        ' Loads the image from an embedded resource found through this type's namespace, and
        ' throws if no such resource exists.
        paNewDoor.Image = New Bitmap(Me.GetType(), "DCLL.png")
        paNewDoor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        paNewDoor.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        paNewDoor.Anchor = AnchorStyles.None

        Return paNewDoor
    End Function

    ''' <summary>
    ''' Removes the icon at nIndex from the control that holds it, if any, and the entry at nIndex
    ''' here. Count &gt; 0 only guards the empty case, and an index
    ''' out of range still throws.
    ''' </summary>
    Public Sub RemoveDoorIcon(ByVal nIndex As Integer)
        If Count > 0 Then
            Dim paDoor As PictureEdit = CType(MyBase.List(nIndex), PictureEdit)
            If paDoor.Parent IsNot Nothing Then paDoor.Parent.Controls.Remove(paDoor)
            MyBase.List.RemoveAt(nIndex)
        End If
    End Sub

    ''' <summary>
    ''' Returns the entry cast to PictureEdit, and throws for an index outside 0 to Count - 1.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As PictureEdit
        Get
            Return CType(MyBase.List(Index), PictureEdit)
        End Get
    End Property
End Class

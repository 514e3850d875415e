' Fills the option lists of every settings tab on this form and puts each field back to its
' starting value. Fixed choices come from literal text and localized strings, numeric ranges come
' from loops, and area, floor, time schedule, reader, input and output names are read from the
' database through cmdExcuteReader. Reader, input and output lookups are limited to the device
' held in the shared m_DeviceID field. Each list is cleared before it is filled, so running a
' loader again replaces the entries instead of adding duplicates. LoadSecondItemList must run
' before LoadReaderTabItemList and LoadInputDeviceTabItemList, because those two only choose
' indexes in delay lists that LoadSecondItemList fills.
Imports System.Data.OleDb
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports CyteTecon.Language
Imports CyteTecon.GlobalVariables
Imports CyteTecon.FunctionHelper
Imports CyteTecon.ExtendClass
Imports CyteTecon.FormHelper
Imports DevExpress.XtraEditors.Controls
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.WiegandHelper
Imports System.Drawing.Drawing2D
Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm


#Region "★[Sub Procedure]★"

#Region "載入SecondTab各欄位的選項"

    ''' <summary>
    ''' Builds the five delay-time lists used on the reader and input tabs, each with whole seconds
    ''' from 0 to 3600 followed by itm1002, and picks their defaults. The reader and input tab
    ''' loaders later set indexes in these lists but never refill them.
    ''' </summary>
    Private Sub LoadSecondItemList()

        Me.cbeRdTimedAPBDelayTime.Properties.Items.Clear()
        Me.cbeRdTryoutResetTime.Properties.Items.Clear()
        Me.cbeRdArmDelayTime.Properties.Items.Clear()

        ' The loop adds 3601 entries, and entry i holds the number i, so a selected index can be
        ' read directly as the delay value. For example, index 45 is "45 " followed by itm1002.
        For i As Integer = 0 To 3600
            Me.cbeRdTimedAPBDelayTime.Properties.Items.Add(CType(i, String) + " " + itm1002)
            Me.cbeRdTryoutResetTime.Properties.Items.Add(CType(i, String) + " " + itm1002)
            Me.cbeRdArmDelayTime.Properties.Items.Add(CType(i, String) + " " + itm1002)
        Next

        Me.cbeRdTimedAPBDelayTime.SelectedIndex = 0
        Me.cbeRdTryoutResetTime.SelectedIndex = 0
        Me.cbeRdArmDelayTime.SelectedIndex = 0


        ' This list is filled by its own loop but holds the same 0 to 3600 entries, so its index
        ' also equals its value.
        Me.cbeInDoorOpenAlarmDelayTime.Properties.Items.Clear()
        For i As Integer = 0 To 3600
            Me.cbeInDoorOpenAlarmDelayTime.Properties.Items.Add(CType(i, String) + " " + itm1002)
        Next
        ' Index 60 selects the entry that starts with "60". LoadInputDeviceTabItemList sets the
        ' same index again when it resets the input tab.
        Me.cbeInDoorOpenAlarmDelayTime.SelectedIndex = 60

        Me.cbeInDoorForcedOpenAlarmDelayTime.Properties.Items.Clear()
        For i As Integer = 0 To 3600
            Me.cbeInDoorForcedOpenAlarmDelayTime.Properties.Items.Add(CType(i, String) + " " + itm1002)
        Next
        ' Index 2 selects the entry that starts with "2". It matches the reset done in
        ' LoadInputDeviceTabItemList.
        Me.cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex = 2

    End Sub

#End Region

#Region "載入ControlTab各欄位的選項"

    ''' <summary>
    ''' Resets the controller tab: the board type list, the text boxes for network settings, the
    ''' door control type, the local and global ID lists, the event overwrite choice and the
    ''' expansion board checklist. Nothing here reads the database.
    ''' </summary>
    Private Sub LoadControllerTabItemList()

        Dim i As Integer = 0
        Dim str As String = ""

        ' 清空
        Me.cbeCoBoardType.Properties.Items.Clear()

        ' 控制器種類
        Me.cbeCoBoardType.Properties.Items.Add("VC2M")
        Me.cbeCoBoardType.Properties.Items.Add("VC4")
        Me.cbeCoBoardType.Properties.Items.Add("VC8")
        Me.cbeCoBoardType.Properties.Items.Add("VC2")
        ' Index 1 is the second item added, so a reset controller shows "VC4", not the first entry
        ' "VC2M".
        Me.cbeCoBoardType.SelectedIndex = 1

        Me.teCoBoardName.Text = ""
        Me.teCoVersion.Text = ""
        Me.teCoIP.Text = ""
        Me.teCoSubnet.Text = ""
        Me.teCoGateway.Text = ""
        Me.teCoMACAddress.Text = ""
        Me.teCoPort.Text = ""
        Me.teCoWebPort.Text = ""
        ' The password box is the only network field that is refilled with a non-empty default.
        ' The others are blanked.
        Me.teCoPassword.Text = "12345678"


        ' 清空
        Me.cbeCoDoorControlType.Properties.Items.Clear()

        Me.cbeCoDoorControlType.Properties.Items.Add(itmD4XDT4)
        Me.cbeCoDoorControlType.Properties.Items.Add(itmD4XDT3)
        Me.cbeCoDoorControlType.Properties.Items.Add(itmD4XDT2)
        ' The three door control types are added from itmD4XDT4 down to itmD4XDT2, so index 0
        ' selects itmD4XDT4.
        Me.cbeCoDoorControlType.SelectedIndex = 0


        ' 清空
        Me.cbeCoLocalID.Properties.Items.Clear()
        Me.cbeCoGlobalID.Properties.Items.Clear()

        ' IDs go into the lists as Integer objects, not text, so item k holds the number k + 1. No
        ' SelectedIndex is set for either list, so their selection is not reset here.
        For i = 1 To 100
            Me.cbeCoLocalID.Properties.Items.Add(i)
            Me.cbeCoGlobalID.Properties.Items.Add(i)
        Next

        ' 清空
        Me.cbeCoEventOverwrite.Properties.Items.Clear()

        ' The two entries come from cit0000 and cit0001, and index 0 selects cit0000. The input
        ' tab's contact alarm and operation type lists reuse the same pair.
        Me.cbeCoEventOverwrite.Properties.Items.Add(cit0000)
        Me.cbeCoEventOverwrite.Properties.Items.Add(cit0001)
        Me.cbeCoEventOverwrite.SelectedIndex = 0

        ' 清空
        Me.clbCoExpBoard.Items.Clear()

        ' 清單
        Me.clbCoExpBoard.Items.Add(cit0020 + "(" + cit0014 + ")" + " | AE16 | BOARD ID - 1")
        Me.clbCoExpBoard.Items.Add(cit0020 + "(" + cit0014 + ")" + " | AE16 | BOARD ID - 2")
        Me.clbCoExpBoard.Items.Add(cit0020 + "(" + cit0015 + ")" + " | RE16 | BOARD ID - 3")
        Me.clbCoExpBoard.Items.Add(cit0020 + "(" + cit0015 + ")" + " | RE16 | BOARD ID - 4")

        Me.teCoMemo.Text = ""

    End Sub

#End Region

#Region "載入ExpBoardTab各欄位的選項"
    ''' <summary>
    ''' Resets the expansion board tab. The controller list comes from the device names stored in
    ''' the database, the board type, index, address and baud rate come from fixed values, and the
    ''' area and floor lists combine itm1003 with stored names.
    ''' </summary>
    Private Sub LoadExpBoardTabItemList()

        Dim Reader As OleDbDataReader
        Dim i As Integer = 0
        Dim str As String = ""

        ' 清空
        Me.cbeEpController.Properties.Items.Clear()
        ' cmdExcuteReader can return Nothing, and each caller checks for that. In that case the
        ' list is simply left empty. No default entry is added and no index is selected for this
        ' list, so it may start with no selection.
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT DeviceName FROM System_Device ORDER BY DeviceName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeEpController.Properties.Items.Add(Trim(Reader("DeviceName").ToString))
            Loop
            Reader.Close()
        End If


        '清空
        Me.cbeEpBoardType.Properties.Items.Clear()
        Me.cbeEpBoardType.Properties.Items.Add("AE16")
        Me.cbeEpBoardType.Properties.Items.Add("RE16")
        Me.cbeEpBoardType.SelectedIndex = 0

        ' 清空
        Me.cbeEpBoardIndex.Properties.Items.Clear()
        ' Board index 0 to 1 and board address 1 to 4 are added as numbers. Index 0 selects 0 and
        ' 1 respectively, so address index k holds the value k + 1.
        For i = 0 To 1
            Me.cbeEpBoardIndex.Properties.Items.Add(i)
        Next
        Me.cbeEpBoardIndex.SelectedIndex = 0

        ' 清空
        Me.cbeEpBoardAddress.Properties.Items.Clear()
        For i = 1 To 4
            Me.cbeEpBoardAddress.Properties.Items.Add(i)
        Next
        Me.cbeEpBoardAddress.SelectedIndex = 0

        ' 清空
        Me.cbeEpBoardBaudRate.Properties.Items.Clear()

        ' Baud Rate
        Me.cbeEpBoardBaudRate.Properties.Items.Add("115200 bps")
        Me.cbeEpBoardBaudRate.Properties.Items.Add("57600 bps")
        Me.cbeEpBoardBaudRate.Properties.Items.Add("38400 bps")
        Me.cbeEpBoardBaudRate.Properties.Items.Add("19200 bps")
        Me.cbeEpBoardBaudRate.Properties.Items.Add("9600 bps")
        Me.cbeEpBoardBaudRate.Properties.Items.Add("4800 bps")
        Me.cbeEpBoardBaudRate.SelectedIndex = 0

        Me.teEpBoardName.Text = ""

        ' 清空
        Me.cbeEpArea.Properties.Items.Clear()
        ' itm1003 is always added first, so SelectedIndex 0 below refers to it even when the query
        ' returns no rows or Nothing. Every area, floor, time schedule, reader, input and output
        ' list in this file is built the same way.
        Me.cbeEpArea.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT AreaName FROM Data_Area ORDER BY AreaName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeEpArea.Properties.Items.Add(Trim(Reader("AreaName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeEpArea.SelectedIndex = 0


        ' 清空
        Me.cbeEpFloor.Properties.Items.Clear()
        Me.cbeEpFloor.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT Floor FROM Data_AreaFloor ORDER BY Floor")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeEpFloor.Properties.Items.Add(Trim(Reader("Floor").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeEpFloor.SelectedIndex = 0

        Me.teEpMemo.Text = ""


    End Sub

#End Region

#Region "載入doorTab各欄位的選項"
    ''' <summary>
    ''' Resets the door tab. It fills the door ID list, the area and floor lists, and the device's
    ''' own entry and exit readers, exit inputs, contact inputs and lock outputs. The per-device
    ''' lists depend on m_DeviceID being set before this runs.
    ''' </summary>
    Private Sub LoadDoorTabItemList()

        Dim Reader As OleDbDataReader
        Dim i As Integer = 0
        Dim str As String = ""
        Dim sSql As String

        ' 清空
        Me.cbeDoorID.Properties.Items.Clear()
        ' Door IDs 1 to 4 are added as numbers without a selected index, so the current selection
        ' of this list is left as it was.
        For i = 1 To 4
            Me.cbeDoorID.Properties.Items.Add(i)
        Next

        Me.teDoorName.Text = ""

        ' 清空
        Me.cbeDrArea.Properties.Items.Clear()
        Me.cbeDrArea.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT AreaName FROM Data_Area ORDER BY AreaName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeDrArea.Properties.Items.Add(Trim(Reader("AreaName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrArea.SelectedIndex = 0

        ' 清空
        Me.cbeDrFloor.Properties.Items.Clear()
        Me.cbeDrFloor.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT Floor FROM Data_AreaFloor ORDER BY Floor")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeDrFloor.Properties.Items.Add(Trim(Reader("Floor").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrFloor.SelectedIndex = 0

        ' 清空
        Me.cbeDrEntryReader.Properties.Items.Clear()
        Me.cbeDrExitReader.Properties.Items.Clear()
        Me.cbeDrEntryReader.Properties.Items.Add(itm1003)
        Me.cbeDrExitReader.Properties.Items.Add(itm1003)

        ' 只輸出允許使用的讀卡機
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT ReaderName FROM System_Device_Reader WHERE DeviceID = N'" & Replace(m_DeviceID, "'", "''") + "' AND (ReaderEnable <> '0' OR ReaderEnable IS NULL) ORDER BY CAST(ReaderID AS INT)")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                ' One pass over the result fills both lists, so the entry and exit reader lists
                ' always hold the same names in the same order after itm1003.
                Me.cbeDrEntryReader.Properties.Items.Add(Trim(Reader("ReaderName").ToString))
                Me.cbeDrExitReader.Properties.Items.Add(Trim(Reader("ReaderName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrEntryReader.SelectedIndex = 0
        Me.cbeDrExitReader.SelectedIndex = 0


        ' 清空
        Me.cbeDrExit.Properties.Items.Clear()
        Me.cbeDrExit.Properties.Items.Add(itm1003)
        ' Only inputs of type InputType.FAS on this device are listed. The type value is turned
        ' into text and compared with InputType as a string. The enable test and the numeric
        ' ordering by InputID work the same way as in the reader query.
        sSql = "SELECT InputName FROM System_Device_Input WHERE DeviceID = N'" + Replace(m_DeviceID, "'", "''") + "' AND InputType = N'" + CType(InputType.FAS, String) + "' AND (InputEnable <> '0' OR InputEnable IS NULL) ORDER BY CAST(InputID AS INT)"

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSql)
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeDrExit.Properties.Items.Add(Trim(Reader("InputName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrExit.SelectedIndex = 0

        ' 清空
        Me.cbeDrContact.Properties.Items.Clear()
        Me.cbeDrContact.Properties.Items.Add(itm1003)
        ' The same query pattern as the exit list, but filtered to InputType.Contact.
        sSql = "SELECT InputName FROM System_Device_Input WHERE DeviceID = N'" + Replace(m_DeviceID, "'", "''") + "' AND InputType = N'" + CType(InputType.Contact, String) + "'  AND (InputEnable <> '0' OR InputEnable IS NULL) ORDER BY CAST(InputID AS INT)"

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSql)
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeDrContact.Properties.Items.Add(Trim(Reader("InputName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrContact.SelectedIndex = 0

        ' 清空
        Me.cbeDrLock.Properties.Items.Clear()
        Me.cbeDrLock.Properties.Items.Add(itm1003)
        ' Lists the device's door outputs, using the same enable filter and numeric ordering on
        ' OutputID as the reader and input queries.
        sSql = "SELECT OutputName FROM System_Device_Output WHERE DeviceID = N'" + Replace(m_DeviceID, "'", "''") + "' AND OutputType = N'" + CType(OutputType.Door, String) + "'  AND (OutputEnable <> '0' OR OutputEnable IS NULL) ORDER BY CAST(OutputID AS INT)"

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSql)
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeDrLock.Properties.Items.Add(Trim(Reader("OutputName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeDrLock.SelectedIndex = 0

        Me.teDrMemo.Text = ""

    End Sub

#End Region

#Region "載入ReaderTab各欄位的選項"
    ''' <summary>
    ''' Resets the reader tab. It covers the reader ID, direction, the seven level lists, operation
    ''' mode, time schedules, Wiegand format, the anti-passback mode and the related check boxes,
    ''' plus the default settings for fingerprint and iris devices.
    ''' </summary>
    Private Sub LoadReaderTabItemList()

        Dim Reader As OleDbDataReader
        Dim i As Integer = 0
        Dim str As String = ""

        ' 清空
        Me.cbeReaderID.Properties.Items.Clear()
        ' Reader IDs 1 to 4 are added as numbers with no selected index.
        For i = 1 To 4
            Me.cbeReaderID.Properties.Items.Add(i)
        Next

        ' 清空
        Me.cbeRdInOut.Properties.Items.Clear()
        Me.cbeRdInOut.Properties.Items.Add(itm0001)
        Me.cbeRdInOut.Properties.Items.Add(itm0002)
        Me.cbeRdInOut.SelectedIndex = 0


        ' 清空
        Me.cbeRdAccessLevel.Properties.Items.Clear()
        Me.cbeRdOPModeLevel.Properties.Items.Clear()
        Me.cbeRdAPBLevel.Properties.Items.Clear()
        Me.cbeRdAPBModeLevel.Properties.Items.Clear()
        Me.cbeRdArmDisarmLevel.Properties.Items.Clear()
        Me.cbeRdVisitorLevel.Properties.Items.Clear()
        Me.cbeRdPINLevel.Properties.Items.Clear()
        ' Each of the seven level lists gets levels 0 to 5 as itm1001 followed by the number, so
        ' index n is level n. All seven are then reset to level 0.
        For i = 0 To 5
            Me.cbeRdAccessLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdOPModeLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdAPBLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdAPBModeLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdArmDisarmLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdVisitorLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
            Me.cbeRdPINLevel.Properties.Items.Add(itm1001 + " " + CType(i, String))
        Next

        Me.cbeRdAccessLevel.SelectedIndex = 0
        Me.cbeRdOPModeLevel.SelectedIndex = 0
        Me.cbeRdAPBLevel.SelectedIndex = 0
        Me.cbeRdAPBModeLevel.SelectedIndex = 0
        Me.cbeRdArmDisarmLevel.SelectedIndex = 0
        Me.cbeRdVisitorLevel.SelectedIndex = 0
        Me.cbeRdPINLevel.SelectedIndex = 0


        '清空
        Me.cbeRdOPMode.Properties.Items.Clear()
        Me.cbeRdOPMode.Properties.Items.Add(itm0011)
        Me.cbeRdOPMode.Properties.Items.Add(itm0012)
        Me.cbeRdOPMode.SelectedIndex = 0

        '清空
        Me.cbeRdOPModeTimeschedule.Properties.Items.Clear()
        ' Both time schedule lists get itm1003 first. The single query below then appends the same
        ' stored names to both, so the two lists always line up.
        Me.cbeRdOPModeTimeschedule.Properties.Items.Add(itm1003)


        '清空
        Me.cbeRdTimeschedule.Properties.Items.Clear()
        Me.cbeRdTimeschedule.Properties.Items.Add(itm1003)

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT TimescheduleName FROM System_Timeschedule_Master ORDER BY TimescheduleName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeRdOPModeTimeschedule.Properties.Items.Add(Trim(Reader("TimescheduleName").ToString))
                Me.cbeRdTimeschedule.Properties.Items.Add(Trim(Reader("TimescheduleName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeRdOPModeTimeschedule.SelectedIndex = 0
        Me.cbeRdTimeschedule.SelectedIndex = 0


        ' 清空
        Me.cbeRdWiegandType.Properties.Items.Clear()
        ' Each entry begins with a numeric code before the colon, and that code is not the list
        ' index. For example, index 1 is code 10 and index 24 is code 100. Any code that reads the
        ' selection has to parse the text or use this exact order.
        Me.cbeRdWiegandType.Properties.Items.Add("0: Auto")
        Me.cbeRdWiegandType.Properties.Items.Add("10: Standard 26bit (H10301)")
        Me.cbeRdWiegandType.Properties.Items.Add("11: Ext 26bit")
        Me.cbeRdWiegandType.Properties.Items.Add("12: Nibble Bit Reverse Standard 26bit")
        Me.cbeRdWiegandType.Properties.Items.Add("20: 32bit (No Parity)")
        Me.cbeRdWiegandType.Properties.Items.Add("21: 32bit (Parity)")
        Me.cbeRdWiegandType.Properties.Items.Add("22: 32bit (No Parity 32bit CN)")
        Me.cbeRdWiegandType.Properties.Items.Add("23: 32bit (Reverse 32bit CN)")
        Me.cbeRdWiegandType.Properties.Items.Add("30: Standard 34bit")
        Me.cbeRdWiegandType.Properties.Items.Add("31: Ext 34bit")
        Me.cbeRdWiegandType.Properties.Items.Add("32: Ext Reverse 34bit")
        Me.cbeRdWiegandType.Properties.Items.Add("33: Standard Reverse 34bit")
        Me.cbeRdWiegandType.Properties.Items.Add("40: Standard 37bit (H10302)")
        Me.cbeRdWiegandType.Properties.Items.Add("41: Standard 37bit (H10304)")
        Me.cbeRdWiegandType.Properties.Items.Add("42: HID Customer MAXXESS 37bit M901313A Type")
        Me.cbeRdWiegandType.Properties.Items.Add("50: Pyramid 39bit")
        Me.cbeRdWiegandType.Properties.Items.Add("60: ACTAtec 40bit")
        Me.cbeRdWiegandType.Properties.Items.Add("70: 42bit (Parity)")
        Me.cbeRdWiegandType.Properties.Items.Add("80: 56bit (No Parity)")
        Me.cbeRdWiegandType.Properties.Items.Add("90: 64bit (HID OFFICIAL)")
        Me.cbeRdWiegandType.Properties.Items.Add("91: 64bit (ISO15693 CARD_NP-64CN)")
        Me.cbeRdWiegandType.Properties.Items.Add("92: 64bit (ISO15693 CARD_NP-32FC+32CN)")
        Me.cbeRdWiegandType.Properties.Items.Add("93: 64bit (ISO15693 CARD_NP-32CN)")
        Me.cbeRdWiegandType.Properties.Items.Add("94: 64bit (90 or 93 CARD INPUT)")
        Me.cbeRdWiegandType.Properties.Items.Add("100: 66bit (ISO15693 CARD)")
        Me.cbeRdWiegandType.Properties.Items.Add("110: 35bit (No Parity)")
        Me.cbeRdWiegandType.Properties.Items.Add("111: 35bit (C1K-HID)")
        Me.cbeRdWiegandType.SelectedIndex = 0


        ' 清空
        Me.cbeRdAPBMode.Properties.Items.Clear()
        Me.cbeRdAPBMode.Properties.Items.Add(itm0021)
        Me.cbeRdAPBMode.Properties.Items.Add(itm0022)
        Me.cbeRdAPBMode.Properties.Items.Add(itm0023)
        ' Index 2 selects the third entry, itm0023, so a reset reader does not start on the first
        ' anti-passback mode.
        Me.cbeRdAPBMode.SelectedIndex = 2

        ' These three lists are filled only in LoadSecondItemList. Index 0 selects its "0" entry
        ' only if that method has already run.
        Me.cbeRdTimedAPBDelayTime.SelectedIndex = 0
        Me.cbeRdTryoutResetTime.SelectedIndex = 0
        Me.cbeRdArmDelayTime.SelectedIndex = 0


        Me.teRdDuressMode.Text = ""
        Me.teRdSupervisorData.Text = ""
        Me.teRdCredit.Text = ""
        Me.teRdTryoutCount.Text = ""


        ' Every reader option enable box is cleared, so the values reset above take no effect
        ' until the user enables them.
        Me.ceRdAPBModeEnable.Checked = False
        Me.ceRdTimedAPBDelayTimeEnable.Checked = False
        Me.ceRdDuressModeEnable.Checked = False
        Me.ceRdSupervisorDataEnable.Checked = False
        Me.ceRdCreditEnable.Checked = False
        Me.ceRdTryoutCountEnable.Checked = False
        Me.ceRdArmDelayTimeEnable.Checked = False

        ' 清空
        Me.cbeRdFingerprintModel.Properties.Items.Clear()
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2001)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2002)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2003)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2011)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2012)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2013)
        Me.cbeRdFingerprintModel.Properties.Items.Add(itm2021)
        ' Seven fingerprint models are added in the order itm2001 to itm2003, itm2011 to itm2013,
        ' then itm2021, and index 0 selects itm2001.
        Me.cbeRdFingerprintModel.SelectedIndex = 0

        Me.ceRdFingerprintDeviceEnable.Checked = False
        Me.teRdFingerprintDeviceID.Text = ""
        Me.teRdFingerprintIPAddress.Text = ""
        ' The fingerprint port is the only device field that is reset to a non-empty value,
        ' "5005". The ID, address and iris fields are blanked.
        Me.teRdFingerprintPort.Text = "5005"

        Me.ceRdIrisDeviceEnable.Checked = False
        Me.teRdIrisIPAddress.Text = ""
        Me.teRdIrisSecurityID.Text = ""
        Me.teRdIrisUserID.Text = ""
        Me.teRdIrisPassword.Text = ""


    End Sub

#End Region

#Region "載入InputDeviceTab各欄位的選項"
    ''' <summary>
    ''' Resets the input tab. It fills the input ID, area, floor, input type, point type, time
    ''' schedule, contact alarm and door lock lists, and sets the door alarm defaults.
    ''' </summary>
    Private Sub LoadInputDeviceTabItemList()

        Dim Reader As OleDbDataReader
        Dim i As Integer = 0
        Dim str As String = ""
        Dim sSql As String

        ' 清空
        Me.cbeInputID.Properties.Items.Clear()
        ' Input IDs 1 to 8 are added as numbers with no selected index.
        For i = 1 To 8
            Me.cbeInputID.Properties.Items.Add(i)
        Next

        Me.teInputName.Text = ""

        ' 清空
        Me.cbeInArea.Properties.Items.Clear()
        Me.cbeInArea.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT AreaName FROM Data_Area ORDER BY AreaName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeInArea.Properties.Items.Add(Trim(Reader("AreaName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeInArea.SelectedIndex = 0

        ' 清空
        Me.cbeInFloor.Properties.Items.Clear()
        Me.cbeInFloor.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT Floor FROM Data_AreaFloor ORDER BY Floor")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeInFloor.Properties.Items.Add(Trim(Reader("Floor").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeInFloor.SelectedIndex = 0

        ' 清空
        Me.cbeInType.Properties.Items.Clear()
        ' Eight input types are added in order from itm0031 to itm0038, and index 0 selects
        ' itm0031.
        Me.cbeInType.Properties.Items.Add(itm0031)
        Me.cbeInType.Properties.Items.Add(itm0032)
        Me.cbeInType.Properties.Items.Add(itm0033)
        Me.cbeInType.Properties.Items.Add(itm0034)
        Me.cbeInType.Properties.Items.Add(itm0035)
        Me.cbeInType.Properties.Items.Add(itm0036)
        Me.cbeInType.Properties.Items.Add(itm0037)
        Me.cbeInType.Properties.Items.Add(itm0038)
        Me.cbeInType.SelectedIndex = 0


        ' 清空
        Me.cbeInPointType.Properties.Items.Clear()
        ' Index 0 selects "NO".
        Me.cbeInPointType.Properties.Items.Add("NO")
        Me.cbeInPointType.Properties.Items.Add("NC")
        Me.cbeInPointType.SelectedIndex = 0


        ' 清空
        Me.cbeInTimeschedule.Properties.Items.Clear()
        Me.cbeInTimeschedule.Properties.Items.Add(itm1003)

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT TimescheduleName FROM System_Timeschedule_Master ORDER BY TimescheduleName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeInTimeschedule.Properties.Items.Add(Trim(Reader("TimescheduleName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeInTimeschedule.SelectedIndex = 0


        ' 清空
        Me.cbeInDoorContactAlarmEnable.Properties.Items.Clear()
        Me.cbeInDoorContactAlarmEnable.Properties.Items.Add(cit0000)
        Me.cbeInDoorContactAlarmEnable.Properties.Items.Add(cit0001)
        Me.cbeInDoorContactAlarmEnable.SelectedIndex = 0



        ' 清空
        Me.cbeInDoorContactDoorLock.Properties.Items.Clear()
        Me.cbeInDoorContactDoorLock.Properties.Items.Add(itm1003)
        ' Lists the door outputs of the current device as candidate locks for a door contact,
        ' using the same quote doubling and enable filter as the door tab's lock query.
        sSql = "SELECT OutputName FROM System_Device_Output WHERE DeviceID = N'" + Replace(m_DeviceID, "'", "''") + "' AND OutputType = N'" + CType(OutputType.Door, String) + "'  AND (OutputEnable <> '0' OR OutputEnable IS NULL) ORDER BY OutputID"

        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader(sSql)
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeInDoorContactDoorLock.Properties.Items.Add(Trim(Reader("OutputName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeInDoorContactDoorLock.SelectedIndex = 0


        ' Both door alarms start enabled. The indexes rely on LoadSecondItemList having filled the
        ' delay lists: 60 selects the entry starting "60" and 2 selects the entry starting "2",
        ' the same defaults that method sets.
        Me.ceInDoorOpenAlarmEnable.Checked = True
        Me.cbeInDoorOpenAlarmDelayTime.SelectedIndex = 60

        Me.ceInDoorForcedOpenAlarmEnable.Checked = True
        Me.cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex = 2

        ' 清空
        Me.cbeInputOPType.Properties.Items.Clear()
        Me.cbeInputOPType.Properties.Items.Add(cit0000)
        Me.cbeInputOPType.Properties.Items.Add(cit0001)
        Me.cbeInputOPType.SelectedIndex = 0

    End Sub


#End Region

#Region "載入OutputDeviceTab各欄位的選項"
    ''' <summary>
    ''' Resets the output tab. It fills the output ID and type lists with fixed values, the area,
    ''' floor and time schedule lists from the database after itm1003, and the time schedule option
    ''' list.
    ''' </summary>
    Private Sub LoadOutputDeviceTabItemList()

        Dim Reader As OleDbDataReader
        Dim i As Integer = 0
        Dim str As String = ""

        ' 清空
        Me.cbeOuID.Properties.Items.Clear()
        ' Output IDs 1 to 8 are added as numbers with no selected index.
        For i = 1 To 8
            Me.cbeOuID.Properties.Items.Add(i)
        Next

        Me.teOutputName.Text = ""

        ' 清空
        Me.cbeOuType.Properties.Items.Clear()
        ' Three output types are added from itm0051 to itm0053, and index 0 selects itm0051.
        Me.cbeOuType.Properties.Items.Add(itm0051)
        Me.cbeOuType.Properties.Items.Add(itm0052)
        Me.cbeOuType.Properties.Items.Add(itm0053)
        Me.cbeOuType.SelectedIndex = 0

        ' 清空
        Me.cbeOuArea.Properties.Items.Clear()
        Me.cbeOuArea.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT AreaName FROM Data_Area ORDER BY AreaName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeOuArea.Properties.Items.Add(Trim(Reader("AreaName").ToString))
            Loop
            Reader.Close()
        End If
        Me.cbeOuArea.SelectedIndex = 0


        ' 清空
        Me.cbeOuFloor.Properties.Items.Clear()
        Me.cbeOuFloor.Properties.Items.Add(itm1003)
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT Floor FROM Data_AreaFloor ORDER BY Floor")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeOuFloor.Properties.Items.Add(Trim(Reader("Floor").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeOuFloor.SelectedIndex = 0

        ' 清空
        Me.cbeOuTimeschedule.Properties.Items.Clear()
        Me.cbeOuTimeschedule.Properties.Items.Add(itm1003)
        ' Unlike the reader tab, this time schedule list does not share its query with another
        ' list, so it is read from the database on its own.
        Reader = CyteTecon.DatabaseHelper.cmdExcuteReader("SELECT TimescheduleName FROM System_Timeschedule_Master ORDER BY TimescheduleName")
        If Reader IsNot Nothing Then
            Do While Reader.Read
                Me.cbeOuTimeschedule.Properties.Items.Add(Trim(Reader("TimescheduleName").ToString))
            Loop
            Reader.Close()
        End If

        Me.cbeOuTimeschedule.SelectedIndex = 0


        ' 清空
        Me.cbeOuTimescheduleOption.Properties.Items.Clear()
        ' Two time schedule options are added, itm1171 and itm1172, and index 0 selects itm1171.
        Me.cbeOuTimescheduleOption.Properties.Items.Add(itm1171)
        Me.cbeOuTimescheduleOption.Properties.Items.Add(itm1172)
        Me.cbeOuTimescheduleOption.SelectedIndex = 0

        Me.teOuMemo.Text = ""


    End Sub

#End Region



#End Region

End Class

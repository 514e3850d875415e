' Applies translated text from a language XML file to the setup form: captions of tabs, labels,
' check boxes and buttons, plus message, common-item and setup-item strings kept in variables for
' later use. LoadLanguageXml reads the file into a DataSet, then walks every table and every row,
' choosing what to assign by the table's name; tables with any other name are skipped. Each value
' is looked up by a fixed column key, converted to text and trimmed, so a row must carry every key
' its branch reads. Layout updates are suspended and a wait cursor is shown while the captions
' change, and both are restored in a Finally block even when a lookup throws. Besides wording, the
' method enables several expansion-board location and remark controls and fills the initialization
' checklist, so it changes form state as well as text.
Option Explicit On
Option Strict On


Imports System.Drawing
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data

Imports DevExpress
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting


Imports CyteTecon.Firmware
Imports CyteTecon.XmlHelper
Imports ZenneVio


''' <summary>
''' This class is used to maintain Setup Information
''' </summary>
Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Language Mapping"
    ''' <summary>
    ''' To load language XML file and mapping each item
    ''' </summary> 
    ''' <param name="strLanguageFile">Language file name, relative to the startup path</param>  
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)

        Dim strFilename As String = ""
        Dim dsLanguage As DataSet = New DataSet
        Dim dtLangIndex As DataTable = New DataTable
        Dim irow As Integer = 0

        'xml file
        strFilename = Application.StartupPath & "/" & strLanguageFile


        ' The DataSet returned here drives everything below: its tables are matched by TableName
        ' and each row's columns by key. The path is the startup folder, a forward slash and the
        ' caller's relative name; for a startup folder C:\App and a name Lang\En.xml it becomes
        ' C:\App/Lang\En.xml, which Windows accepts because it treats both slashes as separators.
        ' The read happens before the wait cursor and before BeginUpdate, so if it throws, neither
        ' has been touched and the Finally block below does not run.
        dsLanguage = ReadXMLFile(strFilename)

        ' The wait cursor covers only the caption updates. It is put back in the Finally block, so
        ' it does not stay on if a missing key throws part way through.
        Cursor.Current = Cursors.WaitCursor

        ' BeginUpdate holds back layout recalculation of LayoutControlGroup while dozens of
        ' captions change, so the group is laid out once at EndUpdate rather than after each
        ' assignment. It must stay paired with the EndUpdate in Finally; an unmatched BeginUpdate
        ' would leave the layout frozen.
        LayoutControlGroup.BeginUpdate()
        ' There is no Catch. An exception from a missing column or a radio group with too few
        ' items goes on to the caller after Finally restores layout and cursor. Captions and
        ' variables assigned before the failure keep their new values. If dsLanguage were Nothing,
        ' the access to its Tables would throw inside this block as well.
        Try


        'message
        For Each dtLangIndex In dsLanguage.Tables

            ' Rows are applied one after another, so if a table has several rows the last row's
            ' values win for every caption and variable, while the initialization checklist gains
            ' twelve entries per SetupFormItem row. A table with no rows changes nothing.
            For Each drLanguage As DataRow In dtLangIndex.Rows

                ' ManagementForm holds the captions of this form's own controls. Indexing
                ' drLanguage by a key that is not a column of the table throws ArgumentException.
                ' A DBNull value becomes an empty string through ToString, so a blank entry yields
                ' an empty caption rather than an error.
                If dtLangIndex.TableName = "ManagementForm" Then

                    'FORM TITLE
                    lbSetupTitle.Text = drLanguage("lbSetupTitle").ToString().Trim()

                    'menu
                    lkExit.Text = drLanguage("lkExit").ToString().Trim()
                    lkLogout.Text = drLanguage("lkLogout").ToString().Trim()

                    'tabpage title
                    tabDeviceList.Text = drLanguage("tabDeviceList").ToString().Trim()

                    'DeviceList tab
                    tabDeviceList.Text = drLanguage("lbDeviceList").ToString().Trim()
                    ' The key read here is btOutputOPMgnt, not the control's name
                    ' btRdOutputOPMgnt, so the XML column has to use that shorter name.
                    btRdOutputOPMgnt.Text = drLanguage("btOutputOPMgnt").ToString().Trim()


                    ' The Controller tab and the controller labels that follow are read from the
                    ' same ManagementForm row as the device-list captions above; only their Text
                    ' changes, not their position or visibility.
                    tabController.Text = drLanguage("tabController").ToString().Trim()

                    'Controller Tab

                    'Basic tab
                    lbCoBoardType.Text = drLanguage("lbCoBoardType").ToString().Trim()
                    lbCoBoardName.Text = drLanguage("lbCoBoardName").ToString().Trim()
                    lbCoVersion.Text = drLanguage("lbCoVersion").ToString().Trim()


                    'Network tab
                    tabCoNetwork.Text = drLanguage("tabCoNetwork").ToString().Trim()
                    ' The network labels only receive captions here. The matching editors for IP,
                    ' subnet, gateway, MAC, ports and password are not touched by this method, so
                    ' the values entered in them are not affected.
                    lbCoIP.Text = drLanguage("lbCoIP").ToString().Trim()
                    lbCoSubnet.Text = drLanguage("lbCoSubnet").ToString().Trim()
                    lbCoGateway.Text = drLanguage("lbCoGateway").ToString().Trim()
                    lbCoMACAddress.Text = drLanguage("lbCoMACAddress").ToString().Trim()
                    lbCoPort.Text = drLanguage("lbCoPort").ToString().Trim()
                    lbCoWebport.Text = drLanguage("lbCoWebport").ToString().Trim()
                    lbCoPassword.Text = drLanguage("lbCoPassword").ToString().Trim()


                    'tabAdvanced
                    tabCoAdvanced.Text = drLanguage("tabCoAdvanced").ToString().Trim()
                    lbCoDoorControlType.Text = drLanguage("lbCoDoorControlType").ToString().Trim()
                    lbCoEventOverwrite.Text = drLanguage("lbCoEventOverwrite").ToString().Trim()
                    lbCoLocalID.Text = drLanguage("lbCoLocalID").ToString().Trim()

                    'ExpBoard
                    tabCoExpBoard.Text = drLanguage("tabExpBoard").ToString().Trim()
                    ' The expansion-board tab and its label both read the tabExpBoard key, as does
                    ' tabExpBoard further down. One translation therefore sets all three texts,
                    ' and no separate lbCoExpBoard column is read.
                    lbCoExpBoard.Text = drLanguage("tabExpBoard").ToString().Trim()

                    'tabRemark
                    tabCoRemark.Text = drLanguage("tabCoRemark").ToString().Trim()
                    lbCoRemark.Text = drLanguage("lbCoRemark").ToString().Trim()

                    'Toolbar
                    btCoNew.Text = drLanguage("btCoNew").ToString().Trim()
                    btCoSave.Text = drLanguage("btCoSave").ToString().Trim()
                    btCoDelete.Text = drLanguage("btCoDelete").ToString().Trim()
                    ' btCoUpload takes its caption from the btCoRegister key, so translators
                    ' change this button's text through the btCoRegister column.
                    btCoUpload.Text = drLanguage("btCoRegister").ToString().Trim()
                    btCoIPSearch.Text = drLanguage("btCoIPSearch").ToString().Trim()

                    'EpBoard tab form
                    tabExpBoard.Text = drLanguage("tabExpBoard").ToString().Trim()

                    'Toolbar
                    btEpSave.Text = drLanguage("btEpSave").ToString().Trim()

                    'EpBoard Tab
                    lbEpController.Text = drLanguage("lbEpController").ToString().Trim()
                    ' Expansion-board labels use their own Ep keys, separate from the controller
                    ' Co keys, so the two forms can be worded differently even where the fields
                    ' match.
                    lbEpBoardType.Text = drLanguage("lbEpBoardType").ToString().Trim()
                    lbEpBoardIndex.Text = drLanguage("lbEpBoardIndex").ToString().Trim()
                    lbEpBoardName.Text = drLanguage("lbEpBoardName").ToString().Trim()

                    'Network tab
                    tabEpNetwork.Text = drLanguage("tabEpNetwork").ToString().Trim()
                    lbEpBoardAddress.Text = drLanguage("lbEpBoardAddress").ToString().Trim()
                    lbEpBoardBaudRate.Text = drLanguage("lbEpBoardBaudRate").ToString().Trim()


                    'Location tab
                    tabEpLocation.Text = drLanguage("tabEpLocation").ToString().Trim()
                    lbEpArea.Text = drLanguage("lbEpArea").ToString().Trim()
                    lbEpFloor.Text = drLanguage("lbEpFloor").ToString().Trim()

                    'Remark tab
                    tabEpRemark.Text = drLanguage("tabEpRemark").ToString().Trim()
                    lbEpRemark.Text = drLanguage("lbEpRemark").ToString().Trim()

                    ' Unlike the lines around it, these set Enabled rather than Text. The location
                    ' and remark tabs, the area and floor editors, their management buttons and
                    ' the memo box are switched on each time a ManagementForm row is applied. If
                    ' the file has no ManagementForm table, or that table has no rows, they keep
                    ' whatever state they had before the call.
                    tabEpLocation.Enabled = True

                    cbeEpArea.Enabled = True

                    btEpAreaMngt.Enabled = True

                    cbeEpFloor.Enabled = True

                    btEpFloorMngt.Enabled = True

                    tabEpRemark.Enabled = True

                    teEpMemo.Enabled = True


                    'Door tab form
                    tabDoor.Text = drLanguage("tabDoor").ToString().Trim()

                    'Door Tab
                    lbDoorName.Text = drLanguage("lbDoorName").ToString().Trim()

                    'Toolbar
                    ceDrDoorEnable.Text = drLanguage("ceDrDoorEnable").ToString().Trim()

                    'tabBasic
                    tabDrBasic.Text = drLanguage("tabDrBasic").ToString().Trim()
                    ' Door location labels read their own keys, distinct from the expansion-board
                    ' area and floor keys, even though they name the same kind of location data.
                    lbDrLocationArea.Text = drLanguage("lbDrLocationArea").ToString().Trim()
                    lbDrLocationFloor.Text = drLanguage("lbDrLocationFloor").ToString().Trim()

                    'Advanced 
                    tabDrAdvanced.Text = drLanguage("tabDrAdvanced").ToString().Trim()
                    lbDrEntryReader.Text = drLanguage("lbDrEntryReader").ToString().Trim()
                    lbDrExitReader.Text = drLanguage("lbDrExitReader").ToString().Trim()
                    lbDrExit.Text = drLanguage("lbDrExit").ToString().Trim()
                    lbDrContact.Text = drLanguage("lbDrContact").ToString().Trim()
                    lbDrLock.Text = drLanguage("lbDrLock").ToString().Trim()

                    'Remark tab
                    tabDrRemark.Text = drLanguage("tabDrRemark").ToString().Trim()
                    lbDrRemark.Text = drLanguage("lbDrRemark").ToString().Trim()

                    'Toolbar
                    btDrSave.Text = drLanguage("btDrSave").ToString().Trim()


                    'Reader tab form
                    tabReader.Text = drLanguage("tabReader").ToString().Trim()
                    lbReaderName.Text = drLanguage("lbReaderName").ToString().Trim()

                    'Basic tab
                    tabRdBasic.Text = drLanguage("tabRdBasic").ToString().Trim()
                    ' Check boxes such as ceRdReaderEnable and ceRdNotification show their caption
                    ' through Text, so they are translated in the same way as labels.
                    ceRdReaderEnable.Text = drLanguage("ceRdReaderEnable").ToString().Trim()
                    lbRdInOut.Text = drLanguage("lbRdInOut").ToString().Trim()
                    ceRdNotification.Text = drLanguage("ceRdNotification").ToString().Trim()

                    'Advanced  tab
                    tabRdAdvanced.Text = drLanguage("tabRdAdvanced").ToString().Trim()

                    'Operating tab
                    tabRdOperating.Text = drLanguage("tabRdOperating").ToString().Trim()
                    ' Operating-mode, time-schedule and Wiegand-type entries are labels only. The
                    ' editors that hold these settings are not relabelled here, so their item
                    ' lists are unchanged by the language file.
                    lbRdOPMode.Text = drLanguage("lbRdOPMode").ToString().Trim()
                    lbRdOPTimeschedule.Text = drLanguage("lbRdOPTimeschedule").ToString().Trim()
                    lbRdTimeschedule.Text = drLanguage("lbRdTimeschedule").ToString().Trim()
                    lbRdWiegandType.Text = drLanguage("lbRdWiegandType").ToString().Trim()

                    'AdvancedFunction tab
                    tabRdAdvancedFunction.Text = drLanguage("tabRdAdvancedFunction").ToString().Trim()
                    ' Most advanced reader functions have a label plus a separate enable check
                    ' box, read in the ce...Enable lines below. lbRdTryoutResetTime has a label
                    ' only, so no enable column is read for it.
                    lbRdAPBMode.Text = drLanguage("lbRdAPBMode").ToString().Trim()
                    lbRdTimedAPBDelayTime.Text = drLanguage("lbRdTimedAPBDelayTime").ToString().Trim()
                    lbRdDuressMode.Text = drLanguage("lbRdDuressMode").ToString().Trim()
                    lbRdSupervisorData.Text = drLanguage("lbRdSupervisorData").ToString().Trim()
                    lbRdCredit.Text = drLanguage("lbRdCredit").ToString().Trim()
                    lbRdTryoutCount.Text = drLanguage("lbRdTryoutCount").ToString().Trim()
                    lbRdTryoutResetTime.Text = drLanguage("lbRdTryoutResetTime").ToString().Trim()
                    lbRdArmDelayTime.Text = drLanguage("lbRdArmDelayTime").ToString().Trim()
                    ceRdAPBModeEnable.Text = drLanguage("ceRdAPBModeEnable").ToString().Trim()
                    ceRdTimedAPBDelayTimeEnable.Text = drLanguage("ceRdTimedAPBDelayTimeEnable").ToString().Trim()
                    ceRdDuressModeEnable.Text = drLanguage("ceRdDuressModeEnable").ToString().Trim()
                    ceRdSupervisorDataEnable.Text = drLanguage("ceRdSupervisorDataEnable").ToString().Trim()
                    ceRdCreditEnable.Text = drLanguage("ceRdCreditEnable").ToString().Trim()
                    ceRdTryoutCountEnable.Text = drLanguage("ceRdTryoutCountEnable").ToString().Trim()
                    ceRdArmDelayTimeEnable.Text = drLanguage("ceRdArmDelayTimeEnable").ToString().Trim()


                    'FunctionLevel tab
                    tabRdFunctionLevel.Text = drLanguage("tabRdFunctionLevel").ToString().Trim()
                    lbRdAccessLevel.Text = drLanguage("lbRdAccessLevel").ToString().Trim()
                    lbRdOPLevel.Text = drLanguage("lbRdOPLevel").ToString().Trim()
                    lbRdAPBLevel.Text = drLanguage("lbRdAPBLevel").ToString().Trim()
                    lbRdAPBModeLevel.Text = drLanguage("lbRdAPBModeLevel").ToString().Trim()
                    lbRdArmDisarmLevel.Text = drLanguage("lbRdArmDisarmLevel").ToString().Trim()
                    lbRdVisitorLevel.Text = drLanguage("lbRdVisitorLevel").ToString().Trim()
                    lbRdPINLevel.Text = drLanguage("lbRdPINLevel").ToString().Trim()


                    'Fingerprint Device tab
                    tabRdFingerprintDevice.Text = drLanguage("tabRdFingerprintDevice").ToString().Trim()
                    ' The fingerprint device tab reads a label for model, ID, IP address and port
                    ' plus an enable check box. The iris device tab that follows uses the same
                    ' layout, with security ID, user ID and password labels instead of ID and
                    ' port.
                    lbRdFingerprintModel.Text = drLanguage("lbRdFingerprintModel").ToString().Trim()
                    ceRdFingerprintDeviceEnable.Text = drLanguage("ceRdFingerprintDeviceEnable").ToString().Trim()
                    lbRdFingerprintDeviceID.Text = drLanguage("lbRdFingerprintDeviceID").ToString().Trim()
                    lbRdFingerprintIPAddress.Text = drLanguage("lbRdFingerprintIPAddress").ToString().Trim()
                    lbRdFingerprintPort.Text = drLanguage("lbRdFingerprintPort").ToString().Trim()

                    btRDFingerprintConnectTest.Text = drLanguage("btRDFingerprintConnectTest").ToString().Trim()

                    'Iris Device tab
                    tabRdIrisDevice.Text = drLanguage("tabRdIrisDevice").ToString().Trim()
                    lbRdIrisModel.Text = drLanguage("lbRdIrisModel").ToString().Trim()
                    ceRdIrisDeviceEnable.Text = drLanguage("ceRdIrisDeviceEnable").ToString().Trim()
                    lbRdIrisIPAddress.Text = drLanguage("lbRdIrisIPAddress").ToString().Trim()
                    lbRdIrisSecurityID.Text = drLanguage("lbRdIrisSecurityID").ToString().Trim()
                    lbRdIrisUserID.Text = drLanguage("lbRdIrisUserID").ToString().Trim()
                    lbRdIrisPassword.Text = drLanguage("lbRdIrisPassword").ToString().Trim()

                    btRDIrisConnectTest.Text = drLanguage("btRDIrisConnectTest").ToString().Trim()

                    'Toolbar
                    btRdSave.Text = drLanguage("btRdSave").ToString().Trim()

                    'Input tab form
                    tabInput.Text = drLanguage("tabInput").ToString().Trim()

                    'Input Tab
                    lbInputName.Text = drLanguage("lbInputName").ToString().Trim()

                    'Toolbar
                    ceInInputEnable.Text = drLanguage("ceInInputEnable").ToString().Trim()
                    btInSave.Text = drLanguage("btInSave").ToString().Trim()

                    'tabBasic
                    tabInBasic.Text = drLanguage("tabInBasic").ToString().Trim()
                    ' The input and output forms follow the same pattern: a name label, an enable
                    ' check box, a save button, then basic, advanced and remark tabs, each read
                    ' under its own In or Ou key.
                    lbInLocationArea.Text = drLanguage("lbInLocationArea").ToString().Trim()
                    lbInLocationFloor.Text = drLanguage("lbInLocationFloor").ToString().Trim()
                    lbInType.Text = drLanguage("lbInType").ToString().Trim()
                    ceInNotification.Text = drLanguage("ceInNotification").ToString().Trim()

                    'tabAdvanced
                    tabInAdvanced.Text = drLanguage("tabInAdvanced").ToString().Trim()
                    lbInPointType.Text = drLanguage("lbInPointType").ToString().Trim()
                    lbInputOPType.Text = drLanguage("lbInputOPType").ToString().Trim()
                    lbInTimeschedule.Text = drLanguage("lbInTimeschedule").ToString().Trim()
                    ' Door contact alarm and lock entries are labels. Door-open and forced-open
                    ' alarms each pair a delay-time label with an enable check box, and both need
                    ' a column.
                    lbInDoorContactAlarmEnable.Text = drLanguage("lbInDoorContactAlarmEnable").ToString().Trim()
                    lbInDoorContactDoorLock.Text = drLanguage("lbInDoorContactDoorLock").ToString().Trim()
                    lbInDoorOpenAlarmDelayTime.Text = drLanguage("lbInDoorOpenAlarmDelayTime").ToString().Trim()
                    ceInDoorOpenAlarmEnable.Text = drLanguage("ceInDoorOpenAlarmEnable").ToString().Trim()
                    lbInDoorForcedOpenAlarmDelayTime.Text = drLanguage("lbInDoorForcedOpenAlarmDelayTime").ToString().Trim()
                    ceInDoorForcedOpenAlarmEnable.Text = drLanguage("ceInDoorForcedOpenAlarmEnable").ToString().Trim()

                    'Remark tab
                    tabInRemark.Text = drLanguage("tabInRemark").ToString().Trim()
                    lbInRemark.Text = drLanguage("lbInRemark").ToString().Trim()

                    'Output tab form
                    tabOutput.Text = drLanguage("tabOutput").ToString().Trim()

                    'Output Tab
                    lbOuName.Text = drLanguage("lbOuName").ToString().Trim()

                    'Toolbar
                    ceOuOutputEnable.Text = drLanguage("ceOuOutputEnable").ToString().Trim()
                    btOuSave.Text = drLanguage("btOuSave").ToString().Trim()

                    'tabBasic
                    tabOuBasic.Text = drLanguage("tabOuBasic").ToString().Trim()
                    lbOuLocationArea.Text = drLanguage("lbOuLocationArea").ToString().Trim()
                    lbOuLocationFloor.Text = drLanguage("lbOuLocationFloor").ToString().Trim()
                    lbOuType.Text = drLanguage("lbOuType").ToString().Trim()

                    'tabAdvanced
                    tabOuAdvanced.Text = drLanguage("tabOuAdvanced").ToString().Trim()
                    lbOuTimeschedule.Text = drLanguage("lbOuTimeschedule").ToString().Trim()
                    lbOuTimescheduleOption.Text = drLanguage("lbOuTimescheduleOption").ToString().Trim()

                    'Remark tab
                    tabOuRemark.Text = drLanguage("tabOuRemark").ToString().Trim()
                    lbOuRemark.Text = drLanguage("lbOuRemark").ToString().Trim()

                    'Time initialization tab
                    tabFuTimeInit.Text = drLanguage("tabFuTimeInit").ToString().Trim()

                    'Functions form
                    tabFunctions.Text = drLanguage("tabFunctions").ToString().Trim()

                    ' The functions area is captioned from this row: the upload button, the
                    ' controller and function lists, and the date/time and initialization tabs.
                    ' Its radio-group and checklist items are filled later, in the SetupFormItem
                    ' branch, because their texts live in that table.
                    btFuUpload.Text = drLanguage("btFuUpload").ToString().Trim()

                    'ControllerList tab
                    tabFuControllerList.Text = drLanguage("tabFuControllerList").ToString().Trim()

                    'FunctionList tab
                    tabFuFunctionList.Text = drLanguage("tabFuFunctionList").ToString().Trim()

                    'Date/Time tab
                    tabFuDateTime.Text = drLanguage("tabFuDateTime").ToString().Trim()
                    lblFuDate.Text = drLanguage("lblFuDate").ToString().Trim()
                    lblFuTime.Text = drLanguage("lblFuTime").ToString().Trim()

                    'Initialization tab
                    tabFuInitialization.Text = drLanguage("tabFuInitialization").ToString().Trim()
                    lblFuInitializationType.Text = drLanguage("lblFuInitializationType").ToString().Trim()

                    'Function button
                    btFunction.Text = drLanguage("btFunction").ToString().Trim()

                ElseIf dtLangIndex.TableName = "SetupFormMessage" Then

                    ' SetupFormMessage supplies the message strings for this form. They are stored
                    ' in variables rather than shown now, so this branch does not depend on any
                    ' other table having been read first.
                    msg0001 = drLanguage("msg0001").ToString().Trim()  'This Controller is exist. Please use another one.
                    msg0002 = drLanguage("msg0002").ToString().Trim()  'The IP and Port for this controller has been used right now. 

                    msg0003 = drLanguage("msg0003").ToString().Trim()  'Duplicate ControllerID. Please try another one. 
                    msg0004 = drLanguage("msg0004").ToString().Trim()  'No Selected Controller. 
                    msg0005 = drLanguage("msg0005").ToString().Trim()  'Controller is not exist. Information had been modified by others users.
                    msg0006 = drLanguage("msg0006").ToString().Trim()  'Are you sure to delete this Controller?
                    msg0007 = drLanguage("msg0007").ToString().Trim()  'Are you sure to discard the change data?
                    msg0008 = drLanguage("msg0008").ToString().Trim()  ' Controller can not be found. Please check the connection.
                    msg0009 = drLanguage("msg0009").ToString().Trim()  'This Controller is offline. Please try again later.
                    msg0010 = drLanguage("msg0010").ToString().Trim()  'Can not set up connection with this Controller. it may be offline or wrong ControllerID.                     
                    msg0011 = drLanguage("msg0011").ToString().Trim()  'Outputs of doors have been used by another devices. Please recheck.

                    msg0012 = drLanguage("msg0012").ToString().Trim()  'Please use the other ControllerID. 
                    ' The texts of the field checks (SetError).
                    msg0013 = drLanguage("msg0013").ToString().Trim()
                    ' Only the keys listed here are read, so extra columns in the XML are ignored.
                    ' The numbering skips 0015 to 0017, 0023 to 0028 and 0037 to 0038, and 0049
                    ' and 0050 are read further down with the expansion-board texts.
                    msg0014 = drLanguage("msg0014").ToString().Trim()
                    msg0018 = drLanguage("msg0018").ToString().Trim()
                    msg0019 = drLanguage("msg0019").ToString().Trim()
                    msg0020 = drLanguage("msg0020").ToString().Trim()
                    msg0021 = drLanguage("msg0021").ToString().Trim()
                    msg0022 = drLanguage("msg0022").ToString().Trim()
                    msg0029 = drLanguage("msg0029").ToString().Trim()
                    msg0030 = drLanguage("msg0030").ToString().Trim()
                    msg0031 = drLanguage("msg0031").ToString().Trim()
                    msg0032 = drLanguage("msg0032").ToString().Trim()
                    msg0033 = drLanguage("msg0033").ToString().Trim()
                    msg0034 = drLanguage("msg0034").ToString().Trim()
                    msg0035 = drLanguage("msg0035").ToString().Trim()
                    msg0036 = drLanguage("msg0036").ToString().Trim()
                    msg0039 = drLanguage("msg0039").ToString().Trim()
                    msg0040 = drLanguage("msg0040").ToString().Trim()
                    msg0041 = drLanguage("msg0041").ToString().Trim()
                    msg0042 = drLanguage("msg0042").ToString().Trim()
                    msg0043 = drLanguage("msg0043").ToString().Trim()
                    msg0044 = drLanguage("msg0044").ToString().Trim()
                    msg0045 = drLanguage("msg0045").ToString().Trim()
                    msg0046 = drLanguage("msg0046").ToString().Trim()
                    msg0047 = drLanguage("msg0047").ToString().Trim()
                    msg0048 = drLanguage("msg0048").ToString().Trim()
                    msg0061 = drLanguage("msg0061").ToString().Trim()

                    ' Expansion-board messages use the 01xx range. msg0049 and msg0050 are read
                    ' among them rather than in numeric order, which has no effect because each
                    ' assignment stands alone.
                    msg0101 = drLanguage("msg0101").ToString().Trim()  'This expansion board is already exist. Please use another one.

                    msg0102 = drLanguage("msg0102").ToString().Trim()  'No Selected ExpansionBoard. Please re-select another ExpansionBoard and try again.
                    msg0103 = drLanguage("msg0103").ToString().Trim()  'The expansion board is not exist. Please re-select another ExpansionBoard and try again.
                    msg0049 = drLanguage("msg0049").ToString().Trim() 'please check on EXP board function on hardware.
                    msg0050 = drLanguage("msg0050").ToString().Trim() 'Are you sure to delete this ExpansionBoard?

                    msg0071 = drLanguage("msg0071").ToString().Trim() 'Door, reader or io is used by other devices.

                    msg0081 = drLanguage("msg0081").ToString().Trim()  'Please input Fingerprint Device information.

                    msg0082 = drLanguage("msg0082").ToString().Trim()  'Please click [Connection Test] button to make sure connection to Fingerprint Device.
                    ' Reader messages use 02xx, exit-button messages 03xx and input messages 05xx.
                    ' Each follows the same pattern of one variable per key.
                    msg0201 = drLanguage("msg0201").ToString().Trim()  'Reader is not exist. Please select another Reader and try agian.
                    msg0202 = drLanguage("msg0202").ToString().Trim()  'Modify the Readers that has been modified by others users.

                    msg0301 = drLanguage("msg0301").ToString().Trim()  'Exit Button is no existed. Please re-select another Exit Button and try again.
                    
                    msg0501 = drLanguage("msg0501").ToString().Trim()  'Input is no existed. Please re-select another Input and try again.

                    ' The 16xx texts cover time-zone validation and the 17xx texts cover
                    ' controller functions such as mass commands, initialization and date-time
                    ' synchronisation. They are loaded here together with the rest of the form's
                    ' messages.
                    msg1601 = drLanguage("msg1601").ToString().Trim()  'TimeZone must be had one day as least.
                    msg1602 = drLanguage("msg1602").ToString().Trim()  'Overlapping the same TimeZone Activation Time!
                    msg1603 = drLanguage("msg1603").ToString().Trim()  'Start Time must small than End Time.

                    msg1611 = drLanguage("msg1611").ToString().Trim()  'Name can NOT be empty. 
                    msg1612 = drLanguage("msg1612").ToString().Trim()  'Description can NOT be empty.

                    msg1621 = drLanguage("msg1621").ToString().Trim()  'Same Start Time.
                    msg1622 = drLanguage("msg1622").ToString().Trim()  'Same End Time.

                    msg1701 = drLanguage("msg1701").ToString().Trim()  'Get current Controller Row fail.
                    msg1702 = drLanguage("msg1702").ToString().Trim()  'Controller does NOT connect..
                    msg1703 = drLanguage("msg1703").ToString().Trim()  'Is about to distribute mass commands. Are you sure to process?
                    msg1704 = drLanguage("msg1704").ToString().Trim()  'WARNING : The process of initialization will take a long time to re-set all hardware parameters. Please use this function with caution and make sure it is safe to do on hardware. Is about to process initialization. Are you sure to process?
                    msg1721 = drLanguage("msg1721").ToString().Trim() 'The Controller is no latest firmware version for syncronize date time, please re-upload the latest firmware for controller and try again.'

                    ' msg1901 has no inline note, so its wording is defined only by the XML.
                    msg1901 = drLanguage("msg1901").ToString().Trim()


                ElseIf dtLangIndex.TableName = "CommonItem" Then

                    ' CommonItem rows use descriptive column names such as Disable or ExpBoard,
                    ' while the variables are numbered. The pairing is fixed by these lines: after
                    ' this branch runs, cit0000 holds the Disable text, cit0001 the Enable text,
                    ' and cit0011 to cit0020 the device-type names in the order shown.
                    cit0000 = drLanguage("Disable").ToString().Trim()
                    cit0001 = drLanguage("Enable").ToString().Trim()
                    cit0011 = drLanguage("Controller").ToString().Trim()
                    cit0012 = drLanguage("Door").ToString().Trim()
                    cit0013 = drLanguage("Reader").ToString().Trim()
                    cit0014 = drLanguage("Input").ToString().Trim()
                    cit0015 = drLanguage("Output").ToString().Trim()
                    cit0016 = drLanguage("ExitButton").ToString().Trim()
                    cit0017 = drLanguage("DoorContact").ToString().Trim()
                    cit0018 = drLanguage("DoorLock").ToString().Trim()
                    cit0019 = drLanguage("AlarmDevice").ToString().Trim()
                    cit0020 = drLanguage("ExpBoard").ToString().Trim()

                    'Setup Form Common Item
                ElseIf dtLangIndex.TableName = "SetupFormItem" Then

                    ' SetupFormItem strings are stored first and then pushed into the radio groups
                    ' and the checklist at the end of this branch. Those controls are only
                    ' relabelled or filled when this table is present and has a row.
                    itm0001 = drLanguage("itm0001").ToString().Trim()
                    itm0002 = drLanguage("itm0002").ToString().Trim()
                    'floor
                    itm0011 = drLanguage("itm0011").ToString().Trim()
                    itm0012 = drLanguage("itm0012").ToString().Trim()
                    'RS-485_Connection
                    itm0021 = drLanguage("itm0021").ToString().Trim()
                    itm0022 = drLanguage("itm0022").ToString().Trim()
                    itm0023 = drLanguage("itm0023").ToString().Trim()
                    itm0031 = drLanguage("itm0031").ToString().Trim()
                    itm0032 = drLanguage("itm0032").ToString().Trim()
                    itm0033 = drLanguage("itm0033").ToString().Trim()
                    itm0034 = drLanguage("itm0034").ToString().Trim()
                    itm0035 = drLanguage("itm0035").ToString().Trim()
                    itm0036 = drLanguage("itm0036").ToString().Trim()
                    itm0037 = drLanguage("itm0037").ToString().Trim()
                    itm0038 = drLanguage("itm0038").ToString().Trim()
                    itm0051 = drLanguage("itm0051").ToString().Trim()
                    itm0052 = drLanguage("itm0052").ToString().Trim()
                    itm0053 = drLanguage("itm0053").ToString().Trim()
                    itm0061 = drLanguage("itm0061").ToString().Trim()
                    itm0062 = drLanguage("itm0062").ToString().Trim()
                    itm0063 = drLanguage("itm0063").ToString().Trim()
                    itm0064 = drLanguage("itm0064").ToString().Trim()
                    itm0065 = drLanguage("itm0065").ToString().Trim()
                    itm0066 = drLanguage("itm0066").ToString().Trim()
                    itm0067 = drLanguage("itm0067").ToString().Trim()
                    itm0068 = drLanguage("itm0068").ToString().Trim()
                    itm0069 = drLanguage("itm0069").ToString().Trim()

                    'Reader Setup Form Common Item
                    itm1001 = drLanguage("itm1001").ToString().Trim()
                    itm1002 = drLanguage("itm1002").ToString().Trim()
                    itm1003 = drLanguage("itm1003").ToString().Trim()
                    itm1101 = drLanguage("itm1101").ToString().Trim()
                    itm1102 = drLanguage("itm1102").ToString().Trim()
                    itm1103 = drLanguage("itm1103").ToString().Trim()
                    itm1201 = drLanguage("itm1201").ToString().Trim()
                    itm1202 = drLanguage("itm1202").ToString().Trim()

                    'Time Initialization List.
                    itm1150 = drLanguage("itm1150").ToString().Trim()
                    ' The twelve time-initialization strings itm1150 to itm1161 are kept in
                    ' variables and also added to clbFuInitialization below, in this same order.
                    itm1151 = drLanguage("itm1151").ToString().Trim()
                    itm1152 = drLanguage("itm1152").ToString().Trim()
                    itm1153 = drLanguage("itm1153").ToString().Trim()
                    itm1154 = drLanguage("itm1154").ToString().Trim()
                    itm1155 = drLanguage("itm1155").ToString().Trim()
                    itm1156 = drLanguage("itm1156").ToString().Trim()
                    itm1157 = drLanguage("itm1157").ToString().Trim()
                    itm1158 = drLanguage("itm1158").ToString().Trim()
                    itm1159 = drLanguage("itm1159").ToString().Trim()
                    itm1160 = drLanguage("itm1160").ToString().Trim()
                    itm1161 = drLanguage("itm1161").ToString().Trim()

                    'BridgeID
                    itm1162 = drLanguage("itm1162").ToString().Trim()
                    'VideoServerchannel
                    itm1171 = drLanguage("itm1171").ToString().Trim()
                    itm1172 = drLanguage("itm1172").ToString().Trim()

                    'RemoteExit
                    itm2001 = drLanguage("itm2001").ToString().Trim()
                    itm2002 = drLanguage("itm2002").ToString().Trim()
                    itm2003 = drLanguage("itm2003").ToString().Trim()
                    itm2011 = drLanguage("itm2011").ToString().Trim()
                    itm2012 = drLanguage("itm2012").ToString().Trim()
                    itm2013 = drLanguage("itm2013").ToString().Trim()
                    itm2021 = drLanguage("itm2021").ToString().Trim()

                    'Fingerprint Device model
                    itmD2SDT2 = drLanguage("itmD2SDT2").ToString().Trim()
                    itmD2SDT1 = drLanguage("itmD2SDT1").ToString().Trim()

                    ' Device-model keys are read in descending order within each group. Each
                    ' assignment stands alone, so their order does not matter, but every key
                    ' listed must exist as a column.
                    itmD8XDT8 = drLanguage("itmD8XDT8").ToString().Trim()
                    itmD8XDT7 = drLanguage("itmD8XDT7").ToString().Trim()
                    itmD8XDT6 = drLanguage("itmD8XDT6").ToString().Trim()
                    itmD8XDT5 = drLanguage("itmD8XDT5").ToString().Trim()
                    itmD8XDT4 = drLanguage("itmD8XDT4").ToString().Trim()

                    itmD4XDT4 = drLanguage("itmD4XDT4").ToString().Trim()
                    itmD4XDT3 = drLanguage("itmD4XDT3").ToString().Trim()
                    itmD4XDT2 = drLanguage("itmD4XDT2").ToString().Trim()

                    itmD2XDT1 = drLanguage("itmD2XDT1").ToString().Trim()
                    itmD2XDT2 = drLanguage("itmD2XDT2").ToString().Trim()


                    'modify radio button value.
                    rgpFuFunction.Properties.Items.Item(0).Description = itm1103
                    ' Radio items are matched by position, not by key order: item 0 gets itm1103,
                    ' item 1 gets itm1101 and item 2 gets itm1102. rgpFuFunction must already hold
                    ' at least three items, or Items.Item throws and the rest of this branch,
                    ' including the checklist fill, is skipped.
                    rgpFuFunction.Properties.Items.Item(1).Description = itm1101
                    rgpFuFunction.Properties.Items.Item(2).Description = itm1102

                    ' rgpFuDateTime needs at least two items. Item 0 is captioned with itm1201 and
                    ' item 1 with itm1202.
                    rgpFuDateTime.Properties.Items.Item(0).Description = itm1201
                    rgpFuDateTime.Properties.Items.Item(1).Description = itm1202

                    ' The checklist is appended to and is not cleared here. Twelve entries,
                    ' itm1150 through itm1161 in that order, are added per SetupFormItem row, so a
                    ' second call of LoadLanguageXml on the same form leaves twenty-four entries,
                    ' with the earlier language's twelve first.
                    clbFuInitialization.Items.Add(itm1150)
                    clbFuInitialization.Items.Add(itm1151)
                    clbFuInitialization.Items.Add(itm1152)
                    clbFuInitialization.Items.Add(itm1153)
                    clbFuInitialization.Items.Add(itm1154)
                    clbFuInitialization.Items.Add(itm1155)
                    clbFuInitialization.Items.Add(itm1156)
                    clbFuInitialization.Items.Add(itm1157)
                    clbFuInitialization.Items.Add(itm1158)
                    clbFuInitialization.Items.Add(itm1159)
                    clbFuInitialization.Items.Add(itm1160)
                    clbFuInitialization.Items.Add(itm1161)


                    'BasicInfomation Form Message
                ElseIf dtLangIndex.TableName = "BasicInformationFormMessage" Then

                    ' msg0601 is read from the msg0004 column of the BasicInformationFormMessage
                    ' table. That is a different table from the SetupFormMessage one that fills
                    ' msg0004, so the two variables can hold different texts.
                    msg0601 = drLanguage("msg0004").ToString().Trim()  'Controller does not exist, please create or search controller first.. 

                ElseIf dtLangIndex.TableName = "commonMessage" Then

                    ' The commonMessage branch fills the permission-denied and firmware-upgrade
                    ' texts and the general 09xx connection and operation results.
                    ' msgNeedFWUpgrade has no inline note, so its wording comes only from the XML.
                    msgUserPermissionDeny = drLanguage("msgUserPermissionDeny").ToString().Trim()  'You have no permission to use this function.. 
                    msgNeedFWUpgrade = drLanguage("msgNeedFWUpgrade").ToString().Trim()

                    msg0901 = drLanguage("msg0901").ToString().Trim()  'The connection is lost.. 
                    msg0902 = drLanguage("msg0902").ToString().Trim()  'This operation is success.
                    msg0903 = drLanguage("msg0903").ToString().Trim()  'This operation is failt. please run the same procedures later again.  
                    msg0904 = drLanguage("msg0904").ToString().Trim()  'The connection is fail. please recheck your controller setting.
                    msg0905 = drLanguage("msg0905").ToString().Trim()  'The function right is error. please check license file.

                End If
            Next
        Next
        Finally

        ' EndUpdate runs once for the BeginUpdate above, on success or failure, so the layout
        ' group recomputes sizes for the new captions in a single pass.
        LayoutControlGroup.EndUpdate()

        ' The cursor is set back here whether or not every table and row was applied without an
        ' exception.
        Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

End Class

-- The suite's database (SQL Server): every table the programs read or write, with the rows a first start needs.
-- Load it with sqlcmd (or the stand-in's runner) into the database named in Setup.xml.

-- CyteTecon: application users, their program permissions and scope, and the connection log

CREATE TABLE Security_User_Master (
    UserID nvarchar(50) NOT NULL PRIMARY KEY,
    UserName nvarchar(100) NULL,
    UserPassword nvarchar(100) NULL,
    UserAdmin nvarchar(1) NULL,
    UserType nvarchar(1) NULL,
    UserMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Security_User_Detail (
    UserID nvarchar(50) NOT NULL,
    UserApplication nvarchar(10) NOT NULL,
    UserApplicationName nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Security_User_Auth_AreaFloor (
    UserID nvarchar(50) NOT NULL,
    Auth_AreaFloor nvarchar(200) NOT NULL
)
GO

CREATE TABLE Security_User_Auth_Company (
    UserID nvarchar(50) NOT NULL,
    Auth_Company nvarchar(100) NOT NULL
)
GO

CREATE TABLE Security_User_Auth_AccessRight (
    UserID nvarchar(50) NOT NULL,
    Auth_AccessRight nvarchar(100) NOT NULL
)
GO

CREATE TABLE App_Connect_Log (
    ConLog_IPAddress nvarchar(50) NULL,
    ConLog_ID nvarchar(50) NULL,
    ConLog_ID_Name nvarchar(100) NULL,
    ConLog_Operation nvarchar(200) NULL,
    ConLog_ConType nvarchar(20) NULL,
    ConLog_ConDateTime nvarchar(20) NULL,
    ConLog_UpdateDateTime nvarchar(8) NULL
)
GO

-- The administrator (password admin), with every program (0-10) and every area, company and access right.
INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType, UserMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)
VALUES (N'admin', N'Administrator', N'admin', N'1', N'1', N'', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
GO

INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'0', N'0', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'1', N'1', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'2', N'2', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'3', N'3', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'4', N'4', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'5', N'5', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'6', N'6', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'7', N'7', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'8', N'8', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'9', N'9', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP) VALUES (N'admin', N'10', N'10', N'2015-01-01 00:00:00', N'admin', N'127.0.0.1')
GO

INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES (N'admin', N'ALL')
INSERT INTO Security_User_Auth_Company (UserID, Auth_Company) VALUES (N'admin', N'ALL')
INSERT INTO Security_User_Auth_AccessRight (UserID, Auth_AccessRight) VALUES (N'admin', N'ALL')
GO

-- 004_CyteTec (comm module): controllers, their queued commands and status, the events they send, and the
-- tables the controller commands are built from

CREATE TABLE System_Device (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DeviceName nvarchar(100) NULL,
    DeviceIP nvarchar(100) NULL,
    DeviceSubnet nvarchar(100) NULL,
    DeviceGateway nvarchar(100) NULL,
    DeviceMAC nvarchar(100) NULL,
    DevicePort nvarchar(100) NULL,
    DeviceWebPort nvarchar(100) NULL,
    DeviceType nvarchar(100) NULL,
    DeviceVersion nvarchar(100) NULL,
    FirmwareVersion nvarchar(100) NULL,
    DeviceEventOverwrite nvarchar(100) NULL,
    DeviceGlobalID nvarchar(100) NULL,
    DeviceEnable nvarchar(100) NULL,
    DevicePassword nvarchar(100) NULL,
    DeviceLocalID nvarchar(100) NULL,
    DeviceDoorControlType nvarchar(100) NULL,
    ExpansionBoardUse nvarchar(100) NULL,
    DeviceMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Comm_Send_Packet (
    PacketIDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SenderIPAddress nvarchar(100) NULL,
    DestIPAddress nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    PacketCommand nvarchar(100) NULL,
    PacketData1 nvarchar(max) NULL,
    PacketData2 nvarchar(max) NULL,
    PacketData3 nvarchar(max) NULL,
    PacketData4 nvarchar(max) NULL,
    PacketData5 nvarchar(max) NULL,
    PacketStatus nvarchar(100) NULL,
    PacketResult nvarchar(100) NULL
)
GO

CREATE TABLE Comm_Device_Status (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DeviceName nvarchar(100) NULL,
    DeviceIP nvarchar(100) NULL,
    DeviceType nvarchar(100) NULL,
    ConnectionStatus nvarchar(100) NULL,
    CommunicationStatus nvarchar(100) NULL,
    CommActivated nvarchar(100) NULL,
    Log4Status nvarchar(100) NULL,
    Log2Status nvarchar(100) NULL,
    LogOutputStatus nvarchar(100) NULL,
    LogArmStatus nvarchar(100) NULL,
    LogExp4Status1 nvarchar(100) NULL,
    LogExp4Status2 nvarchar(100) NULL,
    LogExp4Status3 nvarchar(100) NULL,
    LogExp4Status4 nvarchar(100) NULL,
    LogExp2Status1 nvarchar(100) NULL,
    LogExp2Status2 nvarchar(100) NULL,
    LogExp2Status3 nvarchar(100) NULL,
    LogExp2Status4 nvarchar(100) NULL,
    LogExpAEInput4Status1 nvarchar(100) NULL,
    LogExpAEInput4Status2 nvarchar(100) NULL,
    LogExpAEInput2Status1 nvarchar(100) NULL,
    LogExpAEInput2Status2 nvarchar(100) NULL,
    LogExpREOutputStatus1 nvarchar(100) NULL,
    LogExpREOutputStatus2 nvarchar(100) NULL,
    LogExpREInput2Status1 nvarchar(100) NULL,
    LogExpREInput2Status2 nvarchar(100) NULL
)
GO

CREATE TABLE Log_Device_Normal (
    LogIDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LogDate nvarchar(100) NULL,
    LogTime nvarchar(100) NULL,
    LogType nvarchar(100) NULL,
    LogStatus nvarchar(100) NULL,
    LogStatusName nvarchar(100) NULL,
    LogSystemWorkID nvarchar(100) NULL,
    LogDeviceID nvarchar(100) NULL,
    LogDeviceName nvarchar(100) NULL,
    LogReaderID nvarchar(100) NULL,
    LogReaderName nvarchar(100) NULL,
    LogDoorName nvarchar(100) NULL,
    LogInputMode nvarchar(100) NULL,
    LogInputID nvarchar(100) NULL,
    LogInputName nvarchar(100) NULL,
    LogLocationArea nvarchar(100) NULL,
    LogLocationFloor nvarchar(100) NULL,
    LogRFID nvarchar(100) NULL,
    LogIDType nvarchar(100) NULL,
    LogAuthType nvarchar(100) NULL,
    LogIDCredit nvarchar(100) NULL,
    LogPersonID nvarchar(100) NULL,
    LogPersonLastName nvarchar(100) NULL,
    LogCompanyName nvarchar(100) NULL,
    LogDepartmentName nvarchar(100) NULL,
    LogTitleName nvarchar(100) NULL,
    Log4Status nvarchar(100) NULL,
    Log2Status nvarchar(100) NULL,
    LogOutputStatus nvarchar(100) NULL,
    LogArmStatus nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL
)
GO

CREATE TABLE Log_Device_Normal_View (
    LogIDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LogDate nvarchar(100) NULL,
    LogTime nvarchar(100) NULL,
    LogType nvarchar(100) NULL,
    LogStatus nvarchar(100) NULL,
    LogStatusName nvarchar(100) NULL,
    LogSystemWorkID nvarchar(100) NULL,
    LogDeviceID nvarchar(100) NULL,
    LogDeviceName nvarchar(100) NULL,
    LogReaderID nvarchar(100) NULL,
    LogReaderName nvarchar(100) NULL,
    LogDoorName nvarchar(100) NULL,
    LogInputMode nvarchar(100) NULL,
    LogInputID nvarchar(100) NULL,
    LogInputName nvarchar(100) NULL,
    LogLocationArea nvarchar(100) NULL,
    LogLocationFloor nvarchar(100) NULL,
    LogRFID nvarchar(100) NULL,
    LogIDType nvarchar(100) NULL,
    LogAuthType nvarchar(100) NULL,
    LogIDCredit nvarchar(100) NULL,
    LogPersonID nvarchar(100) NULL,
    LogPersonLastName nvarchar(100) NULL,
    LogCompanyName nvarchar(100) NULL,
    LogDepartmentName nvarchar(100) NULL,
    LogTitleName nvarchar(100) NULL,
    Log4Status nvarchar(100) NULL,
    Log2Status nvarchar(100) NULL,
    LogOutputStatus nvarchar(100) NULL,
    LogArmStatus nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Reader (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    ReaderName nvarchar(100) NULL,
    ReaderGlobalControllerID nvarchar(100) NULL,
    ReaderGlobalReaderID nvarchar(100) NULL,
    ReaderNotification nvarchar(100) NULL,
    ReaderEnable nvarchar(100) NULL,
    ReaderInOut nvarchar(100) NULL,
    ReaderFuncType nvarchar(100) NULL,
    ReaderMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Reader_Function (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    ReaderWiegandType nvarchar(100) NULL,
    ReaderAccessEnable nvarchar(100) NULL,
    ReaderAccessLevel nvarchar(100) NULL,
    ReaderMode nvarchar(100) NULL,
    ReaderModeLevel nvarchar(100) NULL,
    ReaderPINLevel nvarchar(100) NULL,
    ReaderTimeschedule nvarchar(100) NULL,
    ReaderModeTimeschedule nvarchar(100) NULL,
    ReaderVisitorLevel nvarchar(100) NULL,
    ReaderArmDisarmLevel nvarchar(100) NULL,
    ReaderArmDisarmDelayTime nvarchar(100) NULL,
    ReaderArmDisarmDelayTimeEnable nvarchar(100) NULL,
    ReaderAntipassbackEnable nvarchar(100) NULL,
    ReaderAntipassbackType nvarchar(100) NULL,
    ReaderAntipassbackLevel nvarchar(100) NULL,
    ReaderAntipassbackModeLevel nvarchar(100) NULL,
    ReaderAntipassbackTimedDelay nvarchar(100) NULL,
    ReaderAntipassbackTimedDelayEnable nvarchar(100) NULL,
    ReaderSupervisedEnable nvarchar(100) NULL,
    ReaderSupervisedData nvarchar(100) NULL,
    ReaderDuressEnable nvarchar(100) NULL,
    ReaderDuressCode nvarchar(100) NULL,
    ReaderCountEnable nvarchar(100) NULL,
    ReaderCountType nvarchar(100) NULL,
    ReaderCount nvarchar(100) NULL,
    ReaderTryOutAlarmEnable nvarchar(100) NULL,
    ReaderTryOutAlarmCount nvarchar(100) NULL,
    ReaderTryOutAlarmResetTime nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Door (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DoorID nvarchar(100) NULL,
    DoorName nvarchar(100) NULL,
    DoorLocationArea nvarchar(100) NULL,
    DoorLocationFloor nvarchar(100) NULL,
    DoorEntryReader nvarchar(100) NULL,
    DoorExitReader nvarchar(100) NULL,
    DoorExit nvarchar(100) NULL,
    DoorContact nvarchar(100) NULL,
    DoorRelay nvarchar(100) NULL,
    DoorEnable nvarchar(100) NULL,
    DoorMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Global_AntiPassback (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DoorID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    APBSystemWorkID nvarchar(100) NULL,
    APBDeviceID nvarchar(100) NULL,
    APBGlobalDeviceID nvarchar(100) NULL,
    APBDoorID nvarchar(100) NULL,
    APBReaderID nvarchar(100) NULL,
    APBPermitDeny nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Output (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    OutputID nvarchar(100) NULL,
    OutputName nvarchar(100) NULL,
    OutputTimeschedule nvarchar(100) NULL,
    OutputTimescheduleOption nvarchar(100) NULL,
    OutputLocationArea nvarchar(100) NULL,
    OutputLocationFloor nvarchar(100) NULL,
    OutputType nvarchar(100) NULL,
    OutputEnable nvarchar(100) NULL,
    OutputMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Output_Group_List (
    OutputGroupCode nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    OutputGroupSystemWorkID nvarchar(100) NULL,
    OutputGroupDeviceID nvarchar(100) NULL,
    OutputSetUpID nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Output_Group_Set_Up_List (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    OutputGroupSetUpID nvarchar(100) NULL,
    OutputGroupSetUpLocalGlobal nvarchar(100) NULL,
    OutputID nvarchar(100) NULL,
    OutputSystemWorkID nvarchar(100) NULL,
    OutputDeviceID nvarchar(100) NULL,
    OutputMode nvarchar(100) NULL,
    OutputONTime nvarchar(100) NULL,
    OutputOFFTime nvarchar(100) NULL,
    OutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Event_Local_Output_Time (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    EventType nvarchar(100) NULL,
    EventID nvarchar(100) NULL,
    EventNo nvarchar(100) NULL,
    LocalOutputID nvarchar(100) NULL,
    LocalOutputMode nvarchar(100) NULL,
    LocalOutputONTime nvarchar(100) NULL,
    LocalOutputOFFTime nvarchar(100) NULL,
    LocalOutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Event_Global_Output_Time (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    EventType nvarchar(100) NULL,
    EventID nvarchar(100) NULL,
    EventNo nvarchar(100) NULL,
    GlobalDeviceID nvarchar(100) NULL,
    GlobalOutputID nvarchar(100) NULL,
    GlobalOutputMode nvarchar(100) NULL,
    GlobalOutputONTime nvarchar(100) NULL,
    GlobalOutputOFFTime nvarchar(100) NULL,
    GlobalOutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Input (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL,
    InputName nvarchar(100) NULL,
    InputLocationArea nvarchar(100) NULL,
    InputLocationFloor nvarchar(100) NULL,
    InputOPType nvarchar(100) NULL,
    InputType nvarchar(100) NULL,
    InputNONC nvarchar(100) NULL,
    InputDoorContactOutput nvarchar(100) NULL,
    InputDoorOpenAlarmEnable nvarchar(100) NULL,
    InputDoorOpenAlarmDelayTime nvarchar(100) NULL,
    InputDoorForcedOpenAlarmEnable nvarchar(100) NULL,
    InputDoorForcedOpenAlarmDelayTime nvarchar(100) NULL,
    InputTimeschedule nvarchar(100) NULL,
    InputEnable nvarchar(100) NULL,
    InputNotification nvarchar(100) NULL,
    InputDoorContactAlarmEnable nvarchar(100) NULL,
    InputMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Input_Exp (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL,
    InputName nvarchar(100) NULL,
    InputLocationArea nvarchar(100) NULL,
    InputLocationFloor nvarchar(100) NULL,
    InputOPType nvarchar(100) NULL,
    InputType nvarchar(100) NULL,
    InputNONC nvarchar(100) NULL,
    InputDoorContactOutput nvarchar(100) NULL,
    InputDoorOpenAlarmEnable nvarchar(100) NULL,
    InputDoorOpenAlarmDelayTime nvarchar(100) NULL,
    InputDoorForcedOpenAlarmEnable nvarchar(100) NULL,
    InputDoorForcedOpenAlarmDelayTime nvarchar(100) NULL,
    InputTimeschedule nvarchar(100) NULL,
    ExpBoardType nvarchar(100) NULL,
    ExpBoardIndex nvarchar(100) NULL,
    InputEnable nvarchar(100) NULL,
    InputNotification nvarchar(100) NULL,
    InputDoorContactAlarmEnable nvarchar(100) NULL,
    InputMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Event_Input_Local_Link_Output_Time (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL,
    LocalOutputID nvarchar(100) NULL,
    LocalOutputMode nvarchar(100) NULL,
    LocalOutputONTime nvarchar(100) NULL,
    LocalOutputOFFTime nvarchar(100) NULL,
    LocalOutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Event_Input_Global_Link_Output_Time (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL,
    GlobalDeviceID nvarchar(100) NULL,
    GlobalOutputID nvarchar(100) NULL,
    GlobalOutputMode nvarchar(100) NULL,
    GlobalOutputONTime nvarchar(100) NULL,
    GlobalOutputOFFTime nvarchar(100) NULL,
    GlobalOutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE System_Timeschedule_Master (
    TimescheduleID nvarchar(100) NULL,
    TimescheduleName nvarchar(100) NULL,
    HolidayID_1 nvarchar(100) NULL,
    HolidayID_2 nvarchar(100) NULL,
    HolidayID_3 nvarchar(100) NULL,
    TimescheduleMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Timeschedule_Detail (
    TimescheduleID nvarchar(100) NULL,
    TimescheduleWeekID nvarchar(100) NULL,
    TimescheduleTime1S nvarchar(100) NULL,
    TimescheduleTime1E nvarchar(100) NULL,
    TimescheduleTime2S nvarchar(100) NULL,
    TimescheduleTime2E nvarchar(100) NULL,
    TimescheduleTime3S nvarchar(100) NULL,
    TimescheduleTime3E nvarchar(100) NULL,
    TimescheduleTime4S nvarchar(100) NULL,
    TimescheduleTime4E nvarchar(100) NULL,
    TimescheduleTime5S nvarchar(100) NULL,
    TimescheduleTime5E nvarchar(100) NULL,
    TimescheduleTime6S nvarchar(100) NULL,
    TimescheduleTime6E nvarchar(100) NULL,
    TimescheduleTime7S nvarchar(100) NULL,
    TimescheduleTime7E nvarchar(100) NULL,
    TimescheduleTime8S nvarchar(100) NULL,
    TimescheduleTime8E nvarchar(100) NULL,
    TimescheduleTime9S nvarchar(100) NULL,
    TimescheduleTime9E nvarchar(100) NULL,
    TimescheduleTime10S nvarchar(100) NULL,
    TimescheduleTime10E nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Holiday_Detail (
    HolidayID nvarchar(100) NULL,
    HolidayDate nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_AccessRight_Detail (
    AccessRightID nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    DoorID nvarchar(100) NULL,
    TimescheduleID nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person (
    PersonID nvarchar(100) NULL,
    PersonLastName nvarchar(100) NULL,
    PersonFirstName nvarchar(100) NULL,
    CompanyID nvarchar(100) NULL,
    CompanyName nvarchar(100) NULL,
    DepartmentID nvarchar(100) NULL,
    DepartmentName nvarchar(100) NULL,
    TitleID nvarchar(100) NULL,
    TitleName nvarchar(100) NULL,
    PersonPhoto image NULL,
    PersonEmail nvarchar(100) NULL,
    PersonOfficeNo nvarchar(100) NULL,
    PersonHomeNo nvarchar(100) NULL,
    PersonMobileNo nvarchar(100) NULL,
    PersonSocialNo nvarchar(100) NULL,
    PersonCarNo nvarchar(100) NULL,
    PersonNationality nvarchar(100) NULL,
    PersonAddress nvarchar(400) NULL,
    PersonETC nvarchar(200) NULL,
    PersonMemo nvarchar(max) NULL,
    PersonRegistrationDate nvarchar(100) NULL,
    PersonExpirationDate nvarchar(8) NULL,
    LastAccessDateTime nvarchar(100) NULL,
    LastAccessLocation nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Cardholder (
    PersonID nvarchar(100) NULL,
    IDIndex nvarchar(100) NULL,
    IDRF nvarchar(100) NULL,
    IDRFUSE nvarchar(100) NULL,
    IDPassword nvarchar(100) NULL,
    IDType nvarchar(100) NULL,
    IDStop nvarchar(100) NULL,
    IDMode nvarchar(100) NULL,
    IDAccessLevel nvarchar(100) NULL,
    IDAccessModeLevel nvarchar(100) NULL,
    IDAccessPINLevel nvarchar(100) NULL,
    IDVisitorLevel nvarchar(100) NULL,
    IDArmDisarmLevel nvarchar(100) NULL,
    IDValidDateStartEnable nvarchar(100) NULL,
    IDValidDateStart nvarchar(100) NULL,
    IDValidDateEndEnable nvarchar(100) NULL,
    IDValidDateEnd nvarchar(100) NULL,
    IDAntipassbackEnable nvarchar(100) NULL,
    IDAntipassbackMode nvarchar(100) NULL,
    IDAntipassbackLevel nvarchar(100) NULL,
    IDAntipassbackModeLevel nvarchar(100) NULL,
    IDCreditEnable nvarchar(100) NULL,
    IDCredit nvarchar(100) NULL,
    IDOutputEnable nvarchar(100) NULL,
    IDOutputID nvarchar(100) NULL,
    IDAccessRightID1 nvarchar(100) NULL,
    IDAccessRightID2 nvarchar(100) NULL,
    IDAccessRightID3 nvarchar(100) NULL,
    IDAccessRightID4 nvarchar(100) NULL,
    IDAccessRightID5 nvarchar(100) NULL,
    IDAccessRightID6 nvarchar(100) NULL,
    IDAccessRightID7 nvarchar(100) NULL,
    IDAccessRightID8 nvarchar(100) NULL,
    IDAccessRightID9 nvarchar(100) NULL,
    IDAccessRightID10 nvarchar(100) NULL,
    IDModeEnable nvarchar(100) NULL,
    IDMemo nvarchar(max) NULL,
    IndiAccessRightUse nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Visitor_VisitorEntryInfo (
    VisitorAccessCardRealNo nvarchar(100) NULL,
    EntryExitStatus nvarchar(100) NULL,
    VisitorAccessRight1 nvarchar(100) NULL,
    VisitorValidDateEnable nvarchar(100) NULL,
    VisitorValidDateStartDate nvarchar(100) NULL,
    VisitorValidDateStartTime nvarchar(100) NULL,
    VisitorValidDateEndDate nvarchar(100) NULL,
    VisitorValidDateEndTime nvarchar(100) NULL
)
GO

CREATE TABLE Fire_Alarm_Door_Group (
    FireAlarmCode nvarchar(100) NULL
)
GO

CREATE TABLE Fire_Alarm_Door_Group_Code (
    FireAlarmCode nvarchar(100) NULL,
    FireAlarmName nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL
)
GO

CREATE TABLE Fire_Alarm_Door_Group_List (
    FireAlarmCode nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    OutputID nvarchar(100) NULL
)
GO

CREATE TABLE Fire_Alarm_Relation_Device_Log (
    FireAlarmCode nvarchar(100) NULL,
    FireAlarmDescription nvarchar(100) NULL,
    FireAlarmDate nvarchar(100) NULL,
    FireAlarmTime nvarchar(100) NULL,
    Confirmed nvarchar(100) NULL
)
GO

CREATE TABLE Input_Relation_Output_Group_Code (
    InputRelationOutputGroupCode nvarchar(100) NULL,
    InputRelationOutputGroupName nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    InputID nvarchar(100) NULL,
    InputStatusType nvarchar(100) NULL
)
GO

CREATE TABLE Input_Relation_Output_Group_List (
    InputRelationOutputGroupCode nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    OutputID nvarchar(100) NULL,
    OutputMode nvarchar(100) NULL,
    OutputONTime nvarchar(100) NULL,
    OutputOFFTime nvarchar(100) NULL,
    OutputOperationCount nvarchar(100) NULL
)
GO

CREATE TABLE Input_Relation_Output_Device_Log (
    InputRelationCode nvarchar(100) NULL,
    InputRelationOPTime nvarchar(100) NULL,
    InputRelationDescription nvarchar(100) NULL,
    InputRelationDate nvarchar(100) NULL,
    InputRelationTime nvarchar(100) NULL,
    Confirmed nvarchar(100) NULL
)
GO

-- 010_ZalviRel (device information setup): the fingerprint and iris devices of a reader, read by CyteTecon
-- (the biometric comm modules started at each start), 003 and 005

CREATE TABLE System_Device_Reader_Fingerprint (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    ReaderEnable nvarchar(100) NULL,
    ReaderName nvarchar(100) NULL,
    FingerprintModel nvarchar(100) NULL,
    FingerprintDeviceID nvarchar(100) NULL,
    FingerprintIP nvarchar(100) NULL,
    FingerprintPort nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Reader_Iris (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    ReaderEnable nvarchar(100) NULL,
    ReaderName nvarchar(100) NULL,
    IrisModel nvarchar(100) NULL,
    IrisIP nvarchar(100) NULL,
    IrisSecurityID nvarchar(100) NULL,
    IrisUserID nvarchar(100) NULL,
    IrisPassword nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

-- 010_ZalviRel (device information setup): a controller's expansion boards (AE16 inputs, RE16 relays), its
-- global ID and reader types (deleted with the controller)

CREATE TABLE System_Device_ExpBoard (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ExpBoardType nvarchar(100) NULL,
    ExpBoardIndex nvarchar(100) NULL,
    ExpBoardAddress nvarchar(100) NULL,
    ExpBoardBaudRate nvarchar(100) NULL,
    ExpBoardName nvarchar(100) NULL,
    ExpBoardLocationArea nvarchar(100) NULL,
    ExpBoardLocationFloor nvarchar(100) NULL,
    ExpBoardMemo nvarchar(max) NULL,
    ExpBoardEnable nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Global_ID (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DeviceGlobalID nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Reader_Type (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL
)
GO

-- 010_ZalviRel (device information setup), its functions dialog: the output set-ups of a controller (their outputs
-- stand in System_Device_Output_Group_Set_Up_List), the global arm/disarm groups and the readers each reader arms

CREATE TABLE System_Device_Output_Group_Set_Up_Code (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    OutputGroupSetUpID nvarchar(100) NULL,
    OutputGroupSetUpName nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Global_ArmDisarm_Group (
    GlobalArmDisarmGroupIDX nvarchar(100) NULL,
    GlobalArmDisarmGroupName nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Global_Arm_Disarm (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DoorID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    RelatedSystemWorkID nvarchar(100) NULL,
    RelatedDeviceID nvarchar(100) NULL,
    RelatedGlobalDeviceID nvarchar(100) NULL,
    RelatedDoorID nvarchar(100) NULL,
    RelatedReaderID nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

-- 019 CalvaLix (event monitor): the expansion board outputs (its other columns stand in the tables above)

CREATE TABLE System_Device_Output_Exp (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ExpBoardType nvarchar(100) NULL,
    ExpBoardIndex nvarchar(100) NULL,
    OutputID nvarchar(100) NULL,
    OutputName nvarchar(100) NULL,
    OutputLocationArea nvarchar(100) NULL,
    OutputLocationFloor nvarchar(100) NULL,
    OutputType nvarchar(100) NULL,
    OutputEnable nvarchar(100) NULL,
    OutputTimeschedule nvarchar(100) NULL,
    OutputTimescheduleOption nvarchar(100) NULL,
    OutputMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(100) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

-- 014_SyriTec (management tools): the event-notification options (one row per reader, input and system event,
-- monitored and saved, no notification and no sound), companies and access rights

CREATE TABLE App_EventOption (
    EvtType nvarchar(10) NOT NULL,
    EvtStatus nvarchar(10) NOT NULL,
    EvtMonitoring nvarchar(1) NULL,
    EvtSave nvarchar(1) NULL,
    EvtNoti nvarchar(1) NULL,
    EvtSound nvarchar(1) NULL,
    EvtSoundType nvarchar(1) NULL
)
GO

INSERT INTO App_EventOption (EvtType, EvtStatus, EvtMonitoring, EvtSave, EvtNoti, EvtSound, EvtSoundType) VALUES
(N'0', N'00', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'01', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'02', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'03', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'04', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'05', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'06', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'07', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'08', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'09', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'10', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'11', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'12', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'13', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'14', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'15', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'16', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'17', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'18', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'19', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'20', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'21', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'22', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'23', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'24', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'25', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'26', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'27', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'28', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'29', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'30', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'31', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'32', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'33', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'34', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'35', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'36', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'37', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'38', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'39', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'40', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'41', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'42', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'48', N'1', N'1', N'0', N'0', N'N'),
(N'0', N'49', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'00', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'01', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'02', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'03', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'04', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'05', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'06', N'1', N'1', N'0', N'0', N'N'),
(N'1', N'07', N'1', N'1', N'0', N'0', N'N'),
(N'3', N'00', N'1', N'1', N'0', N'0', N'N'),
(N'3', N'01', N'1', N'1', N'0', N'0', N'N'),
(N'3', N'02', N'1', N'1', N'0', N'0', N'N'),
(N'3', N'70', N'1', N'1', N'0', N'0', N'N')
GO

CREATE TABLE Data_Company (
    CompanyID int IDENTITY(1,1) NOT NULL,
    CompanyName nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_AccessRight_Master (
    AccessRightID nvarchar(100) NOT NULL,
    AccessRightName nvarchar(100) NULL,
    AccessRightMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

-- 013_GalraLia (UC fingerprint comm server): the commands queued for the UC fingerprint terminals, the senders'
-- start/stop control, and the persons' UC fingerprint data
CREATE TABLE Comm_Send_Packet_Fingerprint_UC (
    PacketIDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SenderIPAddress nvarchar(100) NULL,
    TerminalID nvarchar(100) NULL,
    PacketCommand nvarchar(100) NULL,
    PacketData1 nvarchar(max) NULL,
    PacketData2 nvarchar(max) NULL,
    PacketData3 nvarchar(max) NULL,
    PacketData4 nvarchar(max) NULL,
    PacketData5 nvarchar(max) NULL,
    PacketStatus nvarchar(100) NULL,
    PacketResult nvarchar(100) NULL
)
GO

CREATE TABLE Comm_Control_Fingerprint_UC (
    SenderIPAddress nvarchar(100) NULL,
    CommCommand nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_UC (
    PersonID nvarchar(100) NULL,
    IDRF nvarchar(100) NULL,
    EnrollNo nvarchar(100) NULL,
    Password nvarchar(100) NULL,
    FingerprintUse bit NULL,
    FingerprintTemplate nvarchar(max) NULL
)
GO

-- 009_RenviTo (reports): the areas, floors and departments its filters list, and the card-holder management log it shows

CREATE TABLE Data_Area (
    AreaName nvarchar(100) NULL
)
GO

CREATE TABLE Data_AreaFloor (
    Floor nvarchar(100) NULL
)
GO

CREATE TABLE Data_Department (
    DepartmentID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DepartmentName nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE App_Cardholder_Mngt_Log (
    Cardholder_Mngt_UserID nvarchar(50) NULL,
    Cardholder_Mngt_UserName nvarchar(100) NULL,
    Cardholder_Mngt_IPAddress nvarchar(50) NULL,
    Cardholder_Mngt_DateTime nvarchar(20) NULL,
    Cardholder_Mngt_Type nvarchar(50) NULL,
    Cardholder_Mngt_Type_Name nvarchar(100) NULL,
    Cardholder_Mngt_CardholderID nvarchar(100) NULL,
    Cardholder_Mngt_Contents nvarchar(4000) NULL,
    Cardholder_Mngt_Remark nvarchar(4000) NULL,
    Cardholder_Mngt_UpdateDateTime nvarchar(8) NULL
)
GO

-- 011_BrabeLix (time and attendance): time rules, holiday groups, weekly schedules and their persons, work
-- exceptions and their codes, and the work data generated from the scans
CREATE TABLE Time_TimeRule (
    TimeRuleID int NOT NULL,
    TimeRuleName nvarchar(50) NULL,
    TimeRuleType nvarchar(10) NULL,
    TimeRuleInStartTime nvarchar(20) NULL,
    TimeRuleInEndTime nvarchar(20) NULL,
    TimeRuleOutStartTime nvarchar(20) NULL,
    TimeRuleOutEndTime nvarchar(20) NULL,
    TimeRuleBasicWorkTime nvarchar(20) NULL,
    TimeRuleMinWorkTime nvarchar(20) NULL,
    TimeRuleOneDayTime nvarchar(20) NULL,
    TimeRuleOverStartTime nvarchar(20) NULL,
    TimeRuleOverEndTime nvarchar(20) NULL,
    TimeRuleOverMinTime nvarchar(20) NULL,
    TimeRuleInOutException nvarchar(10) NULL,
    TimeRuleWorkExceptionStartTime1 nvarchar(20) NULL,
    TimeRuleWorkExceptionEndTime1 nvarchar(20) NULL,
    TimeRuleWorkExceptionStartTime2 nvarchar(20) NULL,
    TimeRuleWorkExceptionEndTime2 nvarchar(20) NULL,
    TimeRuleWorkExceptionStartTime3 nvarchar(20) NULL,
    TimeRuleWorkExceptionEndTime3 nvarchar(20) NULL,
    TimeRuleWorkExceptionStartTime4 nvarchar(20) NULL,
    TimeRuleWorkExceptionEndTime4 nvarchar(20) NULL,
    TimeRuleWorkExceptionStartTime5 nvarchar(20) NULL,
    TimeRuleWorkExceptionEndTime5 nvarchar(20) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_WorkOffDay (
    TimeWorkOffID int NOT NULL,
    TimeWorkOffName nvarchar(50) NULL,
    TimeWorkOffDate nvarchar(20) NULL,
    TimeWorkOffDateName nvarchar(50) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_WorkSch (
    TimeWorkSchID int NOT NULL,
    TimeWorkSchName nvarchar(50) NULL,
    TimeRuleIDofMon int NULL,
    TimeRuleIDofTue int NULL,
    TimeRuleIDofWed int NULL,
    TimeRuleIDofThr int NULL,
    TimeRuleIDofFri int NULL,
    TimeRuleIDofSat int NULL,
    TimeRuleIDofSun int NULL,
    TimeRuleIDofHol int NULL,
    TimeWorkOffID int NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_PersonWorkSch (
    TimeWorkSchID int NOT NULL,
    PersonID nvarchar(100) NULL,
    PersonLastName nvarchar(100) NULL,
    CompanyName nvarchar(100) NULL,
    DepartmentName nvarchar(100) NULL,
    TitleName nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_ExceptionWork (
    ExceptionID int NOT NULL,
    ExceptionName nvarchar(50) NULL,
    PersonID nvarchar(100) NULL,
    PersonLastName nvarchar(100) NULL,
    CompanyName nvarchar(100) NULL,
    DepartmentName nvarchar(100) NULL,
    TitleName nvarchar(100) NULL,
    ExceptionStartDate nvarchar(20) NULL,
    ExceptionWorkID int NULL,
    ExceptionCodeName nvarchar(50) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_ExceptionCode (
    ExceptionWorkID int NOT NULL,
    ExceptionCodeName nvarchar(50) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

CREATE TABLE Time_WorkDayResult (
    WorkingDate nvarchar(20) NULL,
    WorkingDateString nvarchar(8) NULL,
    PersonID nvarchar(100) NULL,
    WorkPersonName nvarchar(100) NULL,
    WorkCompanyName nvarchar(100) NULL,
    WorkDepartmentName nvarchar(100) NULL,
    WorkTitleName nvarchar(100) NULL,
    WorkInDateTime nvarchar(30) NULL,
    WorkOutDateTime nvarchar(30) NULL,
    WorkEarlyTime nvarchar(10) NULL,
    WorkLateTime nvarchar(10) NULL,
    WorkEarlyLeaveTime nvarchar(10) NULL,
    WorkLateLeaveTime nvarchar(10) NULL,
    WorkOverTime nvarchar(10) NULL,
    WorkExceptionTime nvarchar(10) NULL,
    WorkTotalTime nvarchar(10) NULL,
    WorkResult nvarchar(50) NULL,
    WorkResultLate nvarchar(1) NULL,
    WorkResultEarlyIn nvarchar(1) NULL,
    WorkResultEarlyOut nvarchar(1) NULL,
    WorkResultNormalOut nvarchar(1) NULL,
    WorkResultLateOut nvarchar(1) NULL,
    WorkResultDayWorkOK nvarchar(1) NULL,
    WorkResultNightWorkOK nvarchar(1) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(50) NULL,
    LastUpdateIP nvarchar(50) NULL
)
GO

-- 003_ZenneVio (card holders): titles (numbered by the database), each card's individual rights, the attendance rows
-- of a holder, the card rows staged for the controllers, holiday lists, output groups and the default time schedule
CREATE TABLE Data_Title (
    TitleID int IDENTITY(1,1) NOT NULL,
    TitleName nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Cardholder_Indi_AccessRight (
    PersonID nvarchar(100) NULL,
    IDIndex nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    DoorID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    TimescheduleID nvarchar(100) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Cardholder_Attendance (
    PersonID nvarchar(100) NULL
)
GO

CREATE TABLE Comm_Send_Packet_Cardholder (
    PacketIDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    SenderIPAddress nvarchar(100) NULL,
    DestIPAddress nvarchar(100) NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    PacketCommand nvarchar(100) NULL,
    PacketData1 nvarchar(max) NULL,
    PacketData2 nvarchar(max) NULL,
    PacketData3 nvarchar(max) NULL,
    PacketData4 nvarchar(max) NULL,
    PacketData5 nvarchar(max) NULL,
    PacketStatus nvarchar(100) NULL,
    PacketResult nvarchar(100) NULL
)
GO

CREATE TABLE System_Holiday_Master (
    HolidayID nvarchar(100) NULL,
    HolidayName nvarchar(100) NULL,
    HolidayMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE System_Device_Output_Group_Code (
    OutputGroupCode nvarchar(100) NULL,
    OutputGroupName nvarchar(100) NULL
)
GO

-- The rows a new time schedule starts from: days 1-7 and holiday lists 8-10, every interval empty (9999).
CREATE TABLE System_Timeschedule_Default (
    IDX nvarchar(100) NULL,
    TimescheduleWeekID nvarchar(100) NULL,
    TimescheduleTime1S nvarchar(100) NULL,
    TimescheduleTime1E nvarchar(100) NULL,
    TimescheduleTime2S nvarchar(100) NULL,
    TimescheduleTime2E nvarchar(100) NULL,
    TimescheduleTime3S nvarchar(100) NULL,
    TimescheduleTime3E nvarchar(100) NULL,
    TimescheduleTime4S nvarchar(100) NULL,
    TimescheduleTime4E nvarchar(100) NULL,
    TimescheduleTime5S nvarchar(100) NULL,
    TimescheduleTime5E nvarchar(100) NULL,
    TimescheduleTime6S nvarchar(100) NULL,
    TimescheduleTime6E nvarchar(100) NULL,
    TimescheduleTime7S nvarchar(100) NULL,
    TimescheduleTime7E nvarchar(100) NULL,
    TimescheduleTime8S nvarchar(100) NULL,
    TimescheduleTime8E nvarchar(100) NULL,
    TimescheduleTime9S nvarchar(100) NULL,
    TimescheduleTime9E nvarchar(100) NULL,
    TimescheduleTime10S nvarchar(100) NULL,
    TimescheduleTime10E nvarchar(100) NULL
)
GO

INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'1', N'1', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'2', N'2', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'3', N'3', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'4', N'4', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'5', N'5', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'6', N'6', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'7', N'7', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'8', N'8', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'9', N'9', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
INSERT INTO System_Timeschedule_Default (IDX, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E, TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E, TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E) VALUES (N'10', N'10', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999', N'9999')
GO
-- 003_ZenneVio (card holders, fingerprint and iris enrolment): each holder's templates for the TSG and BioStation
-- readers, the BioStation 2 users (user ids are the 32-byte zero-padded enroll numbers; the view adds the id as text
-- and the counts of cards, fingers and faces) and the iris codes and images (right/left; eye 1 right, 2 left, 3 both)
CREATE TABLE Data_Person_Fingerprint_TSG (
    PersonID nvarchar(100) NULL,
    IDIndex nvarchar(100) NULL,
    IDRF nvarchar(100) NULL,
    EnrollNo int NULL,
    FingerprintUse1 bit NULL,
    FingerTemplate1 nvarchar(max) NULL,
    FingerprintUse2 bit NULL,
    FingerTemplate2 nvarchar(max) NULL,
    FingerMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS (
    PersonID nvarchar(100) NULL,
    IDRF nvarchar(100) NULL,
    EnrollNo int NULL,
    Password nvarchar(100) NULL,
    FingerprintUse1 bit NULL,
    FingerprintTemplateCheckSum1 int NULL,
    FingerprintUse2 bit NULL,
    FingerprintTemplateCheckSum2 int NULL,
    FingerprintTemplate nvarchar(max) NULL,
    FingerMemo nvarchar(max) NULL,
    LastUpdateDateTime nvarchar(20) NULL,
    LastUpdateLoginID nvarchar(100) NULL,
    LastUpdateIP nvarchar(100) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2User (
    Id varbinary(32) NOT NULL,
    PersonID nvarchar(100) NULL,
    formatVersion int NULL,
    flag int NULL,
    version int NULL,
    fingerChecksum bigint NULL,
    faceChecksum bigint NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2UserSetting (
    userID varbinary(32) NULL,
    startTime bigint NULL,
    endTime bigint NULL,
    fingerAuthMode int NULL,
    cardAuthMode int NULL,
    idAuthMode int NULL,
    securityLevel int NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2UserName (
    userID varbinary(32) NULL,
    userName varbinary(192) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2UserPhoto (
    userID varbinary(32) NULL,
    size bigint NULL,
    data varbinary(max) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2PinCode (
    userID varbinary(32) NULL,
    hash varbinary(32) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2CSNCard (
    userID varbinary(32) NULL,
    type int NULL,
    size int NULL,
    data varbinary(32) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2Fingerprint (
    userID varbinary(32) NULL,
    fingerIndex int NULL,
    flag int NULL,
    data varbinary(max) NULL,
    templateFormat int NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2Face (
    userID varbinary(32) NULL,
    faceIndex int NULL,
    numOfTemplate int NULL,
    flag int NULL,
    imageLen int NULL,
    imageData varbinary(max) NULL,
    templateData varbinary(max) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2Job (
    userID varbinary(32) NULL,
    code bigint NULL,
    label varbinary(48) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2UserPhrase (
    userID varbinary(32) NULL,
    userPhrase varbinary(128) NULL
)
GO

CREATE TABLE Data_Person_Fingerprint_BS2UserAccessGroup (
    userID varbinary(32) NULL,
    accessGroupId bigint NULL
)
GO

CREATE VIEW Data_Person_Fingerprint_BS2UserView AS
SELECT CAST(u.Id AS varchar(32)) AS userID, u.PersonID, u.formatVersion, u.flag, u.version, u.fingerChecksum, u.faceChecksum,
    (SELECT COUNT(*) FROM Data_Person_Fingerprint_BS2CSNCard c WHERE c.userID = u.Id) AS numCards,
    (SELECT COUNT(*) FROM Data_Person_Fingerprint_BS2Fingerprint f WHERE f.userID = u.Id) AS numFingers,
    (SELECT COUNT(*) FROM Data_Person_Fingerprint_BS2Face a WHERE a.userID = u.Id) AS numFaces
FROM Data_Person_Fingerprint_BS2User u
GO

CREATE TABLE Data_Person_Iris (
    PersonID nvarchar(100) NULL,
    IDRF nvarchar(100) NULL,
    IrisUse nvarchar(100) NULL,
    IrisEnrollType int NULL,
    IrisWhichEye int NULL,
    IrisRightEyeCode nvarchar(max) NULL,
    IrisLeftEyeCode nvarchar(max) NULL,
    IrisRightEyeImg varbinary(max) NULL,
    IrisLeftEyeImg varbinary(max) NULL,
    IrisRightEyePer int NULL,
    IrisLeftEyePer int NULL
)
GO
-- 016_ZalmeVio (graphic map): the saved maps (a floor plan with its size, icon size, size mode and enable flag;
-- one detail row per placed icon); its areas and floors are the reports' Data_Area and Data_AreaFloor

CREATE TABLE System_Map_Master (
    IDX int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MapLocationArea nvarchar(100) NULL,
    MapLocationFloor nvarchar(100) NULL,
    MapImageWidth int NULL,
    MapImageHeight int NULL,
    MapIconSize int NULL,
    MapSizeMode nvarchar(100) NULL,
    MapEnable nvarchar(100) NULL,
    MapImage image NULL
)
GO

CREATE TABLE System_Map_Detail (
    IDX int NULL,
    MapLocationArea nvarchar(100) NULL,
    MapLocationFloor nvarchar(100) NULL,
    MapItemType nvarchar(100) NULL,
    MapItemPositionX int NULL,
    MapItemPositionY int NULL,
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ItemID nvarchar(100) NULL,
    ExpBoardType nvarchar(100) NULL,
    ExpBoardIndex nvarchar(100) NULL
)
GO

-- 018_TelsaVan (meal management): each meal reader's meal types (0-5), with the unit price and the time window
-- (HHmmss) in which its card events count as meals; its reader is marked with System_Device_Reader.ReaderFuncType 'M'

CREATE TABLE Meal_Management_Info (
    SystemWorkID nvarchar(100) NULL,
    DeviceID nvarchar(100) NULL,
    ReaderID nvarchar(100) NULL,
    MealType nvarchar(100) NULL,
    MealTypeName nvarchar(100) NULL,
    UnitPrice money NULL,
    StartTime nvarchar(100) NULL,
    EndTime nvarchar(100) NULL
)
GO

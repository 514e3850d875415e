' Holds the per-form state of the ZenneVio DevExpress form as fields only: compile-time constants,
' values the modify page works with, and a large set of strings grouped under a multilanguage
' region. None of the fields are initialized where they are declared, so by language default the
' strings start as Nothing, the Booleans as False and the Integer as 0. The five TYPE_ constants
' are consecutive integers 0 through 4, so one Integer can say which category is meant. Public
' fields can be read and set from outside the form; private ones only within the class.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being a Private Const, its four-character value is fixed when the code is compiled and
    ''' cannot be reassigned at run time.
    ''' </summary>
    Private Const strPersonPasswordConst As String = "0000"

    ''' <summary>
    ''' Company, department, title, area and floor map to 0, 1, 2, 3 and 4. The values must stay
    ''' distinct, because a single Integer holding, say, 3 can only identify the area category if no
    ''' other constant also equals 3.
    ''' </summary>
    Private Const TYPE_Company As Integer = 0
    Private Const TYPE_Department As Integer = 1
    Private Const TYPE_Title As Integer = 2
    Private Const TYPE_Area As Integer = 3
    Private Const TYPE_Floor As Integer = 4

#Region "Global Variables (Modify page)"
    ''' <summary>
    ''' The person, access group and time schedule IDs and names are kept as plain strings. Each is
    ''' Nothing until something assigns it, so code that reads one first must allow for Nothing.
    ''' </summary>
    Private strGlobalPersonID As String
    Private strGlobalAccessGroupID As String
    Private strGlobalTimescheduleID As String
    Private strGlobalAccessGroupName As String
    Private strGlobalTimescheduleName As String
    ''' <summary>
    ''' The three New flags begin as False, so each starts in the not-new state until it is
    ''' explicitly set to True.
    ''' </summary>
    Private bPersonNew As Boolean
    Private bAccessGroupNew As Boolean
    Private bTimeScheduleNew As Boolean

    ''' <summary>
    ''' Three separate card strings are kept instead of an array, so any code that handles all of
    ''' them has to name each field individually.
    ''' </summary>
    Private m_CardHolderCard1 As String
    Private m_CardHolderCard2 As String
    Private m_CardHolderCard3 As String
    Private m_ImportedFileName As String


    ''' <summary>
    ''' This flag starts as False.
    ''' </summary>
    Private m_SearchedAccessRight As Boolean


    ''' <summary>
    ''' This counter starts at 0 and, being an Integer, is limited to Int32 range.
    ''' </summary>
    Private m_ImageImportCount As Integer

    ''' <summary>
    ''' This flag starts as False.
    ''' </summary>
    Private blnAccessRightDetailModify As Boolean

    ''' <summary>
    ''' Being Public, this flag can be set directly by code outside the form.
    ''' </summary>
    Public m_AccessGroupFuncEnable As Boolean

    ''' <summary>
    ''' Both SDK objects are Public and start as Nothing. Calling any member on them before they are
    ''' assigned raises a NullReferenceException.
    ''' </summary>
    Public m_UCBioAPI As UNIONCOMM.SDK.UCBioBSP.UCBioAPI
    Public m_SmartCard As UNIONCOMM.SDK.UCBioBSP.UCBioAPI.SmartCard

#End Region

#Region "Global Variables (Multilanguage)"
    '----------------------------------------------------------------
    ' Global Variables (Multilanguage)
    Private m_BatchCardHolderSQL As String

    ''' <summary>
    ''' The msg strings are declared only. Each holds Nothing until text is put into it, so showing
    ''' one unfilled gives an empty message rather than the intended wording.
    ''' </summary>
    Private msg0001 As String
    Private msg0002 As String
    Private msgUserPermissionDeny As String
    Private msgNeedFWUpgrade As String
    Private msg0003 As String
    Private msg0004 As String
    Private msg0005 As String
    Private msg0006 As String
    Private msg0007 As String
    Private msg0008 As String
    Private msg0009 As String
    Private msg0010 As String
    Private msg0011 As String
    Private msg0012 As String
    Private msg0013 As String
    Private msg0014 As String
    Private msg0015 As String
    Private msg0016 As String
    Private msg0031 As String
    Private msg0032 As String
    Private msg0033 As String
    Private msg0034 As String
    Private msg0035 As String
    Private msg0036 As String
    Private msg0037 As String
    Private msg0038 As String
    Private msg0039 As String

    Private msg0041 As String
    Private msg0042 As String
    Private msg0043 As String
    Private msg0044 As String
    Private msg0045 As String

    Private msg0051 As String

    Private msg0017 As String
    Private msg0018 As String
    Private msg0019 As String
    Private msg0020 As String
    Private msg0021 As String
    Private msg0022 As String
    Private msg0023 As String
    Private msg0024 As String
    Private msg0025 As String
    Private msg0026 As String
    Private msg0027 As String
    Private msg0028 As String
    Private msg0029 As String
    Private msg0030 As String

    Private msg0101 As String
    Private msg0102 As String
    Private msg0103 As String
    Private msg0104 As String
    Private msg0111 As String
    Private msg0121 As String
    Private msg0122 As String

    Private msg0801 As String
    Private msg0802 As String

    Private msg0501 As String
    Private msg0502 As String
    Private msg0503 As String
    Private msg0504 As String
    Private msg0505 As String

    Private msg0901 As String
    Private msg0902 As String
    Private msg0903 As String
    Private msg0904 As String
    Private msg0905 As String
    Private msg0906 As String
    Private msg0907 As String

    Private msg0921 As String
    Private msg0922 As String
    Private msg0923 As String
    Private msg0924 As String

    Private msg1622 As String

    Private msg7001 As String
    Private msg7002 As String
    Private msg7003 As String
    Private msg7004 As String
    Private msg7005 As String
    Private msg7006 As String


    ''' <summary>
    ''' The itm and cit strings also start as Nothing, like the msg strings, and need to be filled
    ''' before they are shown in any list or combo box.
    ''' </summary>
    Private itmAll As String
    Private citAll As String

    Private itmDisable As String
    Private itmEnable As String

    Private cit0000 As String
    Private cit0001 As String

    Private itm0011 As String
    Private itm0012 As String
    Private itm0013 As String

    Private itm0021 As String
    Private itm0022 As String
    Private itm0023 As String

    Private itm0031 As String
    Private itm0032 As String
    Private itm0033 As String
    Private itm0034 As String
    Private itm0035 As String
    Private itm0036 As String

    Private itm0050 As String
    Private itm0051 As String
    Private itm0052 As String
    Private itm0053 As String
    Private itm0054 As String
    Private itm0055 As String
    Private itm0056 As String

    Private itm1001 As String
    Private itm1002 As String
    Private itm1003 As String
    Private itm1004 As String
    Private itm1005 As String

    Private itm1051 As String
    Private itm1052 As String
    Private itm1053 As String
    Private itm1054 As String
    Private itm1055 As String

    Private itm1071 As String
    Private itm1072 As String
    Private itm1073 As String

    Private itm1091 As String
    Private itm1092 As String
    Private itm1093 As String
    Private itm1094 As String
    Private itm1095 As String
    Private itm1096 As String
    Private itm1097 As String
    Private itm1098 As String
    Private itm1099 As String

    Private itm1101 As String
    Private itm1102 As String
    Private itm1103 As String
    Private itm1104 As String
    Private itm1105 As String
    Private itm1106 As String
    Private itm1107 As String
    Private itm1108 As String
    Private itm8001 As String

    Private itm2001 As String
    Private itm2002 As String
    Private itm2003 As String

    Private itm2011 As String
    Private itm2012 As String
    Private itm2013 As String

    Private itm2021 As String

    ''' <summary>
    ''' The grdCol strings are weekday, interval and time captions, declared empty here. They start
    ''' as Nothing, so a grid column caption taken from one of them stays blank until the string is
    ''' set.
    ''' </summary>
    Private grdColWeekDay As String
    Private grdColMonday As String
    Private grdColTuesday As String
    Private grdColWednesday As String
    Private grdColThursday As String
    Private grdColFriday As String
    Private grdColSaturday As String
    Private grdColSunday As String
    Private grdColInterval As String
    Private grdColStartTime As String
    Private grdColEndTime As String

    ''' <summary>
    ''' The door, area, floor, time schedule and access right captions follow the same rule: Nothing
    ''' until filled.
    ''' </summary>
    Private grdColDoor As String
    Private grdColArea As String
    Private grdColFloor As String
    Private grdColTimeschedule As String
    Private grdColAccessRight As String

    Private grdColAdvancedEnable As String
    Private grdColAccessMode As String
    Private grdColAccessLevel As String
    Private grdColAccessModeLevel As String
    Private grdColAccessPINLevel As String

    ''' <summary>
    ''' The Bt column strings cover index, ID, name, organisation, card, password, access right,
    ''' expiry, memo and status. Like the other caption fields, each is unset until assigned.
    ''' </summary>
    Private grdColBtIndex As String
    Private grdColBtPersonID As String
    Private grdColBtPersonName As String
    Private grdColBtCompany As String
    Private grdColBtDepartment As String
    Private grdColBtTitle As String
    Private grdColBtIDRF As String
    Private grdColBtPassword As String
    Private grdColBtAccessRight As String
    Private grdColBtExpiryDate As String
    Private grdColBtMemo As String

    Private grdColBtStatus As String

#End Region

End Class

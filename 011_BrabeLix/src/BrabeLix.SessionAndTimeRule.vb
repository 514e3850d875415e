' Localizes and drives the main time-and-attendance form. LoadLanguageXml reads a DataSet from an
' XML language file beside the executable and copies its strings into control captions and into
' class-level caption and message variables. BrabeLix_Load starts up in a fixed order: login
' (automatic from two command-line arguments, otherwise an interactive dialog), language load,
' database connection, a permission check, each tab module's initialization, and then a login log
' entry. The exit and logout links confirm with the loaded messages, and closing saves the report
' grid layout, logs the logout and disconnects. The time rule tab buttons copy the editors into a
' modWorkTimeRule.TimeRule and share that module's bTimeRuleNew flag and its gTimeRuleGlobalID and
' gTimeRuleGlobalName, so LoadLanguageXml has to run before any prompt that shows a msg string.
Imports CyteTecon

Partial Public Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Private Sub"


    ''' <summary>
    ''' Chooses what to fill by table name. TimeAttendanceForm rows set control captions plus the
    ''' col and itm strings, TimeAttendanceMessage sets the msg strings, CommonItem sets citAll and
    ''' citDisable, and commonMessage sets the permission-deny text and the msg09xx strings. Tables
    ''' with any other name are skipped. Each row overwrites the same targets, so when a table holds
    ''' several rows the last one wins, and a table with no rows leaves its targets as they were. A
    ''' DBNull value becomes an empty string through ToString.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)

        Dim strFullFilePath As String = ""
        ' The DataSet created here is replaced by the one ReadXMLFile returns, and the DataTable
        ' is replaced by the loop variable, so neither initial object is used.
        Dim dsLanguageData As New DataSet
        Dim dtLanguageData As New DataTable
        Dim drLanguageData As DataRow
        Dim intCnt As Integer = 0


        '--------------------------------------------------------------------------------
        ' 20110629 - ADD
        ' Main Form
        '--------------------------------------------------------------------------------

        ' Set File Directory -------------------------------------------------------------------
        strFullFilePath = Application.StartupPath & "/" & strLanguageFile

        ' The path joins the startup folder and the file name with a forward slash, which Windows
        ' file APIs accept as a separator. Both callers in this file pass Common.gLanguage as the
        ' file name.
        dsLanguageData = XmlHelper.ReadXMLFile(strFullFilePath)

        ' The wait cursor is set only after the file has been read, so it covers the caption
        ' updates but not the XML load.
        Cursor.Current = Cursors.WaitCursor

        ' BeginUpdate on the root layout group holds back layout recalculation while dozens of
        ' captions change, and EndUpdate below applies the changes once instead of as each caption
        ' is set.
        With Me.LayoutControlGroup
            .BeginUpdate()

            ' TableNames: TimeAttendanceForm, TimeAttendanceMessage
            For Each dtLanguageData In dsLanguageData.Tables

                ' Item(name) throws when the row has no such column, and nothing here catches it.
                ' An XML file missing any key read in a branch therefore stops the method before
                ' EndUpdate and the cursor reset run, and the exception reaches the caller. Every
                ' key used below must exist in its table.
                For Each drLanguageData In dtLanguageData.Rows

                    ' Main Form TimeAttendanceForm -------------------------------------------------------------
                    If dtLanguageData.TableName = "TimeAttendanceForm" Then

                        ' lbTitle's translated text is also the form name written to the
                        ' connection log at login and at logout, so the log entry follows the
                        ' language that was loaded.
                        Me.lbTitle.Text = drLanguageData.Item("lbTitle").ToString.Trim
                        Me.lkLogout.Text = drLanguageData.Item("lkLogout").ToString.Trim
                        Me.lkExit.Text = drLanguageData.Item("lkExit").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110628 - ADD
                        ' Integrate Search 
                        '--------------------------------------------------------------------------------
                        Me.tabIntegratedSearch.Text = drLanguageData.Item("tabIntegratedSearch").ToString.Trim
                        Me.lbSearch.Text = drLanguageData.Item("lbSearch").ToString.Trim
                        Me.lbSearchType.Text = drLanguageData.Item("lbSearchType").ToString.Trim
                        Me.btSearch.Text = drLanguageData.Item("btSearch").ToString.Trim
                        Me.LayoutControlGroup11.Text = drLanguageData.Item("LayoutControlGroup11").ToString.Trim
                        ' The col, itm and msg values go into variables instead of onto a control.
                        ' They take effect only where other code reads them after this method has
                        ' run. Reloading a language does not by itself change anything already
                        ' built from the earlier values.
                        col0001 = drLanguageData.Item("Col0001").ToString.Trim
                        col0002 = drLanguageData.Item("Col0002").ToString.Trim
                        col0003 = drLanguageData.Item("Col0003").ToString.Trim
                        itm0001 = drLanguageData.Item("itm0001").ToString.Trim
                        itm0002 = drLanguageData.Item("itm0002").ToString.Trim
                        itm0003 = drLanguageData.Item("itm0003").ToString.Trim
                        itm0004 = drLanguageData.Item("itm0004").ToString.Trim
                        itm0005 = drLanguageData.Item("itm0005").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110801 - ADD
                        ' Work Time Rule
                        '--------------------------------------------------------------------------------
                        Me.tabTimeRuleSetting.Text = drLanguageData.Item("tabTimeRuleSetting").ToString.Trim
                        Me.lbTimeRuleName.Text = drLanguageData.Item("lbTimeRuleName").ToString.Trim
                        Me.grBasicTimeSetting.Text = drLanguageData.Item("grBasicTimeSetting").ToString.Trim
                        Me.chkRegularWorkMode.Text = drLanguageData.Item("chkRegularWorkMode").ToString.Trim
                        Me.lbStartWork.Text = drLanguageData.Item("lbStartWork").ToString.Trim
                        Me.lbHM_03.Text = drLanguageData.Item("lbHM_03").ToString.Trim
                        Me.lbLeaveWork.Text = drLanguageData.Item("lbLeaveWork").ToString.Trim
                        Me.lbHM_04.Text = drLanguageData.Item("lbHM_04").ToString.Trim
                        Me.lbMinimumWorkingHour.Text = drLanguageData.Item("lbMinimumWorkingHour").ToString.Trim
                        Me.lbHM_06.Text = drLanguageData.Item("lbHM_06").ToString.Trim
                        Me.lblOneDayHour.Text = drLanguageData.Item("lblOneDayHour").ToString.Trim
                        Me.lbHM_07.Text = drLanguageData.Item("lbHM_07").ToString.Trim
                        Me.chkFreeWorkMode.Text = drLanguageData.Item("chkFreeWorkMode").ToString.Trim
                        Me.lbBasicWorkingHour.Text = drLanguageData.Item("lbBasicWorkingHour").ToString.Trim
                        Me.lbHM_05.Text = drLanguageData.Item("lbHM_05").ToString.Trim
                        Me.grOverTimeSetting.Text = drLanguageData.Item("grOverTimeSetting").ToString.Trim
                        Me.lbOvertimeHour.Text = drLanguageData.Item("lbOvertimeHour").ToString.Trim
                        Me.lbHM_09.Text = drLanguageData.Item("lbHM_09").ToString.Trim
                        Me.lbMinimunOvertimeHour.Text = drLanguageData.Item("lbMinimunOvertimeHour").ToString.Trim
                        Me.lbHM_10.Text = drLanguageData.Item("lbHM_10").ToString.Trim
                        Me.grETCSetting.Text = drLanguageData.Item("grETCSetting").ToString.Trim
                        Me.lbExceptionWorkTime1.Text = drLanguageData.Item("lbExceptionWorkTime1").ToString.Trim
                        Me.lbExceptionWorkTime2.Text = drLanguageData.Item("lbExceptionWorkTime2").ToString.Trim
                        Me.lbExceptionWorkTime3.Text = drLanguageData.Item("lbExceptionWorkTime3").ToString.Trim
                        Me.lbExceptionWorkTime4.Text = drLanguageData.Item("lbExceptionWorkTime4").ToString.Trim
                        Me.lbExceptionWorkTime5.Text = drLanguageData.Item("lbExceptionWorkTime5").ToString.Trim
                        Me.btTimeRuleNew.Text = drLanguageData.Item("btTimeRuleNew").ToString.Trim
                        Me.btTimeRuleSave.Text = drLanguageData.Item("btTimeRuleSave").ToString.Trim
                        Me.btTimeRuleDelete.Text = drLanguageData.Item("btTimeRuleDelete").ToString.Trim

                        ' These labels share the key lbHM_01, and the five below share lbHM_01_1.
                        ' They always show identical text, one XML entry changes all of them, and
                        ' their own names are never looked up.
                        Me.lbHM_01.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_02.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_08.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_12.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_13.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_14.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_15.Text = drLanguageData.Item("lbHM_01").ToString.Trim
                        Me.lbHM_16.Text = drLanguageData.Item("lbHM_01_1").ToString.Trim
                        Me.lbHM_17.Text = drLanguageData.Item("lbHM_01_1").ToString.Trim
                        Me.lbHM_18.Text = drLanguageData.Item("lbHM_01_1").ToString.Trim
                        Me.lbHM_19.Text = drLanguageData.Item("lbHM_01_1").ToString.Trim
                        Me.lbHM_20.Text = drLanguageData.Item("lbHM_01_1").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110728 - ADD
                        ' Holiday Setting
                        '--------------------------------------------------------------------------------
                        Me.tabHolidaySetting.Text = drLanguageData.Item("tabHolidaySetting").ToString.Trim
                        Me.lbWorkHolidayName.Text = drLanguageData.Item("lbWorkHolidayName").ToString.Trim
                        Me.LayoutControlGroup16.Text = drLanguageData.Item("LayoutControlGroup16").ToString.Trim
                        Me.lbHolidayName.Text = drLanguageData.Item("lbHolidayName").ToString.Trim
                        Me.lbHolidayDate.Text = drLanguageData.Item("lbHolidayDate").ToString.Trim
                        Me.btWorkHolidayNew.Text = drLanguageData.Item("btWorkHolidayNew").ToString.Trim
                        Me.btWorkHolidaySave.Text = drLanguageData.Item("btWorkHolidaySave").ToString.Trim
                        Me.btWorkHolidayDelete.Text = drLanguageData.Item("btWorkHolidayDelete").ToString.Trim
                        ' Holiday grid column captions, stored as strings like the other col
                        ' values rather than applied here.
                        col0101 = drLanguageData.Item("Col0101").ToString.Trim
                        col0102 = drLanguageData.Item("Col0102").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110728 - ADD
                        ' WorkTime Schedule & Personel Setting
                        '--------------------------------------------------------------------------------
                        Me.tabWorkTimeScheduleNPersonelSetting.Text = drLanguageData.Item("tabWorkTimeScheduleNPersonelSetting").ToString.Trim
                        Me.lbWorkScheduleName.Text = drLanguageData.Item("lbWorkScheduleName").ToString.Trim
                        Me.grWeekdayTimeRule.Text = drLanguageData.Item("grWeekdayTimeRule").ToString.Trim
                        Me.LayoutControlGroup4.Text = drLanguageData.Item("LayoutControlGroup4").ToString.Trim
                        Me.LayoutControlItem1.Text = drLanguageData.Item("LayoutControlItem1").ToString.Trim
                        Me.lbMonday.Text = drLanguageData.Item("lbMonday").ToString.Trim
                        Me.lbTuesday.Text = drLanguageData.Item("lbTuesday").ToString.Trim
                        Me.lbWednesday.Text = drLanguageData.Item("lbWednesday").ToString.Trim
                        Me.lbThursday.Text = drLanguageData.Item("lbThursday").ToString.Trim
                        Me.lbWednesday.Text = drLanguageData.Item("lbWednesday").ToString.Trim
                        Me.lbThursday.Text = drLanguageData.Item("lbThursday").ToString.Trim
                        Me.lbFriday.Text = drLanguageData.Item("lbFriday").ToString.Trim
                        Me.lbSaturday.Text = drLanguageData.Item("lbSaturday").ToString.Trim
                        Me.lbSunday.Text = drLanguageData.Item("lbSunday").ToString.Trim
                        Me.lbHoliday.Text = drLanguageData.Item("lbHoliday").ToString.Trim
                        Me.grPersonelMapping.Text = drLanguageData.Item("grPersonelMapping").ToString.Trim
                        Me.btWorkScheduleNew.Text = drLanguageData.Item("btWorkScheduleNew").ToString.Trim
                        Me.btWorkScheduleSave.Text = drLanguageData.Item("btWorkScheduleSave").ToString.Trim
                        Me.btWorkScheduleDelete.Text = drLanguageData.Item("btWorkScheduleDelete").ToString.Trim

                        ' Col0201 through Col0205 follow the same pattern for the schedule and
                        ' personnel part of the form.
                        col0201 = drLanguageData.Item("Col0201").ToString.Trim
                        col0202 = drLanguageData.Item("Col0202").ToString.Trim
                        col0203 = drLanguageData.Item("Col0203").ToString.Trim
                        col0204 = drLanguageData.Item("Col0204").ToString.Trim
                        col0205 = drLanguageData.Item("Col0205").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110805 - ADD
                        ' WorkException Setting
                        '--------------------------------------------------------------------------------
                        Me.tabWorkExceptionSetting.Text = drLanguageData.Item("tabWorkExceptionSetting").ToString.Trim
                        Me.LayoutControlItem65.Text = drLanguageData.Item("LayoutControlItem65").ToString.Trim
                        Me.grWorkExceptionBasic.Text = drLanguageData.Item("grWorkExceptionBasic").ToString.Trim
                        Me.LayoutControlItem8.Text = drLanguageData.Item("LayoutControlItem8").ToString.Trim
                        Me.lbWorkExceptionDate.Text = drLanguageData.Item("lbWorkExceptionDate").ToString.Trim
                        Me.lbWorkExceptionCode.Text = drLanguageData.Item("lbWorkExceptionCode").ToString.Trim
                        Me.grWorkExceptionList.Text = drLanguageData.Item("grWorkExceptionList").ToString.Trim
                        Me.btWorkExceptionNew.Text = drLanguageData.Item("btWorkExceptionNew").ToString.Trim
                        Me.btWorkExceptionSave.Text = drLanguageData.Item("btWorkExceptionSave").ToString.Trim
                        Me.btWorkExceptionDelete.Text = drLanguageData.Item("btWorkExceptionDelete").ToString.Trim

                        ' Col0301 through Col0307 follow the same pattern for the work exception
                        ' list.
                        col0301 = drLanguageData.Item("Col0301").ToString.Trim
                        col0302 = drLanguageData.Item("Col0302").ToString.Trim
                        col0303 = drLanguageData.Item("Col0303").ToString.Trim
                        col0304 = drLanguageData.Item("Col0304").ToString.Trim
                        col0305 = drLanguageData.Item("Col0305").ToString.Trim
                        col0306 = drLanguageData.Item("Col0306").ToString.Trim
                        col0307 = drLanguageData.Item("Col0307").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110812 - ADD
                        ' WorkData Generation
                        '--------------------------------------------------------------------------------
                        Me.tabWorkingDataGenerate.Text = drLanguageData.Item("tabWorkingDataGenerate").ToString.Trim
                        Me.lbWorkDataDateS.Text = drLanguageData.Item("lbWorkDataDateS").ToString.Trim
                        Me.lbWorkDataDateE.Text = drLanguageData.Item("lbWorkDataDateE").ToString.Trim
                        Me.grWorkDataResult.Text = drLanguageData.Item("grWorkDataResult").ToString.Trim
                        Me.btWorkDatGeneration.Text = drLanguageData.Item("btWorkDatGeneration").ToString.Trim

                        ' The work data generation block reads 22 column captions and seven item
                        ' strings. Missing any one of them throws, as described above.
                        col0401 = drLanguageData.Item("Col0401").ToString.Trim
                        col0402 = drLanguageData.Item("Col0402").ToString.Trim
                        col0403 = drLanguageData.Item("Col0403").ToString.Trim
                        col0404 = drLanguageData.Item("Col0404").ToString.Trim
                        col0405 = drLanguageData.Item("Col0405").ToString.Trim
                        col0406 = drLanguageData.Item("Col0406").ToString.Trim
                        col0407 = drLanguageData.Item("Col0407").ToString.Trim
                        col0408 = drLanguageData.Item("Col0408").ToString.Trim
                        col0409 = drLanguageData.Item("Col0409").ToString.Trim
                        col0410 = drLanguageData.Item("Col0410").ToString.Trim
                        col0411 = drLanguageData.Item("Col0411").ToString.Trim
                        col0412 = drLanguageData.Item("Col0412").ToString.Trim
                        col0413 = drLanguageData.Item("Col0413").ToString.Trim
                        col0414 = drLanguageData.Item("Col0414").ToString.Trim
                        col0415 = drLanguageData.Item("Col0415").ToString.Trim
                        col0416 = drLanguageData.Item("Col0416").ToString.Trim
                        ' From col0417 onward the keys are spelled with a lowercase c, while the
                        ' earlier ones use a capital. DataTable column lookup tries an exact match
                        ' first and then a case-insensitive one, so either spelling in the XML
                        ' resolves as long as only one of them is present.
                        col0417 = drLanguageData.Item("col0417").ToString.Trim
                        col0418 = drLanguageData.Item("col0418").ToString.Trim
                        col0419 = drLanguageData.Item("col0419").ToString.Trim
                        col0420 = drLanguageData.Item("col0420").ToString.Trim
                        col0421 = drLanguageData.Item("col0421").ToString.Trim
                        col0422 = drLanguageData.Item("col0422").ToString.Trim

                        itm0401 = drLanguageData.Item("itm0401").ToString.Trim
                        itm0402 = drLanguageData.Item("itm0402").ToString.Trim
                        itm0403 = drLanguageData.Item("itm0403").ToString.Trim
                        itm0404 = drLanguageData.Item("itm0404").ToString.Trim
                        itm0405 = drLanguageData.Item("itm0405").ToString.Trim
                        itm0406 = drLanguageData.Item("itm0406").ToString.Trim
                        itm0407 = drLanguageData.Item("itm0407").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' 20110812 - ADD
                        ' Work Data Report
                        '--------------------------------------------------------------------------------
                        Me.tabWorkingReport.Text = drLanguageData.Item("tabWorkingReport").ToString.Trim
                        ' Each report tab key is the control's name written as a literal string.
                        ' If a control is renamed, its key here and in the XML must still be
                        ' changed separately.
                        Me.LayoutControlGroup25.Text = drLanguageData.Item("LayoutControlGroup25").ToString.Trim
                        Me.LayoutControlGroup28.Text = drLanguageData.Item("LayoutControlGroup28").ToString.Trim
                        Me.LayoutControlItem84.Text = drLanguageData.Item("LayoutControlItem84").ToString.Trim
                        Me.LayoutControlItem85.Text = drLanguageData.Item("LayoutControlItem85").ToString.Trim
                        Me.LayoutControlGroup29.Text = drLanguageData.Item("LayoutControlGroup29").ToString.Trim
                        Me.LayoutControlItem86.Text = drLanguageData.Item("LayoutControlItem86").ToString.Trim
                        Me.LayoutControlItem87.Text = drLanguageData.Item("LayoutControlItem87").ToString.Trim
                        Me.LayoutControlItem88.Text = drLanguageData.Item("LayoutControlItem88").ToString.Trim
                        Me.LayoutControlItem13.Text = drLanguageData.Item("LayoutControlItem13").ToString.Trim
                        Me.LayoutControlItem14.Text = drLanguageData.Item("LayoutControlItem14").ToString.Trim
                        Me.LayoutControlGroup27.Text = drLanguageData.Item("LayoutControlGroup27").ToString.Trim
                        Me.btEvtReportPreview.Text = drLanguageData.Item("btEvtReportPreview").ToString.Trim
                        Me.btTAReport.Text = drLanguageData.Item("btTAReport").ToString.Trim


                        '--------------------------------------------------------------------------------
                        ' Main Form TimeAttendanceMessage
                        '--------------------------------------------------------------------------------
                    ElseIf dtLanguageData.TableName = "TimeAttendanceMessage" Then

                        ' msg0001 is the exit confirmation, msg0002 the logout confirmation, and
                        ' msg0022 the duplicate time-rule name notice. The other msg values are
                        ' not read in this file.
                        msg0001 = drLanguageData.Item("msg0001").ToString.Trim
                        msg0002 = drLanguageData.Item("msg0002").ToString.Trim
                        msg0003 = drLanguageData.Item("msg0003").ToString.Trim
                        msg0004 = drLanguageData.Item("msg0004").ToString.Trim
                        msg0005 = drLanguageData.Item("msg0005").ToString.Trim
                        msg0006 = drLanguageData.Item("msg0006").ToString.Trim
                        msg0007 = drLanguageData.Item("msg0007").ToString.Trim
                        msg0008 = drLanguageData.Item("msg0008").ToString.Trim
                        msg0009 = drLanguageData.Item("msg0009").ToString.Trim
                        msg0010 = drLanguageData.Item("msg0010").ToString.Trim
                        msg0011 = drLanguageData.Item("msg0011").ToString.Trim
                        msg0012 = drLanguageData.Item("msg0012").ToString.Trim
                        msg0013 = drLanguageData.Item("msg0013").ToString.Trim
                        msg0014 = drLanguageData.Item("msg0014").ToString.Trim
                        msg0015 = drLanguageData.Item("msg0015").ToString.Trim
                        msg0016 = drLanguageData.Item("msg0016").ToString.Trim
                        msg0017 = drLanguageData.Item("msg0017").ToString.Trim
                        msg0018 = drLanguageData.Item("msg0018").ToString.Trim
                        msg0019 = drLanguageData.Item("msg0019").ToString.Trim
                        msg0020 = drLanguageData.Item("msg0020").ToString.Trim
                        msg0021 = drLanguageData.Item("msg0021").ToString.Trim
                        msg0022 = drLanguageData.Item("msg0022").ToString.Trim

                        msg0101 = drLanguageData.Item("msg0101").ToString.Trim
                        msg0102 = drLanguageData.Item("msg0102").ToString.Trim

                        msg0201 = drLanguageData.Item("msg0201").ToString.Trim
                        msg0202 = drLanguageData.Item("msg0202").ToString.Trim
                        msg0203 = drLanguageData.Item("msg0203").ToString.Trim

                        msg0301 = drLanguageData.Item("msg0301").ToString.Trim

                        msg0401 = drLanguageData.Item("msg0401").ToString.Trim
                        msg0402 = drLanguageData.Item("msg0402").ToString.Trim
                        msg0403 = drLanguageData.Item("msg0403").ToString.Trim
                        msg0404 = drLanguageData.Item("msg0404").ToString.Trim

                        msg0501 = drLanguageData.Item("msg0501").ToString.Trim
                        msg0502 = drLanguageData.Item("msg0502").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' Common Item for TimeAttendanceForm
                        '--------------------------------------------------------------------------------
                    ElseIf dtLanguageData.TableName = "CommonItem" Then

                        ' citAll and citDisable come from their own CommonItem table, with keys
                        ' All and Disable rather than the prefixed style used elsewhere.
                        citAll = drLanguageData.Item("All").ToString.Trim
                        citDisable = drLanguageData.Item("Disable").ToString.Trim

                        '--------------------------------------------------------------------------------
                        ' Common Message for TimeAttendanceForm
                        '--------------------------------------------------------------------------------
                    ElseIf dtLanguageData.TableName = "commonMessage" Then

                        ' This table name starts with a lowercase letter, unlike the other three,
                        ' and is compared exactly as written. msgUserPermissionDeny is the text
                        ' shown before End when auto-login fails or the permission check fails in
                        ' BrabeLix_Load.
                        msgUserPermissionDeny = drLanguageData.Item("msgUserPermissionDeny").ToString.Trim

                        msg0901 = drLanguageData.Item("msg0901").ToString.Trim
                        msg0902 = drLanguageData.Item("msg0902").ToString.Trim
                        msg0904 = drLanguageData.Item("msg0904").ToString.Trim

                    End If

                Next

            Next

            .EndUpdate()
        End With

        ' Restores the cursor that was set after the file read. This runs only when both loops
        ' complete without an exception.
        Cursor.Current = Cursors.Default

    End Sub

    ' FORM : BrabeLix_FormClosing
    ' DATE : 2011.06.10
    Private Sub BrabeLix_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        '------------------------------------------
        ' Save GridView Layout
        '------------------------------------------
        SaveGridLayout()

        '------------------------------------------
        ' Save Logout Connection Log Data
        '------------------------------------------
        LogManagement.SaveConnectionLog(Common.gLoginID, Me.lbTitle.Text, "Logout", "")


        '------------------------------------------
        ' Database Disconnect 
        '------------------------------------------
        DatabaseHelper.DisconnectDatabase()

    End Sub

    ' FORM : BrabeLix_Load
    ' DATE : 2011.07.12
    Private Sub BrabeLix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '----------------------------------------------------------------
        ' SET SKIN STYLE
        '----------------------------------------------------------------
        DevExpress.UserSkins.BonusSkins.Register()

        '================================================================================================
        ' START A LOGIN SCREEN TO DETECT IF THE USER LOGIN BEFORE STARTING THE APPLICATION
        ' IF THE APPLICATION IS STARTED WITH LOGIN ARGUMENTS, USE THEM TO VALIDATE THE REQUEST
        ' AND DON'T SHOW THE LOGIN SCREEN; OTHERWISE USE THE LOGIN SCREEN
        '================================================================================================
        Me.Text = "Time & Attendance :: VantagePoint"

        ' Any exception inside this Try sends control to the Catch, which treats the start as a
        ' direct launch and shows the login dialog. That includes the ArgumentOutOfRangeException
        ' raised when fewer than two command-line arguments are given, and any failure inside
        ' Login or AutoLogin, so none of these stops startup.
        Try
            ' The first argument is taken as the login ID and the second as the password. Any
            ' further arguments are ignored.
            Dim strLoginID As String = My.Application.CommandLineArgs.Item(0)
            Dim strLoginPwd As String = My.Application.CommandLineArgs.Item(1)
            Dim bAutoLogin As Boolean
            ' This Login instance is separate from the one declared in the Catch. Each branch
            ' creates its own form.
            Dim fLogin As New Login

            ' The Login form is shown and then hidden at once. It is created and its Load runs
            ' before AutoLogin is called, but it does not stay on screen.
            fLogin.Show()
            fLogin.Visible = False
            ' A False result takes the branch below. True falls through to the shared startup code
            ' after the Try.
            bAutoLogin = fLogin.AutoLogin(strLoginID, strLoginPwd)

            If bAutoLogin = False Then
                ' The language is loaded here only so msgUserPermissionDeny has its text before
                ' the box appears. End then stops the application immediately, before the database
                ' is connected, so FormClosing's logout log and disconnect do not run.
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        Catch ex As Exception
            '-----------------------------------------
            '  IF IT IS START DIRECTLY
            '-----------------------------------------
            Dim fLogin As New Login
            ' ShowDialog blocks Load until the login dialog closes, and its result is not read
            ' here. Startup continues afterwards, and the later permission check on
            ' Common.gLoginID decides whether the form goes on.
            fLogin.ShowDialog(Me)

        End Try


        '================================================================================================
        ' LAUNAGE APPLY
        '================================================================================================
        LoadLanguageXml(Common.gLanguage)

        '----------------------------------------------------------------
        ' DATABASE CONNECTION
        '----------------------------------------------------------------
        DatabaseHelper.ConnectDatabase()

        '----------------------------------------------------------------
        ' CHECK USER PERMISSION
        '----------------------------------------------------------------
        If CommonFunctions.CheckUserAccountPermissioin(Common.gLoginID, CStr(9)) = False Then

            '----------------------------------------------------------------
            ' DATABASE DISCONNECTION
            '----------------------------------------------------------------
            DatabaseHelper.DisconnectDatabase()

            ' The database is disconnected just before this message because End below terminates
            ' without raising FormClosing, where the normal disconnect happens.
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        '----------------------------------------------------------------
        ' INITIAL CONTROL
        '----------------------------------------------------------------
        modSearch.InitControl()

        '***************************************************************************
        '  SHOW TIME RULE SETTING TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT TIME RULE TAB CONTROL
        '----------------------------------------------------------------
        modWorkTimeRule.bTimeRuleNew = True
        ' bTimeRuleNew is set before InitControl. btTimeRuleSave_Click reads the same flag to
        ' choose between a fresh ID from GetMaxID and the loaded rule's gTimeRuleGlobalID, so the
        ' tab starts on the new-record path.
        modWorkTimeRule.InitControl()

        '***************************************************************************
        '  SHOW HOLIDAY SETTING TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT HOLIDAY TAB CONTROL
        '----------------------------------------------------------------
        modWorkHoliday.bHolidayNew = True
        ' The holiday tab follows the same pattern: set its new-entry flag, then InitControl, then
        ' InitGridStyle. Like every tab call here, it runs after ConnectDatabase and
        ' LoadLanguageXml, so the connection and the col, itm and msg strings are already in
        ' place.
        modWorkHoliday.InitControl()
        modWorkHoliday.InitGridStyle()

        '***************************************************************************
        '  SHOW WEEKDAY TIME RULE MAPPING TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT WEEKDAY TIME RULE TAB CONTROL
        '----------------------------------------------------------------
        modWeekWorkTimeRule.bWeekTimeRuleNew = True
        ' Same flag, InitControl and InitGridStyle sequence for the weekday time rule mapping tab.
        modWeekWorkTimeRule.InitControl()
        modWeekWorkTimeRule.InitGridStyle()

        '***************************************************************************
        '  SHOW WORK EXCPETION TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT WORK EXCEPTION TAB CONTROL
        '----------------------------------------------------------------
        modWorkException.bWorkExceptionNew = True
        ' The work exception tab sets its flag and runs InitControl, then InsertTimeExceptionData,
        ' once per start of the form.
        modWorkException.InitControl()
        modWorkException.InsertTimeExceptionData()

        '***************************************************************************
        '  SHOW WORK DATE GENERATION TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT WORK DATA GENERATION TAB CONTROL
        '----------------------------------------------------------------
        modWorkDataGeneration.InitControl()

        '----------------------------------------------------------------
        '  GET SETUP TA READER INFORMATION
        '----------------------------------------------------------------
        modWorkDataGeneration.GetSetupTaReaderInfo()

        '***************************************************************************
        '  SHOW WORK DATE REPORT TAB 
        '***************************************************************************
        '----------------------------------------------------------------
        ' INIT WORK DATA REPORT TAB CONTROL
        '----------------------------------------------------------------
        modWorkDataReport.InitControl()


        '----------------------------------------------------------------
        ' SAVE CONNECTION LOG
        '----------------------------------------------------------------
        LogManagement.SaveConnectionLog(Common.gLoginID, Me.lbTitle.Text, "Login", "")

    End Sub

    ' FORM : BrabeLix_FormClosed
    ' DATE : 2011.07.12
    Private Sub BrabeLix_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    '------------------------------------------------------------------------
    '   PROC: lkExit_Click
    '   DESC: Application Exit Process - Yes or No Message Box
    '   DATE: 2011.06.10
    '------------------------------------------------------------------------
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click

        ' Holds the button the user pressed in the confirmation box.
        Dim confirmMessage As MsgBoxResult

        ' MsgBoxStyle.Question and YesNo are flag values added together, giving a question icon
        ' with Yes and No buttons.
        confirmMessage = MsgBox(msg0001, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

        ' Only Yes proceeds. No leaves the form open with nothing saved.
        If confirmMessage = MsgBoxResult.Yes Then

            '------------------------------------------
            ' Save GridView Layout
            '------------------------------------------
            SaveGridLayout()

            ' Close raises FormClosing, which calls SaveGridLayout again, writes the logout log
            ' entry and disconnects the database. The explicit save above is therefore followed by
            ' a second one.
            Me.Close()
        End If


    End Sub

    '------------------------------------------------------------------------
    '   PROC: lkLogout_Click
    '   DESC: Application Logout Process - Yes or No Message Box
    '   DATE: 2011.06.10
    '------------------------------------------------------------------------
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click

        ' Holds the button the user pressed in the confirmation box.
        Dim confirmMessage As MsgBoxResult

        ' Uses msg0002 from the TimeAttendanceMessage table. As with exit, only Yes continues.
        confirmMessage = MsgBox(msg0002, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

        If confirmMessage = MsgBoxResult.Yes Then

            Dim fLogin As New Login
            ' The login dialog is modal over the still-open main form. This handler changes no
            ' state of its own before or after it, and no logout log entry is written here because
            ' that happens only in FormClosing.
            fLogin.ShowDialog(Me)
        End If

    End Sub

    ' FORM : SaveGridLayout
    ' DATE : 2011.06.14
    Private Sub SaveGridLayout()

        '--------------------------------------------------------------------------------
        ' Making Folder for storing Grid Layout
        '--------------------------------------------------------------------------------
        Try
            ' MkDir throws when the folder already exists, and the empty Catch swallows that and
            ' any other failure. The folder is created on the first save and later calls pass
            ' quietly. If creation really fails, the save below fails too and is also ignored.
            MkDir(Application.StartupPath & "\GridLayout")
        Catch ex As Exception

        End Try

        '--------------------------------------------------------------------------------
        ' TA REPORT GRID
        '--------------------------------------------------------------------------------
        If gvTAReport1.DataRowCount > 0 Then 'If there is data

            ' The layout is saved only when the report grid has at least one data row, so a
            ' session that never loaded report data keeps the previously saved file.
            ' StoreAllOptions makes the XML include every option group. The fixed file name means
            ' each save replaces the last one, and write errors are discarded.
            Try
                'Saving the file grid layouts 
                gvTAReport1.OptionsLayout.StoreAllOptions = True
                gvTAReport1.SaveLayoutToXml(Application.StartupPath & "\GridLayout\BrabeLix_grdTAReport1.xml")
            Catch ex As Exception
            End Try

        End If
    End Sub


#End Region


#Region " TAB : Work Time Rule Setting "

    ' NEW BUTTON : tbTimeRuleNew_Click
    ' DATE : 2011.08.03
    Private Sub tbTimeRuleNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimeRuleNew.Click

        '----------------------------------------------------------------
        ' INIT TIME RULE TAB CONTROL
        '----------------------------------------------------------------
        modWorkTimeRule.bTimeRuleNew = True
        ' Same reset as at startup. The flag puts the next save on the NewData path with a fresh
        ' ID.
        modWorkTimeRule.InitControl()

    End Sub

    ' SAVE BUTTON : btTimeRuleSave_Click
    ' DATE : 2011.08.03
    Private Sub btTimeRuleSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimeRuleSave.Click

        '----------------------------------------------------------------
        ' ASSIGN THE TIME RULE INFORMATION
        '----------------------------------------------------------------
        Dim ruleInfo As New modWorkTimeRule.TimeRule

        ' A new rule gets an ID one above the current maximum from GetMaxID; for example, a
        ' maximum of 7 gives 8. In edit mode the ID of the rule currently loaded is reused, so the
        ' save targets that same ID.
        If modWorkTimeRule.bTimeRuleNew Then
            '----------------------------------------------------------------
            ' IN CASE OF NEW REGISTER, GENERATE NEXT ID
            '----------------------------------------------------------------
            ruleInfo.ID = modWorkTimeRule.GetMaxID() + 1
        Else
            ' gTimeRuleGlobalID is not set in this file. It must already hold the selected rule's
            ' ID whenever bTimeRuleNew is False.
            ruleInfo.ID = modWorkTimeRule.gTimeRuleGlobalID
        End If

        ' Time Rule Setting
        ruleInfo.strTimeRuleName = tbTimeRuleName.Text

        ' Basic Time Setting
        ruleInfo.chkFixedTime = IIf(chkRegularWorkMode.CheckState = CheckState.Checked, True, False)
        ' Times are passed on as the editors' display text, with no parsing here, and
        ' CheckValidation receives them as strings. The S and E suffixes mark start and end, first
        ' for the start-work window and then for the leave-work window.
        ruleInfo.strWorkStartTimeS = tmStartWorkS.Text
        ruleInfo.strWorkStartTimeE = tmStartWorkE.Text
        ruleInfo.strWorkEndTimeS = tmLeaveWorkS.Text
        ruleInfo.strWorkEndTimeE = tmLeaveWorkE.Text
        ' Basic, minimum and one-day hours are single values rather than start and end pairs.
        ruleInfo.strBasicWorkTime = tmBasicWorkingHour.Text
        ruleInfo.strMinWorkTime = tmMinimunWorkingHour.Text
        ruleInfo.strDayTime = tmOneDayHour.Text

        '--------------------------------------------------------------------------------
        ' 20110801 - ADD
        ' Overtime Setting
        '--------------------------------------------------------------------------------
        ruleInfo.strOverTimeS = tmOvertimeHourS.Text
        ' Overtime is again a start and end pair, followed by a single minimum value.
        ruleInfo.strOverTimeE = tmOvertimeHourE.Text
        ruleInfo.strMinOverTime = tmMinimumOverTimeHour.Text

        '--------------------------------------------------------------------------------
        ' 20110801 - ADD
        ' ETC Setting
        '--------------------------------------------------------------------------------
        ruleInfo.strExceptTime1S = tmExceptionTimeS1.Text
        ' All five exception windows are copied as S and E text, whether or not their editors hold
        ' a value.
        ruleInfo.strExceptTime1E = tmExceptionTimeE1.Text
        ruleInfo.strExceptTime2S = tmExceptionTimeS2.Text
        ruleInfo.strExceptTime2E = tmExceptionTimeE2.Text
        ruleInfo.strExceptTime3S = tmExceptionTimeS3.Text
        ruleInfo.strExceptTime3E = tmExceptionTimeE3.Text
        ruleInfo.strExceptTime4S = tmExceptionTimeS4.Text
        ruleInfo.strExceptTime4E = tmExceptionTimeE4.Text
        ruleInfo.strExceptTime5S = tmExceptionTimeS5.Text
        ruleInfo.strExceptTime5E = tmExceptionTimeE5.Text

        '----------------------------------------------------------------
        ' CHECK VALIDATION
        '----------------------------------------------------------------
        If modWorkTimeRule.CheckValidation(ruleInfo) = False Then Exit Sub

        '----------------------------------------------------------------
        '   CHECK NAME DUPLICATION
        '----------------------------------------------------------------
        If modWorkTimeRule.bTimeRuleNew Then
            ' A new rule is always checked for a duplicate name. An existing rule is checked only
            ' when its name differs from gTimeRuleGlobalName. Re-saving rule "Day" under its own
            ' name is therefore allowed, while renaming it to an existing "Night" shows msg0022
            ' and saves nothing.
            If modWorkTimeRule.CheckNameDuplicate(ruleInfo.strTimeRuleName) Then
                MsgBox(msg0022, MsgBoxStyle.Information, "VantagePoint")
                Exit Sub
            End If

        Else
            ' Any change to the name text, even added spaces, counts as a rename and triggers the
            ' duplicate lookup.
            If modWorkTimeRule.gTimeRuleGlobalName <> ruleInfo.strTimeRuleName Then
                If modWorkTimeRule.CheckNameDuplicate(ruleInfo.strTimeRuleName) Then
                    MsgBox(msg0022, MsgBoxStyle.Information, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If

        '----------------------------------------------------------------
        '   SAVE WORK TIME RULE SETTING INFORMATION
        '----------------------------------------------------------------
        If modWorkTimeRule.bTimeRuleNew Then
            ' Whether NewData or SaveData runs depends only on bTimeRuleNew, not on whether a rule
            ' with ruleInfo.ID already exists.
            modWorkTimeRule.NewData(ruleInfo)
        Else
            modWorkTimeRule.SaveData(ruleInfo)
        End If

    End Sub

    ' DELETE BUTTON : btTimeRuleDelete_Click
    ' DATE : 2011.08.03
    Private Sub btTimeRuleDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimeRuleDelete.Click

        '----------------------------------------------------------------
        ' ASSIGN THE TIME RULE INFORMATION
        '----------------------------------------------------------------
        Dim ruleInfo As New modWorkTimeRule.TimeRule

        ' Only the ID and name are filled in, so CheckValidation sees every other TimeRule field
        ' at its default value. The delete itself is keyed on gTimeRuleGlobalID alone, which means
        ' the name in tbTimeRuleName affects only validation.
        ruleInfo.ID = modWorkTimeRule.gTimeRuleGlobalID
        ruleInfo.strTimeRuleName = tbTimeRuleName.Text

        '----------------------------------------------------------------
        ' CHECK VALIDATION
        '----------------------------------------------------------------
        If modWorkTimeRule.CheckValidation(ruleInfo) = False Then Exit Sub

        '----------------------------------------------------------------
        ' DELETE WORK TIME RULE SETTING INFORMATION
        '----------------------------------------------------------------
        modWorkTimeRule.DeleteData(modWorkTimeRule.gTimeRuleGlobalID)

    End Sub

#End Region



End Class

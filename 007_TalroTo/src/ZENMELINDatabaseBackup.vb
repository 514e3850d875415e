' Runs as a hidden tray form that keeps one row of database backup settings in
' App_Database_Backup_Info and starts backups and log expiry from two timers. On load it logs in,
' loads localized captions, connects, creates the settings table if needed, and shows the stored
' settings, which also writes them back. The m-prefixed fields hold the current settings: every
' reader refreshes them from the table and SaveDatabaseBackupInfo rebuilds them from the controls.
' Dates are stored as yyyyMMdd text and shown as local dates. Closing only hides the form to the
' tray unless mExit is set.
Imports CyteTecon
Public Class ZENMELINDatabaseBackup
    Dim msg0001 As String
    Dim msg0002 As String
    Public msg0801 As String
    Public msg0901 As String
    Dim msgUserPermissionDeny As String

    Dim msg0101 As String

    Dim itmAll As String
    Dim itmEnable As String
    Dim itmDisable As String
    ''' <summary>
    ''' When True, FormClosing lets the close proceed and disconnects the database; otherwise
    ''' closing only hides the form. Only the non-server branch of Load sets it.
    ''' </summary>
    Dim mExit As Boolean
    Dim mStrBackupEnable As String
    Dim mIntBackupCycle As Integer
    Dim mIntExpiredLogDays As Integer
    Dim mStrBackupTime As String
    Dim mStrBackupLocation As String
    ''' <summary>
    ''' The latest and next values hold yyyyMMdd text after a table read or a save, but
    ''' LoadDatabaseBackupCycleInfo turns them into local date strings for display.
    ''' </summary>
    Dim mStrLatestBackupDateTime As String
    Dim mStrNextBackupDateTime As String


    ''' <summary>
    ''' Reads an XML file beside the executable into a DataSet and matches each table by its name;
    ''' every row of a matching table is applied, so the last row wins. Only the form captions are
    ''' guarded: if one column is missing, the captions after it keep their designer text. The other
    ''' sections throw on a missing column.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim MyXmlFileName As String = ""
        Dim mydataset As New DataSet
        Dim MyDataTable As New DataTable
        Dim TableCount As Integer = 0
        MyXmlFileName = Application.StartupPath + "/" + strLanguageFile

        mydataset = XmlHelper.ReadXMLFile(MyXmlFileName)


        Cursor.Current = Cursors.WaitCursor
        LayoutControlDatabaseBackup.BeginUpdate()


        For Each MyDataTable In mydataset.Tables
            For Each MyDataRow As DataRow In MyDataTable.Rows
                If MyDataTable.TableName = "DatabaseManagementForm" Then
                    Try
                        Me.lbDatabaseBackupTitle.Text = MyDataRow("lbDatabaseBackupTitle").ToString.Trim

                        Me.tabDatabaseBackup.Text = MyDataRow("tabDatabaseBackup").ToString.Trim
                        Me.lcgDatabaseBackupPlan.Text = MyDataRow("lcgDatabaseBackupPlan").ToString.Trim
                        Me.lbBackupEnable.Text = MyDataRow("lbBackupEnable").ToString.Trim
                        Me.lbBackupCycle.Text = MyDataRow("lbBackupCycle").ToString.Trim
                        Me.lbBackupTime.Text = MyDataRow("lbBackupTime").ToString.Trim
                        Me.lbExpireLogsDays.Text = MyDataRow("lbExpireLogsDays").ToString.Trim
                        Me.lbBackupLocation.Text = MyDataRow("lbBackupLocation").ToString.Trim
                        Me.btBackupApply.Text = MyDataRow("btBackupApply").ToString.Trim
                        Me.lcgDatabaseBackup.Text = MyDataRow("lcgDatabaseBackup").ToString.Trim
                        Me.lbLatestBackupDateTime.Text = MyDataRow("lbLatestBackupDateTime").ToString.Trim
                        Me.lbNextBackupDateTime.Text = MyDataRow("lbNextBackupDateTime").ToString.Trim
                        Me.btDatabaseBackupNow.Text = MyDataRow("btDatabaseBackupNow").ToString.Trim
                    Catch
                    End Try

                ElseIf MyDataTable.TableName = "CardHolderFormMessage" Then
                    ' The message shown after Apply comes from column msg1706 of the
                    ' CardHolderFormMessage section.
                    msg0101 = MyDataRow("msg1706").ToString.Trim
                ElseIf MyDataTable.TableName = "commonMessage" Then
                    msgUserPermissionDeny = MyDataRow("msgUserPermissionDeny").ToString.Trim
                    msg0801 = MyDataRow("msg0801").ToString.Trim
                    msg0901 = MyDataRow("msg0901").ToString.Trim


                ElseIf MyDataTable.TableName = "CommonItem" Then

                    ' These texts fill the enable combo and are compared against it to choose "1"
                    ' or "0", so they must be loaded before LoadItems or any save runs.
                    itmAll = MyDataRow("All").ToString.Trim
                    itmEnable = MyDataRow("Enable").ToString.Trim
                    itmDisable = MyDataRow("Disable").ToString.Trim

                End If

            Next
        Next
        LayoutControlDatabaseBackup.EndUpdate()
        Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Minimizing only shows the tray icon with a two-second balloon; the form is not hidden here.
    ''' </summary>
    Private Sub ZENMELINDatabaseBackupMngt_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Minimized Then
            NotifyIcon.Visible = True
            NotifyIcon.BalloonTipText = "Database Backup Management"
            NotifyIcon.BalloonTipTitle = "VantagePoint"
            NotifyIcon.ShowBalloonTip(2000)
        End If
    End Sub


    ''' <summary>
    ''' Backs up with the settings last read into the fields, not with unsaved edits in the
    ''' controls. It then stamps the latest and next dates and reloads, so the displayed next-backup
    ''' date moves forward.
    ''' </summary>
    Private Sub btDatabaseBackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDatabaseBackupNow.Click
        modDatabaseBackup.DatabaseManagementBackup(mIntExpiredLogDays, mStrBackupLocation)
        UpdateLastestDatabaseBackupInfo()
        LoadDatabaseBackupCycleInfo()


    End Sub

    Private Sub NotifyIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.Click
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub btOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOpenFolder.Click
        ' The dialog result is not checked; only an empty selected path is ignored.
        FolderBrowserDialog.ShowDialog()
        If FolderBrowserDialog.SelectedPath <> "" Then
            teBackupLocation.Text = FolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' When a row exists, the save updates only the settings columns. A changed cycle therefore
    ''' does not move the stored next-backup date until the next backup restamps it.
    ''' </summary>
    Private Sub btApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btBackupApply.Click
        SaveDatabaseBackupInfo()
        MsgBox(msg0101, MsgBoxStyle.Information, "VantagePoint")

    End Sub

    Private Sub cbeEnable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeBackupEnable.SelectedIndexChanged
        If cbeBackupEnable.Text = itmEnable Then
            cbeBackupEnable.ForeColor = lbDatabaseBackupTitle.ForeColor
        Else
            cbeBackupEnable.ForeColor = Color.OrangeRed
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped while the check runs and restarted afterwards, so each ten-minute wait
    ''' counts from the end of the previous check.
    ''' </summary>
    Private Sub tmrAutoBackup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoBackup.Tick
        tmrAutoBackup.Enabled = False
        CheckDatabaseAutoBackup()
        tmrAutoBackup.Enabled = True
    End Sub

    Private Sub tmrExpireLogs_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExpireLogs.Tick
        tmrExpireLogs.Enabled = False
        CheckDatabaseExpireLogs()
        tmrExpireLogs.Enabled = True
    End Sub

    Private Sub ZENMELINDatabaseBackupMngt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If mExit <> True Then
            NotifyIcon.Visible = True
            NotifyIcon.BalloonTipText = "Access Control System - Database Backup"
            NotifyIcon.BalloonTipTitle = "VantagePoint"
            NotifyIcon.ShowBalloonTip(2000)
            Me.Hide()
            e.Cancel = True
        Else
            DatabaseHelper.DisconnectDatabase()
            Me.Close()
        End If
    End Sub

    Private Sub ZENMELINDatabaseBackupMngt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Database Management :: VantagePoint"
        ' Non-server machines set mExit so FormClosing lets the close go through, and go no further.
        If gSWMain_Server = False Then
            mExit = True
            Me.Close()
            Exit Sub
        End If

        Try
            ' With fewer than two command-line arguments, this indexing throws and the Catch falls
            ' back to the interactive login dialog. Any exception from AutoLogin lands there too.
            Dim mUserName As String = My.Application.CommandLineArgs(0)
            Dim mPassword As String = My.Application.CommandLineArgs(1)


            Dim logOn As Boolean
            Dim frmLogin As New Login
            frmLogin.Show()
            frmLogin.Visible = False
            logOn = frmLogin.AutoLogin(mUserName, mPassword)
            If logOn = False Then
                ' Language texts are loaded first so the denial message has text; End then
                ' terminates the whole process.
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If

        Catch
            Dim frmLogin As New Login
            frmLogin.ShowDialog(Me)
        End Try
        ' Order matters here. The language must load before LoadItems, because the items are the
        ' localized enable and disable texts. The connection must open before the table upgrade
        ' and the settings read.
        LoadLanguageXml(Common.gLanguage)
        DatabaseHelper.ConnectDatabase()

        LoadItems()
        ' Every error is swallowed, including the table already existing, so this can run on every
        ' start.
        UpgradeDatabaseForDatabaseBackup()
        LoadDatabaseBackupCycleInfo()
        NotifyIcon.Visible = True
        NotifyIcon.BalloonTipText = "Access Control System - Database Backup"
        NotifyIcon.BalloonTipTitle = "VantagePoint"
        NotifyIcon.ShowBalloonTip(10000)
        tmrAutoBackup.Enabled = True
        ' 600000 ms is ten minutes for both timers.
        tmrAutoBackup.Interval = 600000
        tmrExpireLogs.Enabled = True
        tmrExpireLogs.Interval = 600000
        Me.Hide()
    End Sub
    Private Sub LoadItems()
        cbeBackupEnable.Properties.Items.Clear()
        cbeBackupEnable.Properties.Items.Add(itmEnable)
        cbeBackupEnable.Properties.Items.Add(itmDisable)
    End Sub

    Private Sub UpgradeDatabaseForDatabaseBackup()
        Dim sql As String
        sql = "CREATE TABLE App_Database_Backup_Info("
        sql = sql + "[BackupEnable] [nvarchar](1) NULL,"
        sql = sql + "[BackupCycle] [int] NULL,"
        sql = sql + " [BackupTime] [nvarchar](8) NULL, "
        sql = sql + "[ExpireLogDays] [int] NULL,"
        sql = sql + "[BackupLocation] [nvarchar](MAX) NULL,"
        sql = sql + "[LatestBackupDateTime] [nvarchar](8)  NULL, "
        sql = sql + "[NextBackupDateTime] [nvarchar](8)  NULL"
        sql = sql + ") ON [PRIMARY]"
        Dim cmdUpgrade As OleDb.OleDbCommand
        Try
            cmdUpgrade = New OleDb.OleDbCommand(sql, DatabaseHelper.gDatabaseConnection)
            cmdUpgrade.ExecuteNonQuery()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads every row into the fields, so the last row wins. Stored yyyyMMdd text is split by Mid
    ''' into year (characters 1-4), month (5-6) and day (7-8), joined with slashes and parsed with
    ''' CDate into a local date string.
    ''' </summary>
    Private Sub LoadDatabaseBackupCycleInfo()
        Dim rdDatabaseBackupCycleInfo As OleDb.OleDbDataReader
        Dim sql As String = ""

        sql = sql + " SELECT * FROM App_Database_Backup_Info"
        rdDatabaseBackupCycleInfo = DatabaseHelper.cmdExcuteReader(sql)
        While rdDatabaseBackupCycleInfo.Read()

            mStrBackupEnable = rdDatabaseBackupCycleInfo("BackupEnable").ToString
            mIntBackupCycle = CInt(rdDatabaseBackupCycleInfo("BackupCycle"))
            mStrBackupTime = rdDatabaseBackupCycleInfo("BackupTime").ToString
            mIntExpiredLogDays = CInt(rdDatabaseBackupCycleInfo("ExpireLogDays").ToString)
            mStrBackupLocation = rdDatabaseBackupCycleInfo("BackupLocation").ToString
            mStrLatestBackupDateTime = rdDatabaseBackupCycleInfo("LatestBackupDateTime").ToString
            mStrLatestBackupDateTime = CStr(CDate(Mid(mStrLatestBackupDateTime, 1, 4) + "/" + Mid(mStrLatestBackupDateTime, 5, 2) + "/" + Mid(mStrLatestBackupDateTime, 7, 2)))
            mStrNextBackupDateTime = rdDatabaseBackupCycleInfo("NextBackupDateTime").ToString
            mStrNextBackupDateTime = CStr(CDate(Mid(mStrNextBackupDateTime, 1, 4) + "/" + Mid(mStrNextBackupDateTime, 5, 2) + "/" + Mid(mStrNextBackupDateTime, 7, 2)))


        End While
        rdDatabaseBackupCycleInfo.Close()

        ' With no row, the field still holds its earlier value. On first load that is Nothing,
        ' which VB treats as equal to "", so these defaults apply: enabled, a 180-day cycle,
        ' 03:00:00, 180 expiry days, C:\ and today as the latest backup.
        If mStrBackupEnable = "" Then
            mStrBackupEnable = "1"
            mIntBackupCycle = 180
            mStrBackupTime = "03:00:00"
            mIntExpiredLogDays = 180
            mStrBackupLocation = "C:\"
            mStrLatestBackupDateTime = Format(Date.Now, "Short Date")
        End If

        cbeBackupEnable.Text = CStr(IIf(mStrBackupEnable = "1", itmEnable, itmDisable))
        cbeBackupCycle.Text = CStr(mIntBackupCycle)
        teBackupTime.Time = CDate(mStrBackupTime)
        cbeExpireLogsDays.Text = CStr(mIntExpiredLogDays)
        teBackupLocation.Text = mStrBackupLocation
        teLatestBackupDateTime.Text = CStr(CDate(mStrLatestBackupDateTime))
        ' The shown next-backup date is computed as latest plus cycle days, for example 180 days
        ' after the latest backup; it is not the stored NextBackupDateTime.
        teNextBackupDateTime.Text = CStr(DateAdd(DateInterval.Day, mIntBackupCycle, CDate(mStrLatestBackupDateTime)))
        ' Writing back inserts the default row on first run. It also means every reload rewrites
        ' the settings from the controls.
        SaveDatabaseBackupInfo()
    End Sub

    ''' <summary>
    ''' Rebuilds the fields from the controls and then inserts or updates the settings. Empty inputs
    ''' fall back to 90 days, 03:00:00 and C:\. Non-numeric cycle or expiry text makes CInt throw.
    ''' </summary>
    Private Sub SaveDatabaseBackupInfo()

        Dim rdDatabaseBackupCycleInfo As OleDb.OleDbDataReader
        Dim mStrExistsBackupEnable As String = ""

        mStrBackupEnable = CStr(IIf(cbeBackupEnable.Text = itmEnable, "1", "0"))

        mIntBackupCycle = CInt(If(cbeBackupCycle.Text = "", 90, CInt(cbeBackupCycle.Text)))
        mStrBackupTime = CStr(IIf(teBackupTime.Text = "", "03:00:00", Format(teBackupTime.Time, "HH:mm:ss")))
        mIntExpiredLogDays = CInt(If(cbeExpireLogsDays.Text = "", 90, CInt(cbeExpireLogsDays.Text)))
        mStrBackupLocation = CStr(IIf(teBackupLocation.Text = "", "C:\", teBackupLocation.Text))
        ' The displayed local dates are turned back into yyyyMMdd text, so they must parse with
        ' CDate.
        mStrLatestBackupDateTime = Format(CDate(teLatestBackupDateTime.Text), "yyyyMMdd")
        mStrNextBackupDateTime = Format(CDate(teNextBackupDateTime.Text), "yyyyMMdd")
        Dim sql As String = ""
        sql = sql + " SELECT * FROM App_Database_Backup_Info"
        rdDatabaseBackupCycleInfo = DatabaseHelper.cmdExcuteReader(sql)
        ' A row counts as present when the last row read has a non-empty BackupEnable; that
        ' decides between INSERT and UPDATE.
        While rdDatabaseBackupCycleInfo.Read()

            mStrExistsBackupEnable = rdDatabaseBackupCycleInfo("BackupEnable").ToString
        End While
        rdDatabaseBackupCycleInfo.Close()

        If mStrExistsBackupEnable = "" Then
            sql = "INSERT INTO App_Database_Backup_Info"
            sql = sql + " (BackupEnable, BackupCycle, BackupTime, ExpireLogDays, BackupLocation, LatestBackupDateTime, NextBackupDateTime)"
            sql = sql + " VALUES("
            sql = sql + "N'" + mStrBackupEnable + "',"
            sql = sql + CStr(mIntBackupCycle) + ","
            sql = sql + "N'" + mStrBackupTime + "',"
            sql = sql + CStr(mIntExpiredLogDays) + ","
            ' Single quotes are doubled so the path stays one SQL string literal.
            sql = sql + "N'" + Replace(mStrBackupLocation, "'", "''") + "',"
            sql = sql + "N'" + mStrLatestBackupDateTime + "',"
            sql = sql + "N'" + mStrNextBackupDateTime + "')"
        Else
            ' There is no WHERE clause, so every row is changed. The table stays at one row
            ' because inserts happen only when no row is found.
            sql = "UPDATE App_Database_Backup_Info"
            sql = sql + " SET BackupEnable = N'" + mStrBackupEnable + "',"
            sql = sql + " BackupCycle = " + CStr(mIntBackupCycle) + ","
            sql = sql + " BackupTime = N'" + mStrBackupTime + "',"
            sql = sql + " ExpireLogDays = " + CStr(mIntExpiredLogDays) + ","
            sql = sql + " BackupLocation = N'" + Replace(mStrBackupLocation, "'", "''") + "'"
        End If

        DatabaseHelper.cmdExcuteNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Rereads the settings and backs up only when the backup is enabled, the next-backup date is
    ''' today or earlier, and the current time has reached the backup time. Both checks compare
    ''' strings. That works because yyyyMMdd and HH:mm:ss are fixed width: for example, "03:00:00"
    ''' &gt; "02:50:00" skips the run, while "03:05:00" lets it go ahead.
    ''' </summary>
    Private Sub CheckDatabaseAutoBackup()
        Dim rdDatabaseBackupCycleInfo As OleDb.OleDbDataReader
        Dim sql As String = ""
        sql = sql + " SELECT * FROM App_Database_Backup_Info"
        rdDatabaseBackupCycleInfo = DatabaseHelper.cmdExcuteReader(sql)
        While rdDatabaseBackupCycleInfo.Read()
            mStrBackupEnable = rdDatabaseBackupCycleInfo("BackupEnable").ToString
            mIntBackupCycle = CInt(rdDatabaseBackupCycleInfo("BackupCycle"))
            mStrBackupTime = rdDatabaseBackupCycleInfo("BackupTime").ToString
            mIntExpiredLogDays = CInt(rdDatabaseBackupCycleInfo("ExpireLogDays").ToString)
            mStrBackupLocation = rdDatabaseBackupCycleInfo("BackupLocation").ToString
            mStrLatestBackupDateTime = rdDatabaseBackupCycleInfo("LatestBackupDateTime").ToString
            mStrNextBackupDateTime = rdDatabaseBackupCycleInfo("NextBackupDateTime").ToString
        End While
        rdDatabaseBackupCycleInfo.Close()
        ' Only "0" disables the backup; an empty value, as when no row was read, falls through to
        ' the date and time checks.
        If mStrBackupEnable = "0" Then
            Exit Sub
        End If
        If mStrNextBackupDateTime > Format(Date.Now, "yyyyMMdd") Then
            Exit Sub
        End If

        ' After the date is reached, the first tick at or past the backup time on any later day
        ' runs the backup.
        If mStrBackupTime > Format(Date.Now, "HH:mm:ss") Then
            Exit Sub
        End If
        modDatabaseBackup.DatabaseManagementBackup(mIntExpiredLogDays, mStrBackupLocation)
        UpdateLastestDatabaseBackupInfo()
        LoadDatabaseBackupCycleInfo()
    End Sub

    ''' <summary>
    ''' Sets latest to today and next to today plus the cycle, for example 90 days ahead for a
    ''' 90-day cycle. Both are written as yyyyMMdd to every row.
    ''' </summary>
    Private Sub UpdateLastestDatabaseBackupInfo()
        mStrLatestBackupDateTime = Format(Date.Now, "yyyyMMdd")
        mStrNextBackupDateTime = Format(DateAdd(DateInterval.Day, mIntBackupCycle, Date.Now), "yyyyMMdd")
        Dim sql As String

        sql = "UPDATE App_Database_Backup_Info"
        sql = sql + " SET LatestBackupDateTime = N'" + mStrLatestBackupDateTime + "',"
        sql = sql + " NextBackupDateTime = N'" + mStrNextBackupDateTime + "'"
        DatabaseHelper.cmdExcuteNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Reads the expiry day count; unparseable text falls back to 180. With no row, the previous
    ''' field value is kept. Zero turns expiry off; any other count is passed on to the log cleanup.
    ''' </summary>
    Private Sub CheckDatabaseExpireLogs()
        Dim rdDatabaseBackupCycleInfo As OleDb.OleDbDataReader
        Dim sql As String
        sql = "SELECT * FROM App_Database_Backup_Info"
        rdDatabaseBackupCycleInfo = DatabaseHelper.cmdExcuteReader(sql)
        While rdDatabaseBackupCycleInfo.Read()
            Try
                mIntExpiredLogDays = CInt(rdDatabaseBackupCycleInfo("ExpireLogDays").ToString)
            Catch
                mIntExpiredLogDays = 180
            End Try
        End While
        rdDatabaseBackupCycleInfo.Close()
        If mIntExpiredLogDays = 0 Then
            Exit Sub
        End If
        modDatabaseBackup.ExpireLogs(mIntExpiredLogDays)
    End Sub
End Class

Imports DevExpress.XtraGrid.Views.Grid

' The report program's jobs, through the form as RenviTo.exe creates it, on a database made from Database/Schema.sql.
<Collection("RenviTo")>
Public Class ReportTests
    Implements IDisposable

    Private ReadOnly messages As New Reports.MessageBoxes
    Private form As Global.RenviTo.RenviTo

    Public Sub New()
        Reports.NewDatabase(
            "INSERT INTO Data_Area (AreaName) VALUES (N'Lobby')",
            "INSERT INTO Data_AreaFloor (Floor) VALUES (N'1')",
            "INSERT INTO Data_Company (CompanyID, CompanyName) VALUES (N'1', N'Acme')",
            "INSERT INTO Data_Department (DepartmentName) VALUES (N'Sales')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'1', N'Front', N'Lobby', N'1')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'2', N'Back', N'Lobby', N'1')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, PersonEmail, PersonHomeNo, PersonRegistrationDate) VALUES (N'P1', N'Kim', N'Acme', N'Sales', N'Clerk', N'kim@acme', N'555-1', N'20240105')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, PersonRegistrationDate) VALUES (N'P2', N'Lee', N'Acme', N'Sales', N'Manager', N'20240301')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'1', N'Staff')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'2', N'Night')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, TimescheduleID) VALUES (N'1', N'1', N'1', N'1', N'1')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, TimescheduleID) VALUES (N'2', N'1', N'1', N'2', N'1')",
            "INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'1', N'Always')",
            "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDType, IDValidDateStart, IDValidDateEnd, IDAccessRightID1, IDAccessRightID2) VALUES (N'P1', N'1', N'1001', N'1', N'0', N'20240101', N'20291231', N'1', N'2')",
            "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDType, IDValidDateStart, IDValidDateEnd, IDAccessRightID1) VALUES (N'P2', N'1', N'2002', N'1', N'0', N'20240101', N'20251231', N'2')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then Reports.Close(form)
        messages.Dispose()
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndLogsTheLoginAndLogout()
        form = Reports.Start("admin", "admin")

        Assert.Equal("Reports", form.lbReportTitle.Text)
        Assert.Equal({"admin|Login|Reports"}, Rows("SELECT ConLog_ID, ConLog_ConType, ConLog_Operation FROM App_Connect_Log"))
        Assert.Equal({"", "Lobby", "None"}, form.cbeEvtReportArea.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        Assert.Equal(56, form.clbEvtReportEventList.ItemCount)
        Assert.Empty(messages)

        form.Close()
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType"))
    End Sub

    <Fact>
    Public Sub StartsThroughTheLoginDialogWithoutArguments()
        Dim asked As Func(Of Boolean) = Reports.LogInWhenAsked("admin", "admin")
        form = Reports.Start()

        Assert.True(asked())
        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub
End Class

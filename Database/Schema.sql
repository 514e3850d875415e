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

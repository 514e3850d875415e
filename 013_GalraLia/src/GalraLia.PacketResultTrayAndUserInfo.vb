' The code records how a fingerprint terminal answered a sent packet by updating that packet's row
' in Comm_Send_Packet_Fingerprint_UC. It also brings the window back from the tray icon, shows a
' tray balloon when the form is minimized, and turns a fixed set of user-input controls on or off
' together. SaveReturnMessage relies on the shared gDatabaseConnection and does nothing while that
' connection is closed. Below the form, plain property classes hold a user's basic details,
' authentication options, access flags, access period, card, password and fingerprint level, and
' UserInfo groups them into one object.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports CyteTecon.DatabaseHelper
Partial Public Class GalraLia
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub SaveReturnMessage(ByVal strSenderIPAddress As String, ByVal strTerminalID As String, ByVal strCommand As String, ByVal strReturnMessage As String, _
                             ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                             ByVal strData4 As String, ByVal strData5 As String)
        Dim strPacketStatus As String
        Dim strSQL As String = ""

        ' Only a reply that begins with "OK" marks the packet SC; any other reply becomes SE. For
        ' example, "OK" gives SC, while "ERR" or an empty reply gives SE.
        If Mid(strReturnMessage, 1, 2) = "OK" Then
            strPacketStatus = "SC"
        Else
            strPacketStatus = "SE"
        End If

        strSQL = "UPDATE Comm_Send_Packet_Fingerprint_UC"

        strSQL = strSQL + " SET PacketStatus = N'" + strPacketStatus + "',"
        ' Each single quote is doubled so the text stays inside its N'...' literal. For example,
        ' O'Neil is written as O''Neil.
        strSQL = strSQL + " PacketResult =  N'" + Replace(strReturnMessage, "'", "''") + "'"

        strSQL = strSQL + " WHERE SenderIPAddress = N'" + Replace(strSenderIPAddress, "'", "''") + "'"
        strSQL = strSQL + " AND TerminalID = N'" + Replace(strTerminalID, "'", "''") + "'"
        strSQL = strSQL + " AND PacketCommand = N'" + Replace(strCommand, "'", "''") + "'"

        ' An empty data argument adds no condition, so that column is not used to pick rows. If
        ' all five are empty, every row for this sender, terminal and command is updated.
        If strData1 <> "" Then
            strSQL = strSQL + " AND PacketData1 = N'" + Replace(strData1, "'", "''") + "'"

        End If
        If strData2 <> "" Then
            strSQL = strSQL + " AND PacketData2 = N'" + Replace(strData2, "'", "''") + "'"
        End If

        If strData3 <> "" Then
            strSQL = strSQL + " AND PacketData3 = N'" + Replace(strData3, "'", "''") + "'"

        End If
        If strData4 <> "" Then
            strSQL = strSQL + " AND PacketData4 = N'" + Replace(strData4, "'", "''") + "'"
        End If

        If strData5 <> "" Then
            strSQL = strSQL + " AND PacketData5 = N'" + Replace(strData5, "'", "''") + "'"
        End If
        ' The check comes after the statement is built. While the connection is closed the update
        ' is skipped and no result is stored; any other state goes ahead.
        If gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        cmdExcuteNonQuery(strSQL)


    End Sub


    ''' <summary>
    ''' The click and double-click handlers run the same Show and Focus, so either gesture brings
    ''' the form forward.
    ''' </summary>
    Private Sub NotifyIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.Click
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        Me.Show()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Minimizing shows the tray icon with a balloon requested for 2000 ms.
    ''' </summary>
    Private Sub GalraLia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            NotifyIcon.Visible = True
            NotifyIcon.BalloonTipText = "Access Control System - Fingerprint Communication Server (UC)"
            NotifyIcon.BalloonTipTitle = "VantagePoint"
            NotifyIcon.ShowBalloonTip(2000)
        End If
    End Sub

    ''' <summary>
    ''' These are the same controls that EnableUserInputMethod turns back on. A control added to one
    ''' list must also be added to the other, or it will stay stuck in one state.
    ''' </summary>
    Private Sub DisableUserInputMethod()
        chkAdmin.Enabled = False
        chkIdentify.Enabled = False
        cbAuthType.Enabled = False
        chkAndOperation.Enabled = False
        chkCardID.Enabled = False
        chkCard.Enabled = False
        chkPassword.Enabled = False
        chkFPCard.Enabled = False
        chkFingerprint.Enabled = False
        txtRFID.Enabled = False
        txtPassword.Enabled = False
        cmbSecuLevel.Enabled = False
        btnEnroll.Enabled = False
        btnEnrollFromTerminal.Enabled = False
        meFingerprintTemplate.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

    End Sub

    Private Sub EnableUserInputMethod()
        chkAdmin.Enabled = True
        chkIdentify.Enabled = True
        cbAuthType.Enabled = True
        chkAndOperation.Enabled = True
        chkCardID.Enabled = True
        chkCard.Enabled = True
        chkPassword.Enabled = True
        chkFPCard.Enabled = True
        chkFingerprint.Enabled = True
        txtRFID.Enabled = True
        txtPassword.Enabled = True
        cmbSecuLevel.Enabled = True
        btnEnroll.Enabled = True
        btnEnrollFromTerminal.Enabled = True
        meFingerprintTemplate.Enabled = True
        btnOk.Enabled = True
        btnCancel.Enabled = True
    End Sub

End Class

Public Class BasicInfo
    Public Property userID As String
    Public Property uniqueID As String
    Public Property name As String

End Class

Public Class Properties
    Public Property isAdmin As Boolean
    Public Property isIdentify As Boolean
    Public Property isAndOperation As Boolean
    Public Property isCard As Boolean
    Public Property isCardID As Boolean
    Public Property isPassword As Boolean
    Public Property isFPCard As Boolean
    Public Property isFingerprint As Boolean
End Class

Public Class AccessFlag
    Public Property isBlacklist As Boolean
    Public Property isFace1toN As Boolean
    Public Property isExceptPassback As Boolean
End Class

Public Class AccessAuthority
    Public Property groupCode As String
    Public Property dateType As String
    Public Property startDate As DateTime
    Public Property endtDate As DateTime
End Class

Public Class RFID
    Public Property rfid As String
End Class

Public Class Password
    Public Property password As String
End Class

Public Class FingerPrint
    Private _securityLevel As Integer

    ''' <summary>
    ''' The level is stored as an Integer but read and written as a string. The setter uses CInt, so
    ''' "3" becomes 3, "2.5" rounds to 2, and a non-numeric string throws. The getter turns the
    ''' number back into a string, so 3 returns "3".
    ''' </summary>
    Public Property securityLevel As String
        Get
            Return CStr(_securityLevel)
        End Get
        Set(ByVal value As String)
            _securityLevel = CInt(value)
        End Set
    End Property
End Class

''' <summary>
''' The grouped objects are not created here. Each one is Nothing until the caller assigns it.
''' </summary>
Public Class UserInfo
    Public Property basicInfo As BasicInfo
    Public Property properties As Properties
    Public Property accessAuthority As AccessAuthority
    Public Property rfid As RFID
    Public Property password As Password
    Public Property fingerPrint As FingerPrint
    Public Property accessflag As AccessFlag

    Public Property AuthType As Integer
End Class

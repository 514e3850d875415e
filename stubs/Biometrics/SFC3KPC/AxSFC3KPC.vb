' Stands in for the SFC3KPC fingerprint terminal ActiveX control as its AxHost wrapper (AxSFC3KPCLib.AxSFC3KPC, in
' place of 001 and 015): a plain control with the calls the programs make, talking to the terminal at the address
' ConnectTcpip is given (Biometrics.Reader). The enroll record travels as the address of a pinned buffer cut to 32
' bits (EnrollDataPtr.ToInt32), which in a 64-bit process no longer points at the buffer: the terminal keeps the
' user (enroll number, name, employee ID), not the templates, and reads and writes no buffer.
' Error codes (GetLastError) are the stand-in's own: 1 no connection, 501 no such user.
Imports Biometrics

Namespace AxSFC3KPCLib
    Public Class AxSFC3KPC
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Const NotConnected As Integer = 1
        Private Const NoSuchUser As Integer = 501

        Private ReadOnly terminals As New Dictionary(Of Integer, Reader)
        Private lastError As Integer

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub DotNET()
        End Sub

        Public Function ConnectTcpip(ByVal deviceID As Integer, ByVal ipAddress As String, ByVal port As Integer, ByVal password As Integer) As Boolean
            Dim terminal As Reader = Reader.At(ipAddress, port)
            If Not terminal.Connect() Then Return Failed(NotConnected)
            terminals(deviceID) = terminal
            Return Done()
        End Function

        Public Sub Disconnect(ByVal deviceID As Integer)
            Dim terminal As Reader = Nothing
            If terminals.TryGetValue(deviceID, terminal) Then terminal.Disconnect()
            terminals.Remove(deviceID)
        End Sub

        Public Function EnableDevice(ByVal deviceID As Integer, ByVal enable As Integer) As Boolean
            Return If(Terminal(deviceID) Is Nothing, Failed(NotConnected), Done())
        End Function

        Public Function SetDeviceTime(ByVal deviceID As Integer) As Boolean
            Return If(Terminal(deviceID) Is Nothing, Failed(NotConnected), Done())
        End Function

        ' The user's record stays on the terminal; none is written into the buffer (see the top of the file).
        Public Function GetEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal enrollData As Integer) As Boolean
            Return If(FindUser(deviceID, enrollNumber) Is Nothing, False, Done())
        End Function

        Public Function SetEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal enrollData As Integer) As Boolean
            Dim t As Reader = Terminal(deviceID)
            If t Is Nothing Then Return Failed(NotConnected)
            t.User(CStr(enrollNumber))
            Return Done()
        End Function

        Public Function DeleteEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer) As Boolean
            If FindUser(deviceID, enrollNumber) Is Nothing Then Return False
            Terminal(deviceID).Users.Remove(CStr(enrollNumber))
            Return Done()
        End Function

        Public Function EmptyEnrollData(ByVal deviceID As Integer) As Boolean
            Dim t As Reader = Terminal(deviceID)
            If t Is Nothing Then Return Failed(NotConnected)
            t.Users.Clear()
            Return Done()
        End Function

        Public Function SetUserName(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal userName As String) As Boolean
            Dim u As ReaderUser = FindUser(deviceID, enrollNumber)
            If u Is Nothing Then Return False
            u.Name = userName
            Return Done()
        End Function

        Public Function SetUserEID(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal employeeID As String) As Boolean
            Dim u As ReaderUser = FindUser(deviceID, enrollNumber)
            If u Is Nothing Then Return False
            u.EmployeeID = employeeID
            Return Done()
        End Function

        Public Sub GetLastError(ByRef errorCode As Integer)
            errorCode = lastError
        End Sub

        Private Function Terminal(ByVal deviceID As Integer) As Reader
            Dim t As Reader = Nothing
            terminals.TryGetValue(deviceID, t)
            Return If(t IsNot Nothing AndAlso t.Connected, t, Nothing)
        End Function

        ' The user on the connected terminal, or Nothing with the error set.
        Private Function FindUser(ByVal deviceID As Integer, ByVal enrollNumber As Integer) As ReaderUser
            Dim t As Reader = Terminal(deviceID)
            Dim u As ReaderUser = Nothing
            If t Is Nothing Then
                Failed(NotConnected)
            ElseIf Not t.Users.TryGetValue(CStr(enrollNumber), u) Then
                Failed(NoSuchUser)
            End If
            Return u
        End Function

        Private Function Failed(ByVal code As Integer) As Boolean
            lastError = code
            Return False
        End Function

        Private Function Done() As Boolean
            lastError = 0
            Return True
        End Function
    End Class
End Namespace

' Stands in for the SFC3KPC fingerprint terminal ActiveX control as its AxHost wrapper (AxSFC3KPCLib.AxSFC3KPC):
' a plain control with the calls the programs make and no terminal behind it (connecting fails).
Namespace AxSFC3KPCLib
    Public Class AxSFC3KPC
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        ' The last error: 1 while no terminal answers.
        Private lastError As Integer

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub DotNET()
        End Sub

        Public Function ConnectTcpip(ByVal deviceID As Integer, ByVal ipAddress As String, ByVal port As Integer, ByVal password As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Sub Disconnect(ByVal deviceID As Integer)
        End Sub

        Public Function EnableDevice(ByVal deviceID As Integer, ByVal enable As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function SetDeviceTime(ByVal deviceID As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function GetEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal enrollData As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function SetEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal enrollData As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function DeleteEnrollData(ByVal deviceID As Integer, ByVal enrollNumber As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function EmptyEnrollData(ByVal deviceID As Integer) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function SetUserName(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal userName As String) As Boolean
            lastError = 1
            Return False
        End Function

        Public Function SetUserEID(ByVal deviceID As Integer, ByVal enrollNumber As Integer, ByVal employeeID As String) As Boolean
            lastError = 1
            Return False
        End Function

        Public Sub GetLastError(ByRef errorCode As Integer)
            errorCode = lastError
        End Sub
    End Class
End Namespace

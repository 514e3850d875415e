' Stands in for UCSAPICOMLib.IServerAuthentication (the server's answer to a terminal's verification request):
' the answer is written to the terminal as an AUTH line.
Namespace UCSAPICOMLib
    Public Class IServerAuthentication
        Private ReadOnly api As UCSAPI
        ' And, fingerprint, fingerprint card, password, card, card ID.
        Private authFlags As Integer() = New Integer(5) {}

        Friend Sub New(ByVal api As UCSAPI)
            Me.api = api
        End Sub

        Public Property DeviceID As Integer

        Public Sub SetAuthType(ByVal IsAndOperation As Integer, ByVal IsFingerprint As Integer, ByVal IsFPCard As Integer, ByVal IsPassword As Integer, ByVal IsCard As Integer, ByVal IsCardID As Integer)
            authFlags = {IsAndOperation, IsFingerprint, IsFPCard, IsPassword, IsCard, IsCardID}
        End Sub

        Public Sub SendAuthResultToTerminal(ByVal TerminalID As Integer, ByVal UserID As Integer, ByVal AuthMode As Integer, ByVal AntipassbackLevel As Integer, ByVal IsAccess As Integer, ByVal AuthTime As String, ByVal AuthErrorCode As Integer)
            Dim t As Terminal = api.Find(TerminalID)
            If t Is Nothing Then Return
            t.Send(String.Format("AUTH user={0};mode={1};apb={2};access={3};auth={4};time={5};error={6:X4}", UserID, AuthMode, AntipassbackLevel, IsAccess, String.Join("", authFlags), AuthTime, AuthErrorCode))
        End Sub
    End Class
End Namespace

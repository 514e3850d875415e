' Stands in for UCSAPICOMLib.ITerminalUserData (the users a terminal holds): commands on a connected terminal's
' users; while a user's event runs (EventGetUserInfoList, EventGetUserData), the fields are that user's.
Namespace UCSAPICOMLib
    Public Class ITerminalUserData
        Private ReadOnly api As UCSAPI
        Private user As IServerUserData

        Friend Sub New(ByVal api As UCSAPI)
            Me.api = api
            user = New IServerUserData(api)
        End Sub

        Friend Sub Show(ByVal found As IServerUserData, ByVal index As Integer, ByVal total As Integer)
            user = found
            _CurrentIndex = index
            _TotalNumber = total
        End Sub

        Public Sub DeleteUserFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
            Dim t As Terminal = api.Find(TerminalID)
            If t Is Nothing Then Return
            If Not api.UsersOf(TerminalID).Remove(UserID) Then
                api.ErrorCode = UCSAPI.ErrorNoUser
                Return
            End If
            t.Send("DELETEUSER " & UserID)
            api.DeleteUserDone(ClientID, TerminalID, UserID)
        End Sub

        Public Sub DeleteAllUserFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer)
            Dim t As Terminal = api.Find(TerminalID)
            If t Is Nothing Then Return
            api.UsersOf(TerminalID).Clear()
            t.Send("DELETEALLUSER")
            api.DeleteAllUserDone(ClientID, TerminalID)
        End Sub

        Public Sub GetUserCountFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer)
            If api.Find(TerminalID) Is Nothing Then Return
            Dim held As List(Of IServerUserData) = api.UsersOf(TerminalID).Values.ToList()
            api.GetUserCountDone(ClientID, TerminalID, held.Where(Function(u) u.IsAdmin <> 0).Count(), held.Count)
        End Sub

        Public Sub GetUserInfoListFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer)
            If api.Find(TerminalID) Is Nothing Then Return
            Dim held As List(Of IServerUserData) = api.UsersOf(TerminalID).Values.ToList()
            For i As Integer = 0 To held.Count - 1
                api.GetUserInfoDone(ClientID, TerminalID, held(i), i + 1, held.Count)
            Next
        End Sub

        Public Sub GetUserDataFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
            If api.Find(TerminalID) Is Nothing Then Return
            Dim found As IServerUserData = Nothing
            If Not api.UsersOf(TerminalID).TryGetValue(UserID, found) Then
                api.ErrorCode = UCSAPI.ErrorNoUser
                Return
            End If
            api.GetUserDataDone(ClientID, TerminalID, found)
        End Sub

        Public ReadOnly Property CurrentIndex As Integer
        Public ReadOnly Property TotalNumber As Integer

        Public ReadOnly Property UserID As Integer
            Get
                Return user.UserID
            End Get
        End Property

        Public ReadOnly Property IsAdmin As Integer
            Get
                Return user.IsAdmin
            End Get
        End Property

        Public ReadOnly Property AuthType As Integer
            Get
                Return user.AuthType
            End Get
        End Property

        Public ReadOnly Property AccessGroup As String
            Get
                Return user.AccessGroup
            End Get
        End Property

        Public ReadOnly Property AccessDateType As Integer
            Get
                Return user.AccessDateType
            End Get
        End Property

        Public ReadOnly Property StartAccessDate As String
            Get
                Return user.StartAccessDate
            End Get
        End Property

        Public ReadOnly Property EndAccessDate As String
            Get
                Return user.EndAccessDate
            End Get
        End Property

        Public ReadOnly Property CardNumber As Integer
            Get
                Return user.Cards.Count
            End Get
        End Property

        Public Function get_RFID(ByVal index As Integer) As String
            Return user.Cards(index)
        End Function

        Public ReadOnly Property TotalFingerCount As Integer
            Get
                Return user.Fingers.Count
            End Get
        End Property

        Public Function get_FingerID(ByVal index As Integer) As Integer
            Return user.Fingers(index).ID
        End Function

        Public Function get_FPSampleDataLength(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Integer
            Return user.Fingers.First(Function(f) f.ID = FingerID).Samples(SampleIndex).Length
        End Function

        Public Function get_FPSampleData(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Object
            Return user.Fingers.First(Function(f) f.ID = FingerID).Samples(SampleIndex)
        End Function

        ' The server sends no faces, so the terminals hold none.
        Public ReadOnly Property FaceNumber As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property FaceData As Byte()
            Get
                Return New Byte() {}
            End Get
        End Property
    End Class
End Namespace

' Stands in for UCSAPICOMLib.IServerUserData (the user the server sends to a terminal): the fields are set one by
' one after InitUserData, then AddUserToTerminal sends a copy of the user to the terminal, which holds it.
Namespace UCSAPICOMLib
    Public Class IServerUserData
        Private ReadOnly api As UCSAPI

        Friend Sub New(ByVal api As UCSAPI)
            Me.api = api
            InitUserData()
        End Sub

        Public Property UserID As Integer
        Public Property UniqueID As String
        Public Property UserName As String
        Public Property IsAdmin As Integer
        Public Property IsIdentify As Integer
        Public Property IsFace1toN As Integer
        Public Property IsCheckSimilarFinger As Integer
        Public Property AuthType As Integer
        Public Property AccessGroup As String
        Public Property Password As String
        Friend AccessDateType As Integer
        Friend StartAccessDate As String
        Friend EndAccessDate As String
        ' And, fingerprint, fingerprint card, password, card, card ID: 1 where the way is allowed.
        Friend AuthFlags As Integer()
        Friend Cards As List(Of String)
        Friend Fingers As List(Of Finger)
        Friend DuressFingers As List(Of Integer)

        Public ReadOnly Property ErrorCode As Integer
            Get
                Return api.ErrorCode
            End Get
        End Property

        Public Sub InitUserData()
            UserID = 0
            UniqueID = ""
            UserName = ""
            IsAdmin = 0
            IsIdentify = 0
            IsFace1toN = 0
            IsCheckSimilarFinger = 0
            AuthType = 0
            AccessGroup = ""
            Password = ""
            AccessDateType = 0
            StartAccessDate = ""
            EndAccessDate = ""
            AuthFlags = New Integer(5) {}
            Cards = New List(Of String)
            Fingers = New List(Of Finger)
            DuressFingers = New List(Of Integer)
        End Sub

        Public Sub SetAccessDate(ByVal DateType As Integer, ByVal StartYear As Integer, ByVal StartMonth As Integer, ByVal StartDay As Integer, ByVal EndYear As Integer, ByVal EndMonth As Integer, ByVal EndDay As Integer)
            AccessDateType = DateType
            StartAccessDate = New DateTime(StartYear, StartMonth, StartDay).ToString("yyyy-MM-dd")
            EndAccessDate = New DateTime(EndYear, EndMonth, EndDay).ToString("yyyy-MM-dd")
        End Sub

        Public Sub SetAuthType(ByVal IsAndOperation As Integer, ByVal IsFingerprint As Integer, ByVal IsFPCard As Integer, ByVal IsPassword As Integer, ByVal IsCard As Integer, ByVal IsCardID As Integer)
            AuthFlags = {IsAndOperation, IsFingerprint, IsFPCard, IsPassword, IsCard, IsCardID}
        End Sub

        ''' <summary>
        ''' CardNumber is not read, though the SDK's call takes it along with the RFID. Each call
        ''' here appends one RFID, so ITerminalUserData.CardNumber counts the calls made since
        ''' InitUserData.
        ''' </summary>
        Public Sub SetCardData(ByVal CardNumber As Integer, ByVal RFID As String)
            Cards.Add(RFID)
        End Sub

        Public Sub AddFingerData(ByVal FingerID As Integer, ByVal TemplateType As Integer, ByVal SampleData1 As Object, ByVal SampleData2 As Object)
            Fingers.Add(New Finger With {.ID = FingerID, .TemplateType = TemplateType, .Samples = {DirectCast(SampleData1, Byte()), DirectCast(SampleData2, Byte())}})
        End Sub

        ''' <summary>
        ''' DuressNumber is not read, though the SDK's call takes it. Each call here appends the
        ''' finger ID once, even if it is already listed.
        ''' </summary>
        Public Sub SetDuressFinger(ByVal DuressNumber As Integer, ByVal FingerID As Integer)
            DuressFingers.Add(FingerID)
        End Sub

        ''' <summary>Sends the user to the terminal, which holds it from now on (in place of a user of the same ID).</summary>
        Public Sub AddUserToTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal IsOverwrite As Integer)
            ' IsOverwrite is not read. A user the terminal already holds under this ID is always
            ' replaced, whereas the SDK lets IsOverwrite decide.
            Dim t As Terminal = api.Find(TerminalID)
            If t Is Nothing Then Return
            Dim user As IServerUserData = DirectCast(MemberwiseClone(), IServerUserData)
            api.UsersOf(TerminalID)(UserID) = user
            t.Send("ADDUSER " & user.ToString())
            api.AddUserDone(ClientID, TerminalID, UserID)
        End Sub

        ''' <summary>The user as the terminal is sent it.</summary>
        Public Overrides Function ToString() As String
            Return String.Format("id={0};name={1};admin={2};auth={3};card={4};password={5};fingers={6}",
                                 UserID, UserName, IsAdmin, String.Join("", AuthFlags), String.Join(",", Cards), Password,
                                 String.Join(",", Fingers.Select(Function(f) f.ID & ":" & f.TemplateType)))
        End Function
    End Class
End Namespace

' Stands in for the iCAM7000 iris reader SDK (iCAM70003SDKCLib): its structures, enums and the reader object, on the
' reader at the IP address Connect is given and the port ServerPort (Biometrics.Reader). No connect call of the SDK
' is named in the code: Connect is the stand-in's. A user holds its card and irises (1 right eye, 2 left); an
' enrollment takes, per eye, an iris code and a 640x480 grey image presented to the reader (right eye first) and
' answers with the enroll response event. Error codes: 8 no such user (as the callers take it), -1 no connection,
' 285212720 no eye presented.
Imports Biometrics

Namespace iCAM70003SDKCLib
    Public Enum EEyeType
        LeftEye = 1
        RightEye = 2
        BothEye = 3
    End Enum

    Public Enum ECardType
        None
        Mifare
        iClass
    End Enum

    Public Enum EiCAMMode
        Recognition
        Enrollment
    End Enum

    Public Enum EOperationKind
        None
    End Enum

    Public Enum EQualityType
        IRIS_CODE
        IRIS_IMAGE
    End Enum

    Public Structure USERINFO
        Public UserID As Byte()
        Public FirstName As Byte()
        Public LastName As Byte()
        Public Pin As Integer
        Public EUserKind As Integer
        Public TimeGroupIDList As Byte()
        Public StartDate As Byte()
        Public ExpireDate As Byte()
        Public VisitorStartTime As Byte()
        Public VisitorEndTime As Byte()
    End Structure

    Public Structure IRISINFO
        Public IrisCode As Byte()
        Public IrisCodeVersion As Byte
        Public LeftRight As EEyeType
    End Structure

    Public Structure CARDINFO
        Public CardID As Byte()
        Public CardNumber As Byte()
        Public ECardKind As Integer
    End Structure

    Public Structure TIMEINFO
        Public StartTime As Integer
        Public EndTime As Integer
    End Structure

    Public Structure TIMEGROUPINFO
        Public Name As Byte()
        Public TIMEINFO As TIMEINFO()
    End Structure

    Public Structure HOLIDAYINFO
        Public Name As Byte()
        Public [Date] As Byte()
    End Structure

    Public Structure USERFILTERINFO
        Public UserID As Byte()
    End Structure

    Public Structure TRANSACTIONFILTERINFO
        Public StartDate As Byte()
        Public EndDate As Byte()
    End Structure

    Public Structure ENROLLINFO
        Public ReceiveIrisType As Integer
        Public VerificationRequired As Integer
        Public UpdateIrisExist As Integer
        Public FakeEyeLevel As Integer
        Public CaptureTimeout As Integer
        Public QualityType As EQualityType
        Public MinQuality As Integer
    End Structure

    Public Structure CONNECTION_OPTIONS
        Public lUserOptions As Integer
        Public lLogOptions As Integer
    End Structure

    Public Delegate Sub DisconnectServerEventHandler(ByVal ConnectionID As Integer)
    Public Delegate Sub OnEnrollBothIrisResponseEventHandler(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal RMatchedUserID As String, ByVal RMatchedEye As EEyeType, ByVal RMatchedHD As Single, ByVal LMatchedUserID As String, ByVal LMatchedEye As EEyeType, ByVal LMatchedHD As Single, ByVal RIrisCode As Object, ByVal LIrisCode As Object, ByVal RIrisImage As Object, ByVal LIrisImage As Object, ByVal lRIrisImageQuality As Integer, ByVal lLIrisImageQuality As Integer)
    Public Delegate Sub OnEnrollSingleIrisResponseEventHandler(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal MatchedUserID As String, ByVal MatchedEye As EEyeType, ByVal MatchedHD As Single, ByVal IrisCode As Object, ByVal IrisImage As Object, ByVal lIrisImageQuality As Integer)

    ' One iris reader connection.
    Public Class iCAM70003SDKC
        Public Const NotConnected As Integer = -1
        Public Const NoSuchUser As Integer = 8
        Public Const NoEye As Integer = 285212720
        Public Shared Property ServerPort As Integer = 5050

        Private reader As Reader
        Private connectionID As Integer
        Private Shared lastConnectionID As Integer

        Public Event DisconnectServer As DisconnectServerEventHandler
        Public Event OnEnrollBothIrisResponse As OnEnrollBothIrisResponseEventHandler
        Public Event OnEnrollSingleIrisResponse As OnEnrollSingleIrisResponseEventHandler

        ''' <summary>Connects to the reader at this IP address: 0 with the connection's ID, or NotConnected.</summary>
        Public Function Connect(ByVal ipAddress As String, ByVal securityID As String, ByVal userName As String, ByVal password As String, ByVal options As CONNECTION_OPTIONS, ByRef connection As Integer) As Integer
            Dim r As Reader = Reader.At(ipAddress, ServerPort)
            If Not r.Connect() Then Return NotConnected
            reader = r
            connectionID = Threading.Interlocked.Increment(lastConnectionID)
            connection = connectionID
            Return 0
        End Function

        Public Function IsConnected() As Integer
            Return If(reader IsNot Nothing AndAlso reader.Connected, 1, 0)
        End Function

        Public Function DisConnect() As Integer
            If IsConnected() = 0 Then Return NotConnected
            reader.Disconnect()
            reader = Nothing
            Return 0
        End Function

        Public Function GetSDKVersion(ByRef version As String) As Integer
            version = "stand-in"
            Return 0
        End Function

        Public Function SetDateTime(ByVal dateTime As String, ByVal zone As Integer) As Integer
            Return If(IsConnected() = 1, 0, NotConnected)
        End Function

        Public Function AddUser(ByVal userInfo As USERINFO) As Integer
            If IsConnected() = 0 Then Return NotConnected
            Dim u As ReaderUser = reader.User(Text(userInfo.UserID))
            u.Name = (Text(userInfo.FirstName) & " " & Text(userInfo.LastName)).Trim()
            Return 0
        End Function

        Public Function GetUser(ByVal userID As String, ByRef userInfo As USERINFO) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret = 0 Then userInfo.UserID = System.Text.Encoding.Default.GetBytes(u.ID)
            Return ret
        End Function

        Public Function DeleteUser(ByVal userID As String) As Integer
            Dim ret As Integer = Find(userID, Nothing)
            If ret = 0 Then reader.Users.Remove(userID)
            Return ret
        End Function

        Public Function DeleteAllUsers(ByVal filter As USERFILTERINFO) As Integer
            If IsConnected() = 0 Then Return NotConnected
            reader.Users.Clear()
            Return 0
        End Function

        Public Function AddCard(ByVal userID As String, ByVal cardInfo As CARDINFO) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret = 0 Then u.Card = Text(cardInfo.CardNumber)
            Return ret
        End Function

        Public Function AddBothIris(ByVal userID As String, ByVal right As IRISINFO, ByVal left As IRISINFO, ByVal threshold As Integer) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret = 0 Then
                u.Templates(EEyeType.RightEye) = right.IrisCode
                u.Templates(EEyeType.LeftEye) = left.IrisCode
            End If
            Return ret
        End Function

        Public Function AddSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal iris As IRISINFO, ByVal threshold As Integer) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret = 0 Then u.Templates(eye) = iris.IrisCode
            Return ret
        End Function

        Public Function UpdateBothIris(ByVal userID As String, ByVal right As IRISINFO, ByVal left As IRISINFO, ByVal threshold As Integer) As Integer
            Return AddBothIris(userID, right, left, threshold)
        End Function

        Public Function UpdateSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal iris As IRISINFO, ByVal threshold As Integer) As Integer
            Return AddSingleIris(userID, eye, iris, threshold)
        End Function

        Public Function GetIris(ByVal userID As String, ByRef right As IRISINFO, ByRef left As IRISINFO) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret <> 0 Then Return ret
            If u.Templates.ContainsKey(EEyeType.RightEye) Then right = New IRISINFO With {.IrisCode = u.Templates(EEyeType.RightEye), .LeftRight = EEyeType.RightEye}
            If u.Templates.ContainsKey(EEyeType.LeftEye) Then left = New IRISINFO With {.IrisCode = u.Templates(EEyeType.LeftEye), .LeftRight = EEyeType.LeftEye}
            Return 0
        End Function

        Public Function DeleteIris(ByVal userID As String, ByRef result As Integer) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret = 0 Then u.Templates.Clear()
            Return ret
        End Function

        ' Starts an enrollment: the right and left codes, then the right and left images, presented to the reader.
        Public Function EnrollBothIris(ByVal userID As String, ByVal enrollInfo As ENROLLINFO) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret <> 0 Then Return ret
            Dim rightCode As Byte() = reader.Scan(), leftCode As Byte() = reader.Scan()
            Dim rightImage As Byte() = reader.Scan(), leftImage As Byte() = reader.Scan()
            If leftImage Is Nothing Then
                RaiseEvent OnEnrollBothIrisResponse(connectionID, NoEye, "", EEyeType.RightEye, 0, "", EEyeType.LeftEye, 0, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Return 0
            End If
            u.Templates(EEyeType.RightEye) = rightCode
            u.Templates(EEyeType.LeftEye) = leftCode
            RaiseEvent OnEnrollBothIrisResponse(connectionID, 0, "", EEyeType.RightEye, 0, "", EEyeType.LeftEye, 0, rightCode, leftCode, rightImage, leftImage, enrollInfo.MinQuality, enrollInfo.MinQuality)
            Return 0
        End Function

        ' Starts an enrollment of one eye: its code, then its image.
        Public Function EnrollSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal enrollInfo As ENROLLINFO) As Integer
            Dim u As ReaderUser = Nothing
            Dim ret As Integer = Find(userID, u)
            If ret <> 0 Then Return ret
            Dim code As Byte() = reader.Scan(), image As Byte() = reader.Scan()
            If image Is Nothing Then
                RaiseEvent OnEnrollSingleIrisResponse(connectionID, NoEye, "", eye, 0, Nothing, Nothing, 0)
                Return 0
            End If
            u.Templates(eye) = code
            RaiseEvent OnEnrollSingleIrisResponse(connectionID, 0, "", eye, 0, code, image, enrollInfo.MinQuality)
            Return 0
        End Function

        Public Function CancelEnrollIris() As Integer
            Return If(IsConnected() = 1, 0, NotConnected)
        End Function

        ' Whether another user of the reader holds these codes (exists 1, with that user).
        Public Function CheckDuplicateBothIris(ByVal kind As Integer, ByVal rightCode As Byte(), ByVal rightLength As Integer, ByVal leftCode As Byte(), ByVal leftLength As Integer, ByRef exists As Integer, ByRef rightMatchedUserID As String, ByRef rightEye As EEyeType, ByRef rightQuality As Single, ByRef leftMatchedUserID As String, ByRef leftEye As EEyeType, ByRef leftQuality As Single) As Integer
            If IsConnected() = 0 Then Return NotConnected
            rightMatchedUserID = Holder(rightCode)
            leftMatchedUserID = Holder(leftCode)
            exists = If(rightMatchedUserID <> "" OrElse leftMatchedUserID <> "", 1, 0)
            Return 0
        End Function

        Public Function CheckDuplicateSingleIris(ByVal kind As Integer, ByVal eye As EEyeType, ByVal code As Byte(), ByVal length As Integer, ByRef exists As Integer, ByRef matchedUserID As String, ByRef matchedEye As EEyeType, ByRef quality As Single) As Integer
            If IsConnected() = 0 Then Return NotConnected
            matchedUserID = Holder(code)
            exists = If(matchedUserID <> "", 1, 0)
            Return 0
        End Function

        Public Function GetTransactionsCount(ByVal filter As TRANSACTIONFILTERINFO, ByRef count As Integer) As Integer
            ' This stub reports zero transactions whenever connected, whereas the SDK counts the
            ' transactions stored on the reader that match the filter.
            count = 0
            Return If(IsConnected() = 1, 0, NotConnected)
        End Function

        Public Function GetTransactionsFirst(ByVal filter As TRANSACTIONFILTERINFO, ByRef handle As Object, ByRef enumerated As Integer) As Integer
            enumerated = 0
            Return If(IsConnected() = 1, 0, NotConnected)
        End Function

        Public Function GetTransactionsNext(ByVal handle As Object, ByRef enumerated As Integer) As Integer
            enumerated = 0
            Return If(IsConnected() = 1, 0, NotConnected)
        End Function

        Private Function Find(ByVal userID As String, ByRef u As ReaderUser) As Integer
            If IsConnected() = 0 Then Return NotConnected
            Return If(reader.Users.TryGetValue(userID, u), 0, NoSuchUser)
        End Function

        ' The user holding this iris code, or "".
        Private Function Holder(ByVal code As Byte()) As String
            For Each u As ReaderUser In reader.Users.Values
                For Each t As Byte() In u.Templates.Values
                    If code IsNot Nothing AndAlso t IsNot Nothing AndAlso t.SequenceEqual(code) Then Return u.ID
                Next
            Next
            Return ""
        End Function

        Private Shared Function Text(ByVal data As Byte()) As String
            Return Reader.FieldText(data, System.Text.Encoding.Default)
        End Function
    End Class
End Namespace

' Stands in for the iCAM7000 iris reader SDK (iCAM70003SDKCLib): its structures, enums and the reader object,
' with no reader behind it (every call answers NotConnected).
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

        Public Event DisconnectServer As DisconnectServerEventHandler
        Public Event OnEnrollBothIrisResponse As OnEnrollBothIrisResponseEventHandler
        Public Event OnEnrollSingleIrisResponse As OnEnrollSingleIrisResponseEventHandler

        Public Function IsConnected() As Integer
            Return 0
        End Function

        Public Function DisConnect() As Integer
            Return NotConnected
        End Function

        Public Function GetSDKVersion(ByRef version As String) As Integer
            version = "0"
            Return NotConnected
        End Function

        Public Function SetDateTime(ByVal dateTime As String, ByVal zone As Integer) As Integer
            Return NotConnected
        End Function

        Public Function AddUser(ByVal userInfo As USERINFO) As Integer
            Return NotConnected
        End Function

        Public Function GetUser(ByVal userID As String, ByRef userInfo As USERINFO) As Integer
            Return NotConnected
        End Function

        Public Function DeleteUser(ByVal userID As String) As Integer
            Return NotConnected
        End Function

        Public Function DeleteAllUsers(ByVal filter As USERFILTERINFO) As Integer
            Return NotConnected
        End Function

        Public Function AddCard(ByVal userID As String, ByVal cardInfo As CARDINFO) As Integer
            Return NotConnected
        End Function

        Public Function AddBothIris(ByVal userID As String, ByVal right As IRISINFO, ByVal left As IRISINFO, ByVal threshold As Integer) As Integer
            Return NotConnected
        End Function

        Public Function AddSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal iris As IRISINFO, ByVal threshold As Integer) As Integer
            Return NotConnected
        End Function

        Public Function UpdateBothIris(ByVal userID As String, ByVal right As IRISINFO, ByVal left As IRISINFO, ByVal threshold As Integer) As Integer
            Return NotConnected
        End Function

        Public Function UpdateSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal iris As IRISINFO, ByVal threshold As Integer) As Integer
            Return NotConnected
        End Function

        Public Function GetIris(ByVal userID As String, ByRef right As IRISINFO, ByRef left As IRISINFO) As Integer
            Return NotConnected
        End Function

        Public Function DeleteIris(ByVal userID As String, ByRef result As Integer) As Integer
            Return NotConnected
        End Function

        Public Function EnrollBothIris(ByVal userID As String, ByVal enrollInfo As ENROLLINFO) As Integer
            Return NotConnected
        End Function

        Public Function EnrollSingleIris(ByVal userID As String, ByVal eye As EEyeType, ByVal enrollInfo As ENROLLINFO) As Integer
            Return NotConnected
        End Function

        Public Function CancelEnrollIris() As Integer
            Return NotConnected
        End Function

        Public Function CheckDuplicateBothIris(ByVal kind As Integer, ByVal rightCode As Byte(), ByVal rightLength As Integer, ByVal leftCode As Byte(), ByVal leftLength As Integer, ByRef exists As Integer, ByRef rightMatchedUserID As String, ByRef rightEye As EEyeType, ByRef rightQuality As Single, ByRef leftMatchedUserID As String, ByRef leftEye As EEyeType, ByRef leftQuality As Single) As Integer
            Return NotConnected
        End Function

        Public Function CheckDuplicateSingleIris(ByVal kind As Integer, ByVal eye As EEyeType, ByVal code As Byte(), ByVal length As Integer, ByRef exists As Integer, ByRef matchedUserID As String, ByRef matchedEye As EEyeType, ByRef quality As Single) As Integer
            Return NotConnected
        End Function

        Public Function GetTransactionsCount(ByVal filter As TRANSACTIONFILTERINFO, ByRef count As Integer) As Integer
            Return NotConnected
        End Function

        Public Function GetTransactionsFirst(ByVal filter As TRANSACTIONFILTERINFO, ByRef handle As Object, ByRef enumerated As Integer) As Integer
            Return NotConnected
        End Function

        Public Function GetTransactionsNext(ByVal handle As Object, ByRef enumerated As Integer) As Integer
            Return NotConnected
        End Function
    End Class
End Namespace

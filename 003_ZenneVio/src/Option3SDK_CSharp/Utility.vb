Imports System
Imports System.Text
Imports System.Drawing
Imports System.Runtime.InteropServices

Namespace Option3SDK_CSharp
    ''' <summary>
    ''' Builds the iCAM70003SDKCLib structures passed to the reader from plain strings and arrays. A
    ''' null input leaves the matching field unset. For names, IDs and the PIN an empty string does
    ''' too.
    ''' </summary>
    Public Class Utility
        ''' <summary>
        ''' This function set the value of User Info structure and returns the populated User Info structure.
        ''' </summary>
        ''' <param name="strFirstName">User Firstname</param>
        ''' <param name="strLastName">User Lastname</param>
        ''' <param name="strUserID">User ID</param>
        ''' <param name="strPIN">User PIN</param>
        ''' <param name="iUserKind">User Kind</param>
        ''' <param name="baTimeGroupIDList">TimeGroup ID List</param>
        ''' <param name="strStartDate">User Start Date</param>
        ''' <param name="strExpireDate">User Expire date</param>
        ''' <param name="strVisitorStartTime">Valid only if user kind is visitor.Visitor start time</param>
        ''' <param name="strVisitorEndTime">Valid only if user kind is visitor.Visitor end time</param>
        ''' <returns>User Information structure(iCAM70003SDKCLib.USERINFO)</returns>
        Public Shared Function SetUserDetails(ByVal strFirstName As String, ByVal strLastName As String, ByVal strUserID As String, ByVal strPIN As String, ByVal iUserKind As Integer, ByVal baTimeGroupIDList As Byte(), ByVal strStartDate As String, _
        ByVal strExpireDate As String, ByVal strVisitorStartTime As String, ByVal strVisitorEndTime As String) As iCAM70003SDKCLib.USERINFO
            Dim UserInfo As New iCAM70003SDKCLib.USERINFO

            If Not String.IsNullOrEmpty(strFirstName) Then
                ' New Byte(65) holds 66 bytes. A name that encodes to more throws in
                ' ConvertStringToByteArr, and a shorter one stays zero-padded.
                UserInfo.FirstName = New Byte(65) {}
                ConvertStringToByteArr(strFirstName, UserInfo.FirstName)
            End If

            If Not String.IsNullOrEmpty(strLastName) Then
                UserInfo.LastName = New Byte(65) {}
                ConvertStringToByteArr(strLastName, UserInfo.LastName)
            End If

            If Not String.IsNullOrEmpty(strUserID) Then
                ' The user ID field is 42 bytes.
                UserInfo.UserID = New Byte(41) {}
                ConvertStringToByteArr(strUserID, UserInfo.UserID)
            End If

            If baTimeGroupIDList IsNot Nothing Then
                UserInfo.TimeGroupIDList = New Byte(9) {}
                ' The field ends up holding the caller's array itself, at whatever length it has.
                UserInfo.TimeGroupIDList = baTimeGroupIDList
            Else
                UserInfo.TimeGroupIDList = Nothing
            End If

            ' Only Nothing is checked here, so an empty date still gets a zero-filled 40-byte
            ' field.
            If strStartDate IsNot Nothing Then
                UserInfo.StartDate = New Byte(39) {}
                ConvertStringToByteArr(strStartDate, UserInfo.StartDate)
            End If

            If strExpireDate IsNot Nothing Then
                UserInfo.ExpireDate = New Byte(39) {}
                ConvertStringToByteArr(strExpireDate, UserInfo.ExpireDate)
            End If

            If strVisitorStartTime IsNot Nothing Then
                ' Visitor times get 15 bytes each.
                UserInfo.VisitorStartTime = New Byte(14) {}
                ConvertStringToByteArr(strVisitorStartTime, UserInfo.VisitorStartTime)
            End If

            If strVisitorEndTime IsNot Nothing Then
                UserInfo.VisitorEndTime = New Byte(14) {}
                ConvertStringToByteArr(strVisitorEndTime, UserInfo.VisitorEndTime)
            End If


            If Not String.IsNullOrEmpty(strPIN) Then
                ' Convert.ToInt32 throws FormatException on a non-numeric PIN and
                ' OverflowException outside the Int32 range.
                UserInfo.Pin = Convert.ToInt32(strPIN)
            End If

            ' -1 means leave EUserKind at its default.
            If iUserKind <> -1 Then
                UserInfo.EUserKind = iUserKind
            End If

            Return UserInfo
        End Function

        ''' <summary>
        ''' This function set the value of Card Info structure and returns the populated Card Info Structure.
        ''' </summary>
        ''' <param name="strCardID">Card ID</param>
        ''' <param name="strCardNumber">Card Number</param>
        ''' <param name="iCardKind">Card Kind</param>
        ''' <returns>Card Information structure(iCAM70003SDKCLib.CARDINFO)</returns>
        Public Shared Function SetCardDetails(ByVal strCardID As String, ByVal strCardNumber As String, ByVal iCardKind As Integer) As iCAM70003SDKCLib.CARDINFO
            Dim CardInfo As New iCAM70003SDKCLib.CARDINFO

            If Not String.IsNullOrEmpty(strCardID) Then
                ' Card ID and card number each get 70 bytes.
                CardInfo.CardID = New Byte(69) {}
                ConvertStringToByteArr(strCardID, CardInfo.CardID)
            End If

            If Not String.IsNullOrEmpty(strCardNumber) Then
                CardInfo.CardNumber = New Byte(69) {}
                ConvertStringToByteArr(strCardNumber, CardInfo.CardNumber)
            End If

            ' -1 means leave ECardKind at its default.
            If iCardKind <> -1 Then
                CardInfo.ECardKind = iCardKind
            End If

            Return CardInfo
        End Function
        ''' <summary>
        ''' This function set the Iris Enroll information and returns the populated iris Details structure.
        ''' </summary>
        ''' <param name="baIrisCode">Left or right iris code</param>
        ''' <param name="bIrisCodeType">fixed (standard:5, ISO standard:4, raw image:3, 3.67 ver template:2, 3.0 ver template:1</param>
        ''' <param name="bIrisCodeVersion">for future</param>
        ''' <param name="eEyeType">Left or right iris code</param>
        ''' <param name="iLength">Length of the right/left iris image data.</param>
        ''' <returns>Iris Information structure(iCAM70003SDKCLib.IRISINFO)</returns>
        Public Shared Function SetIrisDetails(ByVal baIrisCode As Byte(), ByVal bIrisCodeType As Byte, ByVal bIrisCodeVersion As Byte, ByVal eEyeType As iCAM70003SDKCLib.EEyeType, ByVal iLength As Integer) As iCAM70003SDKCLib.IRISINFO
            Dim IrisInfo As New iCAM70003SDKCLib.IRISINFO

            If baIrisCode Is Nothing Then
                IrisInfo.IrisCode = Nothing
            Else
                IrisInfo.IrisCode = New Byte(511) {}
                ' IrisCode takes the caller's array as is, at its own length.
                IrisInfo.IrisCode = baIrisCode
            End If

            IrisInfo.IrisCodeVersion = bIrisCodeVersion
            IrisInfo.LeftRight = eEyeType
            Return IrisInfo
        End Function
        ''' <summary>
        ''' This function set the value of Time Group Info structure and returns the populated Time Group Info Structure.
        ''' </summary>
        ''' <param name="strName">Time Group Name</param>
        ''' <param name="baTimeInfo">Time Information</param>
        ''' <returns>Time Group Information structure(iCAM70003SDKCLib.TIMEGROUPINFO)</returns>
        Public Shared Function SetTimeGroupDetails(ByVal strName As String, ByVal baTimeInfo As iCAM70003SDKCLib.TIMEINFO()) As iCAM70003SDKCLib.TIMEGROUPINFO
            Dim TimeGroupInfo As New iCAM70003SDKCLib.TIMEGROUPINFO

            If Not String.IsNullOrEmpty(strName) Then
                TimeGroupInfo.Name = New Byte(65) {}
                ConvertStringToByteArr(strName, TimeGroupInfo.Name)
            End If

            If baTimeInfo Is Nothing Then
                TimeGroupInfo.TIMEINFO = Nothing
            Else
                ' TIMEINFO takes the caller's array as is, at its own length.
                TimeGroupInfo.TIMEINFO = New iCAM70003SDKCLib.TIMEINFO(7) {}
                TimeGroupInfo.TIMEINFO = baTimeInfo
            End If


            Return TimeGroupInfo
        End Function

        ''' <summary>
        ''' This function set the value of Holiday Info structure and returns the populated Holiday Info Structure.
        ''' </summary>
        ''' <param name="strHolidayName">Holiday Name</param>
        ''' <param name="strHolidayDate">Holiday Date</param>
        ''' <returns>Holiday Information structure(iCAM70003SDKCLib.HOLIDAYINFO)</returns>
        Public Shared Function SetHolidayDetails(ByVal strHolidayName As String, ByVal strHolidayDate As String) As iCAM70003SDKCLib.HOLIDAYINFO
            Dim HolidayInfo As New iCAM70003SDKCLib.HOLIDAYINFO

            If Not String.IsNullOrEmpty(strHolidayName) Then
                HolidayInfo.Name = New Byte(65) {}
                ConvertStringToByteArr(strHolidayName, HolidayInfo.Name)
            End If

            If Not String.IsNullOrEmpty(strHolidayDate) Then
                ' The holiday date gets 40 bytes, the same as the user start and expire dates.
                HolidayInfo.Date = New Byte(39) {}
                ConvertStringToByteArr(strHolidayDate, HolidayInfo.Date)
            End If

            Return HolidayInfo
        End Function

        ''' <summary>
        ''' This function Convert a string into byte Array
        ''' </summary>
        ''' <param name="strData">string that you want to convert with out null characters</param>
        ''' <param name="byData">Expected byte array</param>
        Public Shared Sub ConvertStringToByteArr(ByVal strData As String, ByVal byData As Byte())
            If strData IsNot Nothing Then
                ' Encoding.Default is the machine's ANSI code page, so the byte count depends on
                ' the system locale. byData must be at least that long or CopyTo throws. No
                ' terminator is written. The zero tail of a fresh array serves as one, so a string
                ' that fills the array exactly leaves none.
                Dim byteString As Byte() = Encoding.[Default].GetBytes(strData)
                byteString.CopyTo(byData, 0)
            End If
        End Sub

        ''' <summary>
        ''' This function Convert byte array into String
        ''' </summary>
        ''' <param name="byData">byte array that you want to convert details</param>
        ''' <returns>Converted String</returns>
        Public Shared Function ConvertByteArrToString(ByVal byData As Byte()) As String
            ' A null array gives an empty string.
            Dim strData As [String] = String.Empty
            If byData IsNot Nothing Then
                strData = Encoding.[Default].GetString(byData)
                ' Keeps text up to the first zero byte, matching the zero padding
                ' ConvertStringToByteArr leaves. With no zero byte the whole array is decoded.
                If strData.Contains(ControlChars.NullChar) Then
                    Dim str As String() = strData.Split(ControlChars.NullChar)
                    strData = str(0)
                End If
            End If
            Return strData
        End Function
    End Class
End Namespace

' Stores and loads per-person iris enrollment data in the Data_Person_Iris table, keyed by
' PersonID and IDRF from the form's m_PersonID and m_UserID, and keeps track of connected iCAM
' devices. SaveDefaultCardHolderIrisData must run before SaveIrisEnrollData, because enrollment
' only updates an existing row; SaveIrisEnrollData then writes codes and quality values and, for
' some enroll types, hands off to SaveIrisImageToDB for the bitmaps, which RetriveIrisImageFROMDB
' reads back into the picture controls. The m_ConnectionList dictionary maps IP address to
' DeviceDetails; MapConnectionID fills it, GetDeviceDetails and FindKeyByValue look entries up by
' address or connection ID, and SetO_DeviceControl makes one entry's SDK object the active device.
Imports System.Data.SqlClient
Imports System.Text
Imports iCAM70003SDKCLib
Imports CyteTecon
Partial Public Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    'This Event Handler will Save the Default Iris Data for new Personnel to Database.
    Public Sub SaveDefaultCardHolderIrisData()

        ' The row is identified by the PersonID and IDRF pair; single quotes are doubled in both
        ' values so they stay inside the N'...' literals.
        Dim strUserCardDetails As String
        Dim iTotalCount As Integer = 0
        Dim dtr As OleDb.OleDbDataReader
        strUserCardDetails = "SELECT COUNT(*) AS TOTALCOUNT FROM Data_Person_Iris WHERE PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF = N'" & Replace(m_UserID, "'", "''") & "'"
        dtr = DatabaseHelper.cmdExcuteReader(strUserCardDetails)
        ' A read failure is swallowed and leaves the count at 0, so the insert below is still
        ' attempted.
        Try
            Do While dtr.Read()
                iTotalCount = dtr("TOTALCOUNT").ToString
            Loop
        Catch ex As Exception
        End Try
        dtr.Close()

        ' The default row has IrisUse '0', IrisWhichEye and IrisEnrollType '3' (3 is the value
        ' GetSelectedEye returns for "Both"), and both quality percentages 0; any insert error is
        ' ignored.
        If (iTotalCount = 0) Then
            'Insert Default Data for New Personnel to Database
            strUserCardDetails = "INSERT INTO Data_Person_Iris"
            strUserCardDetails = strUserCardDetails & " (PersonID, IDRF, IrisUse, IrisWhichEye, IrisEnrollType, IrisRightEyePer, IrisLeftEyePer)"
            strUserCardDetails = strUserCardDetails & " VALUES("
            strUserCardDetails = strUserCardDetails & "N'" & Replace(m_PersonID, "'", "''") & "',"
            strUserCardDetails = strUserCardDetails & "N'" & Replace(m_UserID, "'", "''") & "',"
            strUserCardDetails = strUserCardDetails & "N'0',"
            strUserCardDetails = strUserCardDetails & "N'3',"
            strUserCardDetails = strUserCardDetails & "N'3',"
            strUserCardDetails = strUserCardDetails & "0,"
            strUserCardDetails = strUserCardDetails & "0)"
            Try
                DatabaseHelper.cmdExcuteNonQuery(strUserCardDetails)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' paiEyeType selects which codes are serialized: 1 gives right only, 2 gives left only, 3
    ''' gives both, and any other value stores both code columns as empty strings. Errors from the
    ''' UPDATE are not caught here and reach the caller.
    ''' </summary>
    Private Sub SaveIrisEnrollData(ByVal paiEyeType As Integer, ByVal paiIrisType As Integer, ByVal palRIrisImageQuality As Integer, ByVal palLIrisImageQuality As Integer, ByVal paRIrisCode As Object, ByVal paLIrisCode As Object)
        Dim lstrRIrisCode As String = ""
        Dim lstrLIrisCode As String = ""
        Dim lstrUse As String
        Dim strSQLQuery As String
        Dim liPosition As Integer
        Dim liLPosition As Integer

        lstrUse = "1"

        ' Each code byte is zero-padded to three digits, so the bytes 7, 45, 200 become
        ' "007045200" and the string is always three times the byte count. The Object argument is
        ' indexed late-bound; if it is Nothing or not a Byte array, the cast throws and the code
        ' is stored as "".
        If (paiEyeType = 3) Or (paiEyeType = 1) Then
            Try
                For liPosition = 0 To CType(paRIrisCode, Byte()).Length - 1
                    lstrRIrisCode = lstrRIrisCode + Format(paRIrisCode(liPosition), "000")
                Next
            Catch ex As Exception
                lstrRIrisCode = ""
            End Try
        End If

        If (paiEyeType = 3) Or (paiEyeType = 2) Then
            Try
                For liLPosition = 0 To CType(paLIrisCode, Byte()).Length - 1
                    lstrLIrisCode = lstrLIrisCode + Format(paLIrisCode(liLPosition), "000")
                Next
            Catch ex As Exception
                lstrLIrisCode = ""
            End Try
        End If

        ' IrisUse is always set to "1" here, marking the row as enrolled; the numeric values are
        ' concatenated directly because they are Integers.
        strSQLQuery = "UPDATE Data_Person_Iris SET"
        strSQLQuery = strSQLQuery & " IrisUse = N'" & lstrUse & "',"
        strSQLQuery = strSQLQuery & " IrisWhichEye = N'" & paiEyeType & "',"
        strSQLQuery = strSQLQuery & " IrisEnrollType = N'" & paiIrisType & "',"
        strSQLQuery = strSQLQuery & " IrisRightEyePer = " & palRIrisImageQuality & ","
        strSQLQuery = strSQLQuery & " IrisLeftEyePer = " & palLIrisImageQuality & ","
        strSQLQuery = strSQLQuery & " IrisRightEyeCode = N'" & lstrRIrisCode & "',"
        strSQLQuery = strSQLQuery & " IrisLeftEyeCode = N'" & lstrLIrisCode & "'"
        strSQLQuery = strSQLQuery & " WHERE PersonID = N'" & Replace(m_PersonID, "'", "''") & "' AND IDRF =N'" & Replace(m_UserID, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQLQuery)

        ' Enroll type 1 stores codes only; every other type also saves both displayed images.
        If paiIrisType = 1 Then
            Exit Sub
        Else
            SaveIrisImageToDB(paiEyeType, paiIrisType)
        End If
    End Sub

    ''' <summary>
    ''' Both eye types are passed in, but both images are written every time. Each image goes
    ''' through its own connection and parameterized UPDATE, matched on IDRF alone (m_UserID),
    ''' without PersonID.
    ''' </summary>
    Private Sub SaveIrisImageToDB(ByVal paiEyeType As Integer, ByVal paiIrisType As Integer)
        Dim SqlCmd As SqlCommand
        Dim SqlConn As SqlConnection
        Dim MStream As System.IO.MemoryStream
        Dim SQLStr As String
        Dim ConStr As String
        Dim EmpPhoto() As Byte
        Dim IDRF_Para As SqlParameter
        Dim ImgPara As SqlParameter

        SQLStr = ""
        SQLStr = "UPDATE Data_Person_Iris"
        SQLStr = SQLStr & " SET IrisRightEyeImg = @IrisRightEyeImg"
        SQLStr = SQLStr & " WHERE IDRF =@IDRF"

        ' The connection string is built from the global login values in Common, so the same
        ' server and database are used as for DatabaseHelper queries.
        ConStr = "Password=" & Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & Common.gDatabaseLoginID & ";Initial Catalog=" & Common.gDatabaseName & ";Data Source=" & Common.gDatabaseServer
        SqlConn = New SqlConnection(ConStr)
        SqlCmd = New SqlCommand(SQLStr, SqlConn)

        MStream = New System.IO.MemoryStream

        ' If the picture control has no image or the save fails, the error is shown in a message
        ' box and the left image is still attempted.
        Try
            Me.RightIrisImage.Image.Save(MStream, System.Drawing.Imaging.ImageFormat.Bmp) 'Save the Image into Memory Stream
            ' The array is sized to exactly the stream length, and Position must be reset to 0
            ' because Save leaves it at the end, where Read would copy nothing.
            ReDim EmpPhoto(MStream.Length - 1)
            MStream.Position = 0
            MStream.Read(EmpPhoto, 0, MStream.Length)

            ImgPara = New SqlParameter("@IrisRightEyeImg", SqlDbType.VarBinary, EmpPhoto.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, EmpPhoto)
            IDRF_Para = New SqlParameter("@IDRF", SqlDbType.NVarChar, 20, "IDRF")

            'Add parameters into the Command
            SqlCmd.Parameters.Add(ImgPara)
            SqlCmd.Parameters.Add(IDRF_Para)

            'Set Parameter Value
            IDRF_Para.Value = m_UserID

            SqlConn.Open()
            SqlCmd.ExecuteNonQuery()
            SqlConn.Close()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Information, "VantagePoint")
        Finally
            SqlConn.Close()
        End Try


        SQLStr = "UPDATE Data_Person_Iris"
        SQLStr = SQLStr & " SET IrisLeftEyeImg = @IrisLeftEyeImg"
        SQLStr = SQLStr & " WHERE IDRF =@IDRF"

        ConStr = "Password=" & Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & Common.gDatabaseLoginID & ";Initial Catalog=" & Common.gDatabaseName & ";Data Source=" & Common.gDatabaseServer
        SqlConn = New SqlConnection(ConStr)
        SqlCmd = New SqlCommand(SQLStr, SqlConn)

        MStream = New System.IO.MemoryStream

        Try
            Me.LeftIrisImage.Image.Save(MStream, System.Drawing.Imaging.ImageFormat.Bmp) 'Save the Image into Memory Stream
            ReDim EmpPhoto(MStream.Length - 1)
            MStream.Position = 0
            MStream.Read(EmpPhoto, 0, MStream.Length)

            ImgPara = New SqlParameter("@IrisLeftEyeImg", SqlDbType.VarBinary, EmpPhoto.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, EmpPhoto)
            IDRF_Para = New SqlParameter("@IDRF", SqlDbType.NVarChar, 20, "IDRF")

            'Add parameters into the Command
            SqlCmd.Parameters.Add(ImgPara)
            SqlCmd.Parameters.Add(IDRF_Para)

            'Set Parameter Value
            IDRF_Para.Value = m_UserID

            SqlConn.Open()
            SqlCmd.ExecuteNonQuery()
            SqlConn.Close()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Information, "VantagePoint")
        Finally
            SqlConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the right image and then the left image for one IDRF into the two picture controls.
    ''' Each control is cleared first, so a missing row, a NULL column or any error (all swallowed)
    ''' leaves it empty instead of showing the previous person's image.
    ''' </summary>
    Private Sub RetriveIrisImageFROMDB(ByVal paUserCardNumber As String)
        Dim SqlCmd As SqlCommand
        Dim SqlConn As SqlConnection

        Dim SQLStr As String = "SELECT IDRF, IrisRightEyeImg FROM Data_Person_Iris WHERE IDRF = @IDRF"
        Dim ConStr As String = "Password=" & Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & Common.gDatabaseLoginID & ";Initial Catalog=" & Common.gDatabaseName & ";Data Source=" & Common.gDatabaseServer
        Dim SqldtrReader As SqlClient.SqlDataReader = Nothing
        Dim bytarr() As Byte
        Dim memStream As System.IO.MemoryStream

        SqlConn = New SqlConnection(ConStr)
        SqlCmd = New SqlCommand(SQLStr, SqlConn)
        ' A Nothing card number is sent as an empty string, so no parameter is left without a
        ' value.
        SqlCmd.Parameters.AddWithValue("@IDRF", If(paUserCardNumber, ""))
        Me.RightIrisImage.Image = Nothing

        Try
            SqlConn.Open()
            ' CloseConnection makes closing the reader also close SqlConn, which is why the
            ' connection is never closed directly.
            SqldtrReader = SqlCmd.ExecuteReader(CommandBehavior.CloseConnection)
            If SqldtrReader.Read Then

                'Write the Employee Image into Byte
                ReDim bytarr(SqldtrReader.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1)
                SqldtrReader.GetBytes(1, 0, bytarr, 0, bytarr.Length)
                ' The stream is not disposed because an Image created by Image.FromStream needs
                ' its stream to stay open for the image's lifetime.
                memStream = New System.IO.MemoryStream(bytarr)
                Me.RightIrisImage.Image = Image.FromStream(memStream)
            End If
            SqldtrReader.Close()

        Catch ex As Exception
        Finally
            If SqldtrReader IsNot Nothing Then SqldtrReader.Close()
        End Try

        SQLStr = "SELECT IDRF, IrisLeftEyeImg FROM Data_Person_Iris WHERE IDRF = @IDRF"
        ConStr = "Password=" & Common.gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & Common.gDatabaseLoginID & ";Initial Catalog=" & Common.gDatabaseName & ";Data Source=" & Common.gDatabaseServer
        SqlConn = New SqlConnection(ConStr)
        SqlCmd = New SqlCommand(SQLStr, SqlConn)
        SqlCmd.Parameters.AddWithValue("@IDRF", If(paUserCardNumber, ""))
        Me.LeftIrisImage.Image = Nothing

        Try
            SqlConn.Open()
            SqldtrReader = SqlCmd.ExecuteReader(CommandBehavior.CloseConnection)
            If SqldtrReader.Read Then
                'Write the Employee Image into Byte
                ReDim bytarr(SqldtrReader.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1)
                SqldtrReader.GetBytes(1, 0, bytarr, 0, bytarr.Length)
                memStream = New System.IO.MemoryStream(bytarr)
                Me.LeftIrisImage.Image = Image.FromStream(memStream)
            End If
            SqldtrReader.Close()
        Catch ex As System.Exception
        Finally
            If SqldtrReader IsNot Nothing Then SqldtrReader.Close()
        End Try
    End Sub

    ' Get IP Address of iCAM from connection list.
    Function FindKeyByValue(ByVal myDic As Dictionary(Of String, DeviceDetails), ByVal iConnectionID As Integer) As String
        ' Linear scan over the connection list; the first key in enumeration order whose
        ' ConnectionID matches is returned, and String.Empty is returned when none matches.
        Dim Key As String = String.Empty

        For Each k As String In myDic.Keys
            If myDic(k).ConnectionID = iConnectionID Then
                Key = k
                Return k
            End If
        Next

        Return Key
    End Function

    Private Function GetDeviceIPAddress(ByVal iConnectionID As Integer) As String
        ' Keys of m_ConnectionList are IP addresses (see MapConnectionID), so this returns the
        ' device address for a connection ID, or String.Empty if it is unknown.
        Return FindKeyByValue(Me.m_ConnectionList, iConnectionID)
    End Function

    ''' <summary>
    ''' Both ByRef outputs are reset to 0 first, so any unlisted option, an empty string or Nothing
    ''' yields 0 and 0. Mapping: 1 gives -1 and -1, 2 gives 19 and 21, 3 gives 1 and 21, 4 gives 0
    ''' and 21. A non-numeric string makes Convert.ToInt32 throw.
    ''' </summary>
    Private Sub FilterUserRoles(ByVal strUserOptions As String, ByRef iUserOptionsFilter As Integer, ByRef iLogOptionsFilter As Integer)
        iUserOptionsFilter = 0
        iLogOptionsFilter = 0

        Dim iUserOptions As Integer = 0
        If strUserOptions <> String.Empty Then
            iUserOptions = Convert.ToInt32(strUserOptions)
        End If

        If iUserOptions <> 0 Then
            If iUserOptions = 1 Then
                iUserOptionsFilter = -1
                iLogOptionsFilter = -1
            ElseIf iUserOptions = 2 Then
                iUserOptionsFilter = 19
                iLogOptionsFilter = 21
            ElseIf iUserOptions = 3 Then
                iUserOptionsFilter = 1
                iLogOptionsFilter = 21
            ElseIf iUserOptions = 4 Then
                iUserOptionsFilter = 0
                iLogOptionsFilter = 21
            End If
        End If

    End Sub

    ' Check if connection ID and associated iCAM device is already mapped; if not add to the dictionary.
    Private Sub MapConnectionID(ByVal iConnectionID As Integer, ByVal DeviceDetails As DeviceDetails, ByVal strStatus As String)

        ' A new address stores the passed object itself, stamped with the status and ID. For a
        ' known address, only a "Connected" status updates the stored entry's status, ID and
        ' device instance; any other status leaves the entry as it was, and the passed object's
        ' other fields are never copied.
        If Not m_ConnectionList.ContainsKey(DeviceDetails.IPAddress) Then
            DeviceDetails.Status = strStatus
            DeviceDetails.ConnectionID = iConnectionID
            m_ConnectionList.Add(DeviceDetails.IPAddress, DeviceDetails)
        Else
            If strStatus = "Connected" Then
                m_ConnectionList(DeviceDetails.IPAddress).Status = "Connected"
                m_ConnectionList(DeviceDetails.IPAddress).ConnectionID = iConnectionID
                m_ConnectionList(DeviceDetails.IPAddress).DeviceInstance = DeviceDetails.DeviceInstance
            End If
        End If

    End Sub


    Public Function GetDeviceDetails(ByVal IPAddress As String) As DeviceDetails

        Dim oDeviceDetails As DeviceDetails = Nothing
        ' Returns Nothing for a null or empty address and for an address not in the list, because
        ' TryGetValue leaves the output as Nothing on a miss.
        If Not String.IsNullOrEmpty(IPAddress) Then
            m_ConnectionList.TryGetValue(IPAddress, oDeviceDetails)
        End If

        Return oDeviceDetails

    End Function

    ' Define O_DeviceControl and open for using
    Private Sub SetO_DeviceControl(ByVal paIPAddress As String)
        ' When no key matches, o_DeviceControl and the status label keep their previous values.
        Dim iPosition As Integer = 0
        Dim strMsg As String = ""
        Dim strEventData As String = String.Empty

        For Each item In Me.m_ConnectionList
            If item.Key.ToString() = paIPAddress Then
                Me.o_DeviceControl = item.Value.DeviceInstance
                Me.lblConnectionStatus.Text = "Connected to iCAM : " & item.Key & " (ConnectionID : " & item.Value.ConnectionID & ")"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns 1, 2 or 3 for "Right", "Left" or "Both", the eye-type values SaveIrisEnrollData
    ''' tests, and 0 for anything else; the match is on the exact string.
    ''' </summary>
    Public Function GetSelectedEye(ByVal strSelectedEye As String) As Integer
        Dim iSelectedEye As Integer = 0
        If strSelectedEye <> String.Empty Then
            If strSelectedEye = "Right" Then
                iSelectedEye = 1
            ElseIf strSelectedEye = "Left" Then
                iSelectedEye = 2
            ElseIf strSelectedEye = "Both" Then
                iSelectedEye = 3
            End If
        End If
        Return iSelectedEye
    End Function

    Private Function GetEyeType(ByVal strFilePath As String) As String
        Dim strEyeType As String = String.Empty
        Dim iIndexOf As Integer = 0
        Try
            If Not String.IsNullOrEmpty(strFilePath) Then
                iIndexOf = strFilePath.LastIndexOf("\")
                If iIndexOf <> -1 Then
                    strEyeType = strFilePath.Substring(iIndexOf, strFilePath.Length - iIndexOf)
                    If strEyeType.Contains("_LE.dat") Then
                        strEyeType = "Left Eye"
                    ElseIf strEyeType.Contains("_RE.dat") Then
                        strEyeType = "Right Eye"
                    End If
                End If
            End If
        Catch exp As Exception
            Throw exp
        End Try
        Return strEyeType
    End Function

    Private Sub CheckIrisQuality(ByVal EnrollResult As Integer)

    End Sub

    Private Sub ShowEnrolledIrisImage()

    End Sub

    Private Sub SetIrisType()
    End Sub

    Private Sub UpdateUserIris(ByVal iEyeType As Integer, ByVal iRetVal As Integer)

    End Sub
#Region "Delegates"
    ''' <summary>
    ''' Each delegate takes the connection ID first; that ID is what DeviceDetails.ConnectionID
    ''' holds and what FindKeyByValue maps back to a device address.
    ''' </summary>
    Private Delegate Sub DelegateOnDisconnect(ByVal ConnectionID As Integer)
    Private Delegate Sub DelegateOniCAMModeChange(ByVal ConnectionID As Integer, ByVal eMode As iCAM70003SDKCLib.EiCAMMode)
    Private Delegate Sub DelegateOnOperationLogEventReceive(ByVal ConnectionID As Integer, ByVal OccurDate As String, ByVal DeviceName As String, ByVal Operation As iCAM70003SDKCLib.EOperationKind, ByVal OperatorID As String, ByVal Message As String)
    Private Delegate Sub DelegateOnSystemLogEventReceive(ByVal ConnectionID As Integer, ByVal OccurDate As String, ByVal DeviceName As String, ByVal Kind As Byte, ByVal Message As String)
    Private Delegate Sub DelegateOnSmartCardDetectedEventReceive(ByVal ConnectionID As Integer, ByVal Status As Byte, ByVal CardType As ECardType, ByVal CSN As Object, ByVal CSNSize As Integer, ByVal CARDINFO As Object, ByVal CardInfoSize As Integer)
    Private Delegate Sub DelegateOnWeigandInEventReceive(ByVal ConnectionID As Integer, ByVal Status As Byte, ByVal WiegandBits As Object, ByVal WiegandBitsSize As Integer)
    Private Delegate Sub DelegateOnSingleIris(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal MatchedUserID As String, ByVal MatchedEye As EEyeType, ByVal MatchedHD As Single, ByVal IrisCode As Object, ByVal IrisImage As Object, ByVal lIrisImageQuality As Integer)
    Private Delegate Sub DelegateOnBothIris(ByVal ConnectionID As Integer, ByVal EnrollResult As Integer, ByVal RMatchedUserID As String, ByVal RMatchedEye As EEyeType, ByVal RMatchedHD As Single, ByVal LMatchedUserID As String, ByVal LMatchedEye As EEyeType, ByVal LMatchedHD As Single, ByVal RIrisCode As Object, ByVal LIrisCode As Object, ByVal RIrisImage As Object, ByVal lRIrisImageQuality As Integer, ByVal LIrisImage As Object, ByVal lLIrisImageQuality As Integer)

#End Region

End Class

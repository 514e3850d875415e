' Keeps a person's biometric enrolment and access-right display in step with the database for a
' partial form class. Each device branch first counts enabled readers of the matching model in the
' reader table. It then acts only when at least one is found, working through the management forms
' (BioStation, UC fingerprint, iris) that load language text and push enrol or delete requests.
' The access-right routines read door and timeschedule rows from the database into an ArrayList of
' RegisteredPersonAccessRightList. CheckDuplicatedAccessRightList filters these rows before the
' list is bound to a DevExpress grid.
Imports System.Data.OleDb
Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declare Variable"

#End Region

#Region "Controls"
#End Region


#Region "Biometric Management"

#Region "Bioentry Plus"
    '------------------------------------------------------------------------------------------------
    'Bio Register / Update

    Private Function RegisterFingerprintBS2(ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPassword As String, ByVal paPersonName As String) As Boolean
        ' An empty person ID or card number stops the call before any form is created or device is
        ' contacted, and the caller gets False.
        If paPersonID = "" Or paCardNo = "" Then Return False

        ' Get Enroll No
        Dim strEnrollNo As String = CommonFunctions.getFieldValue("EnrollNo", "Data_Person_Fingerprint_BS", "PersonID", paPersonID)
        ' A person with no stored BS enrol number falls back to the card number. For example,
        ' PersonID "P01" with no row in Data_Person_Fingerprint_BS and card "1234" enrols as
        ' "1234".
        strEnrollNo = IIf(strEnrollNo = "", paCardNo, strEnrollNo)

        Dim c_FingerprintManagementBioStation As New FingerprintManagementBioStation()
        With c_FingerprintManagementBioStation
            .LoadLanguageXml(Common.gLanguage)
            ' The default cardholder finger data is saved before the old enrolment is removed, so
            ' the new enrolment below has data to send.
            .SaveDefaultCardHolderFingerData(paPersonID, paCardNo, paPassword)
            ' Existing device data under the resolved enrol number is removed first. If that
            ' removal fails, nothing is re-enrolled and False is returned.
            Dim strDeleteResult As Boolean = .DeleteEnrollData(strEnrollNo, paPersonID, paPersonName, paCardNo)
            Dim strResult As Boolean
            Dim strUseFinger As Boolean
            If strDeleteResult = True Then
                ' Whether finger data is sent with the enrolment is decided per person from the
                ' database, not from the form.
                strUseFinger = CommonFunctions.GetFingerUseOrNotBS(paPersonID)
                ' The enrolment goes to every device (citAll). The person ID, card, enrol number
                ' and password are passed in the order this SetEnrollData signature expects, which
                ' differs from the UC version.
                strResult = .SetEnrollData(paPersonID, paPersonName, paCardNo, strEnrollNo, paPassword, citAll, strUseFinger)
            Else    'Fail to delete the previous biometric data
                strResult = strDeleteResult
            End If
            Return strResult
        End With

    End Function
    '------------------------------------------------------------------------------------------------
    'Bio Delete

    Private Function UnregisterUserFromFingerprintBS2(ByVal paPersonID As String, ByVal paPersonName As String) As Boolean

        Dim getReader As OleDbDataReader
        Dim resultCount As Object
        Dim strSQLCmd As String
        ' Starts True, so a person with no BS rows, or a system with no enabled BS readers, counts
        ' as a successful delete.
        Dim resultDelete As Boolean = True

        'Bio checking

        resultCount = DatabaseHelper.cmdExcuteScalar( _
            "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint" & _
            " WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & Replace(itm2011, "'", "''") & "' OR FingerprintModel = N'" & Replace(itm2012, "'", "''") & "')")
        ' A null count is treated the same as zero. The person's rows are left untouched and True
        ' is returned.
        If IsDBNull(resultCount) Then

            resultDelete = True

        Else

            ' The count is compared as text, so only an exact "0" means there is no enabled reader
            ' of either BS model (itm2011 or itm2012).
            If resultCount.ToString = "0" Then

                resultDelete = True

            Else

                ' Get person fingerprint data
                strSQLCmd = "SELECT * FROM Data_Person_Fingerprint_BS"
                strSQLCmd &= " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"

                ' Each stored enrolment row for the person is removed from the devices in turn. A
                ' person may have several rows, each with its own enrol number and IDRF.
                getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

                'Delete all the biometric data
                While getReader.Read
                    Dim strEnrollNo As String = getReader("EnrollNo").ToString
                    Dim strIDRF As String = getReader("IDRF").ToString

                    ' Language text is reloaded on every row before each delete request.
                    FingerprintManagementBioStation.LoadLanguageXml(Common.gLanguage)
                    ' A failed row marks the overall result False, but the loop keeps going so the
                    ' remaining rows are still attempted.
                    If FingerprintManagementBioStation.DeleteEnrollData(strEnrollNo, strGlobalPersonID, paPersonName, strIDRF) = False Then
                        resultDelete = False
                    End If
                End While

                ' Reached only when the reader branch ran. The early-exit branches above never
                ' open a reader.
                getReader.Close()

            End If

        End If

        Return resultDelete

    End Function
    '------------------------------------------------------------------------------------------------
    'Bio Batch Register

    Private Function RegisterBatchFingerprintBS2() As Boolean
        Dim resultEnrolment As Boolean = True
        Dim c_FingerprintManagementBioStation As New FingerprintManagementBioStation()
        With c_FingerprintManagementBioStation
            .LoadLanguageXml(Common.gLanguage)

        End With

        Return resultEnrolment
    End Function
    '------------------------------------------------------------------------------------------------
    'Bio Batch Delete

    Private Function UnregisterBatchFingerprintBS2() As Boolean
        Dim resultEnrolment As Boolean = True
        Dim c_FingerprintManagementBioStation As New FingerprintManagementBioStation()
        With c_FingerprintManagementBioStation
            .LoadLanguageXml(Common.gLanguage)

        End With

        Return resultEnrolment
    End Function
    '------------------------------------------------------------------------------------------------
#End Region

#Region "Fingerprint"
    '------------------------------------------------------------------------------------------------
    'Fingerprint Checking
    Public Function CheckFingerprintUCExist() As Boolean
        ' True only when at least one enabled reader of the UC fingerprint model (itm2021) exists.
        ' A null or "0" count gives False.
        Dim resultCount As Object = DatabaseHelper.cmdExcuteScalar( _
            "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint" & _
            " WHERE ReaderEnable = N'1' AND FingerprintModel = N'" & Replace(itm2021, "'", "''") & "'")
        If IsDBNull(resultCount) Then
            Return False
        Else
            If resultCount.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
    '------------------------------------------------------------------------------------------------
    'Fingerprint Register / Update
    Private Function RegisterFingerprintUC(ByVal paPersonID As String) As Boolean

        Dim resultEnrolment As Boolean
        Dim resultDelete As Boolean

        ' An empty person ID gives False without opening the UC management form.
        If paPersonID = "" Then

            resultEnrolment = False

        Else

            Dim fm As New FingerprintManagementUC

            ' Load data
            With fm
                .LoadLanguageXml(Common.gLanguage)
                ' Fills the form's text boxes (card, enrol number, employee ID, name) for this
                ' person. The delete and enrol calls below read their arguments back from those
                ' boxes.
                .LoadFingerprintData(paPersonID)

                ' Check is card exist
                If .tbCardNo.Text = "" Then

                    resultEnrolment = False
                    ' Exit Function returns the function's default False. A person with no card
                    ' number is never enrolled.
                    Exit Function

                End If

                'Update bio
                resultDelete = .DeleteEnrollData( _
                    .tbEnrollNumber.Text, _
                    .tbEmployeeID.Text, _
                    .tbName.Text, _
                    .tbCardNo.Text _
                    )
                ' Enrolment runs after the delete whatever the delete's outcome. Only this result
                ' decides the return value.
                resultEnrolment = .SetEnrollData( _
                    .tbEmployeeID.Text, _
                    .tbCardNo.Text, _
                    .tbEnrollNumber.Text, _
                    citAll, _
                    1)

                If resultEnrolment = True Then

                    ' On success a wait dialog is shown while the UC communication status window
                    ' is created and shown. The window reports with this machine's local IP and
                    ' the fingerprint button's caption.
                    Dim frmSize As New System.Drawing.Size(1200, 80)
                    Using waitForm As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, frmSize)

                        Dim frmCommStatus As New CyteTecon.CommunicationStatus_Fingerprint_UC
                        frmCommStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress
                        frmCommStatus.gCommunicationType = "FINGERPRINT"
                        frmCommStatus.gCommunicationTypeName = btFingerMngmt1.Text
                        frmCommStatus.Show()

                    End Using

                End If

            End With

        End If

        Return resultEnrolment

    End Function
    '------------------------------------------------------------------------------------------------
    'Fingerprint Delete
    Private Function UnregisterUserFromFingerprintUC(ByVal paPersonID As String, ByVal paPersonName As String) As Boolean
        Dim getReader As OleDbDataReader
        Dim resultCount As Object
        Dim strSQLCmd As String
        ' Same rule as the BS delete: no enabled UC reader, or no UC rows for the person, leaves
        ' the result True.
        Dim resultDelete As Boolean = True

        'Bio checking
        resultCount = DatabaseHelper.cmdExcuteScalar( _
            "SELECT COUNT(*) FROM System_Device_Reader_Fingerprint" & _
            " WHERE ReaderEnable = N'1' AND FingerprintModel = N'" & Replace(itm2021, "'", "''") & "'")
        If IsDBNull(resultCount) Then

            resultDelete = True

        Else

            If resultCount.ToString = "0" Then

                resultDelete = True

            Else

                ' Get person fingerprint data
                strSQLCmd = "SELECT * FROM Data_Person_Fingerprint_UC"
                strSQLCmd &= " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"

                ' Reads every UC enrolment row stored for the person and sends one delete per row.
                getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

                'Delete all the biometric data
                While getReader.Read
                    Dim strPersonID As String = getReader("PersonID").ToString
                    Dim strEnrollNo As String = getReader("EnrollNo").ToString
                    Dim strIDRF As String = getReader("IDRF").ToString

                    FingerprintManagementUC.LoadLanguageXml(Common.gLanguage)
                    ' One failed delete makes the whole call return False. The other rows are
                    ' still processed.
                    If FingerprintManagementUC.DeleteEnrollData(strEnrollNo, strGlobalPersonID, paPersonName, strIDRF) = False Then
                        resultDelete = False
                    End If

                End While

                ' The communication status window opens only when every row deleted successfully.
                ' It also opens when the person had no UC rows at all.
                If resultDelete = True Then
                    Dim frmSize As New System.Drawing.Size(1200, 80)
                    Using waitForm As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, frmSize)

                        Dim frmCommStatus As New CyteTecon.CommunicationStatus_Fingerprint_UC
                        frmCommStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress
                        frmCommStatus.gCommunicationType = "FINGERPRINT"
                        frmCommStatus.gCommunicationTypeName = btFingerMngmt1.Text
                        frmCommStatus.Show()

                    End Using
                End If

                ' Closed after the status window is shown, inside the branch that opened it.
                getReader.Close()

            End If

        End If

        Return resultDelete

    End Function
    '------------------------------------------------------------------------------------------------
    'Fingerprint Batch Register
    Private Function RegisterBatchFingerprintUC() As Boolean
        Dim resultDelete As Boolean = True
        Dim c_FingerprintManagementUC As New FingerprintManagementUC()
        With c_FingerprintManagementUC
            .LoadLanguageXml(Common.gLanguage)
            ' The batch device selector is set to citAll ahead of the call, so the batch enrolment
            ' runs with that selection.
            .cbeFingerprintDeviceBatch.Text = citAll
            ' The method's result is the batch call's own result, not a value built here.
            resultDelete = .SetAllEnrollData()
        End With

        Return resultDelete
    End Function
    '------------------------------------------------------------------------------------------------
    'Fingerprint Batch Delete
    Private Function UnregisterBatchFingerprintUC() As Boolean
        Dim resultDelete As Boolean = True
        Dim c_FingerprintManagementUC As New FingerprintManagementUC()
        With c_FingerprintManagementUC
            .LoadLanguageXml(Common.gLanguage)
            ' Same device selection as the batch register, this time for removing all enrolments.
            .cbeFingerprintDeviceBatch.Text = citAll
            resultDelete = .DeleteAllEnrollData()
        End With

        Return resultDelete
    End Function
    '------------------------------------------------------------------------------------------------
#End Region

#Region "Iris"
    '------------------------------------------------------------------------------------------------
    'Iris Checking
    Public Function CheckIrisDeviceExist() As Boolean
        ' True only when at least one enabled iris reader row exists. A null or "0" count gives
        ' False.
        Dim resultCount As Object = DatabaseHelper.cmdExcuteScalar( _
            "SELECT COUNT(*) FROM System_Device_Reader_Iris" & _
            " WHERE ReaderEnable = N'1'")
        If IsDBNull(resultCount) Then
            Return False
        Else
            If resultCount.ToString = "0" Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
    '------------------------------------------------------------------------------------------------
    'Iris Register / Delete
    Private Function RegUnregisterUserToIris(ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String, ByVal paRegUnregType As String) As Boolean
        Dim resultCount As Object
        Dim getReader As OleDbDataReader
        Dim strSQLCmd As String
        ' Starts True, so no enabled iris reader, or no iris rows for the person, returns True
        ' without contacting any device.
        Dim resultSetIris As Boolean = True

        'Bio checking
        resultCount = DatabaseHelper.cmdExcuteScalar( _
            "SELECT COUNT(*) FROM System_Device_Reader_Iris" & _
            " WHERE ReaderEnable = N'1'")

        If IsDBNull(resultCount) Then

            resultSetIris = True

        Else

            If resultCount.ToString = "0" Then

                resultSetIris = True

            Else

                ' One IrisManagement form is created and reused for every iris row of the person.
                ' It is released once the rows are done.
                Dim c_IrisManagement As New IrisManagement
                With c_IrisManagement

                    .LoadLanguageXml(Common.gLanguage)

                    ' Get person iris data
                    strSQLCmd = "SELECT * FROM Data_Person_Iris"
                    strSQLCmd &= " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
                    getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

                    While getReader.Read
                        Dim strIDRF As String
                        Dim strPersonID As String

                        ' Check if is empty
                        If paPersonID = "" Or paCardNo = "" Then
                            MsgBox(msg1622, MsgBoxStyle.Information, "VantagePoint")
                            .o_DeviceControl = Nothing
                            .Dispose()
                            c_IrisManagement = Nothing
                            getReader.Close()
                            Return resultSetIris
                        End If

                        strPersonID = getReader("PersonID").ToString
                        strIDRF = getReader("IDRF").ToString

                        .teUserName.Text = paPersonName

                        ' The device data is first set from the passed card number.
                        .SetIrisUserData(paPersonID, paCardNo, paPersonName)

                        ' Only the exact text "Reg" registers. Any other value takes the
                        ' unregister path.
                        If paRegUnregType = "Reg" Then

                            ' Registration targets every iris device (itmAll). A failure marks the
                            ' result False but the loop carries on.
                            If .RegisterUser(itmAll) = False Then
                                resultSetIris = False
                            End If

                        Else

                            ' When the stored IDRF differs from the passed card, the user data is
                            ' reset to the stored IDRF. The removal then addresses the ID the
                            ' device was given at enrolment. For example, a stored "5555" with a
                            ' passed "7777" unregisters "5555".
                            If paCardNo <> strIDRF Then
                                .SetIrisUserData(paPersonID, strIDRF, paPersonName)
                            End If

                            If .UnregisterUser() = False Then
                                resultSetIris = False
                            End If

                        End If

                    End While

                    getReader.Close()


                    ' The device control reference is cleared before the form is closed, on the
                    ' normal path as on the early return above.
                    .o_DeviceControl = Nothing
                    .Close()
                    c_IrisManagement = Nothing

                End With
            End If

        End If

        Return resultSetIris

    End Function
    '------------------------------------------------------------------------------------------------
#End Region

#End Region

#Region "Access Right"

#Region "Accessright: Person Registered Access Right"
    '------------------------------------------------------------------------------------------------
    Private Function DisplayPersonRegistredAccessRight(ByVal strAccessRight1Name As String, ByVal strAccessRight2Name As String, ByVal strAccessRight3Name As String, _
                                                       ByVal gvName As DevExpress.XtraGrid.Views.Grid.GridView, ByVal grdName As DevExpress.XtraGrid.GridControl, _
                                                       ByVal arName As ArrayList) As Boolean

        Dim getReader As OleDbDataReader
        Dim strSQLCmd As String = ""
        Dim resultDuplicated As Boolean

        'Refresh the list
        arName.Clear()
        ' The grid is unbound and refreshed first. When all three queries return nothing, it stays
        ' empty.
        grdName.DataSource = Nothing
        gvName.RefreshData()


        '-------------------------------------------------------------------------

        strSQLCmd = ""
        strSQLCmd &= " SELECT"
        strSQLCmd &= "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        strSQLCmd &= " FROM"
        ' Detail rows are joined to their timeschedule, door and access-right master. The name
        ' filter is applied to the master table.
        strSQLCmd &= "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
        strSQLCmd &= "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
        strSQLCmd &= "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
        strSQLCmd &= "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
        strSQLCmd &= " WHERE"
        ' Because this condition is in WHERE, a detail row whose door did not join (DoorEnable is
        ' NULL) is dropped along with disabled doors.
        strSQLCmd &= "     System_Device_Door.DoorEnable <> '0' AND"
        strSQLCmd &= "     Data_AccessRight_Master.AccessRightName"
        strSQLCmd &= "     IN (N'" & Replace(strAccessRight1Name, "'", "''") & "')"

        getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

        ' Rows from the first access right are added first. A door already in the list keeps its
        ' earlier entry when later rows for it arrive.
        While getReader.Read
            'Check for duplicate
            resultDuplicated = CheckDuplicatedAccessRightList( _
                getReader("DoorName").ToString _
                , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                , getReader("DoorLocationArea").ToString _
                , getReader("DoorLocationFloor").ToString _
                , arName _
                , strAccessRight1Name _
                )

            If resultDuplicated = False Then

                arName.Add( _
                    New RegisteredPersonAccessRightList( _
                        getReader("DoorName").ToString _
                        , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                        , getReader("DoorLocationArea").ToString _
                        , getReader("DoorLocationFloor").ToString _
                        , strAccessRight1Name _
                        ) _
                )

            End If

        End While

        '-------------------------------------------------------------------------

        strSQLCmd = ""
        strSQLCmd &= " SELECT"
        strSQLCmd &= "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        strSQLCmd &= " FROM"
        strSQLCmd &= "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
        strSQLCmd &= "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
        strSQLCmd &= "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
        strSQLCmd &= "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
        strSQLCmd &= " WHERE"
        strSQLCmd &= "     System_Device_Door.DoorEnable <> '0' AND"
        strSQLCmd &= "     Data_AccessRight_Master.AccessRightName"
        strSQLCmd &= "     IN (N'" & Replace(strAccessRight2Name, "'", "''") & "')"
        ' The previous reader is closed before a new one is opened for the second access-right
        ' name.
        getReader.Close()

        getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

        While getReader.Read
            'Check for duplicate
            resultDuplicated = CheckDuplicatedAccessRightList( _
                getReader("DoorName").ToString _
                , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                , getReader("DoorLocationArea").ToString _
                , getReader("DoorLocationFloor").ToString _
                , arName _
                , strAccessRight2Name _
                )

            If resultDuplicated = False Then

                arName.Add( _
                    New RegisteredPersonAccessRightList( _
                        getReader("DoorName").ToString _
                        , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                        , getReader("DoorLocationArea").ToString _
                        , getReader("DoorLocationFloor").ToString _
                        , strAccessRight2Name _
                        ) _
                )

            End If

        End While

        '-------------------------------------------------------------------------

        strSQLCmd = ""
        strSQLCmd &= " SELECT"
        strSQLCmd &= "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
        strSQLCmd &= " FROM"
        strSQLCmd &= "     Data_AccessRight_Detail LEFT JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID"
        strSQLCmd &= "     LEFT JOIN System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID"
        strSQLCmd &= "     AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID "
        strSQLCmd &= "     LEFT JOIN Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID"
        strSQLCmd &= " WHERE"
        strSQLCmd &= "     System_Device_Door.DoorEnable <> '0' AND"
        strSQLCmd &= "     Data_AccessRight_Master.AccessRightName"
        strSQLCmd &= "     IN (N'" & Replace(strAccessRight3Name, "'", "''") & "')"
        ' Same step for the third name. The final close follows the third loop.
        getReader.Close()

        getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

        While getReader.Read
            'Check for duplicate
            resultDuplicated = CheckDuplicatedAccessRightList( _
                getReader("DoorName").ToString _
                , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                , getReader("DoorLocationArea").ToString _
                , getReader("DoorLocationFloor").ToString _
                , arName _
                , strAccessRight3Name _
                )

            If resultDuplicated = False Then

                arName.Add( _
                    New RegisteredPersonAccessRightList( _
                        getReader("DoorName").ToString _
                        , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                        , getReader("DoorLocationArea").ToString _
                        , getReader("DoorLocationFloor").ToString _
                        , strAccessRight3Name _
                        ) _
                )

            End If

        End While

        getReader.Close()

        'Display
        If arName.Count > 0 Then
            grdName.DataSource = arName
            gvName.RefreshData()

            gvName.Columns.Item(0).Caption = grdColDoor
            gvName.Columns.Item(1).Caption = grdColTimeschedule
            gvName.Columns.Item(2).Caption = grdColArea
            gvName.Columns.Item(3).Caption = grdColFloor
            gvName.Columns.Item(4).Caption = grdColAccessRight

            gvName.Columns.Item(2).Visible = False
            gvName.Columns.Item(3).Visible = False
            gvName.Columns.Item(4).Visible = False

            gvName.Columns.Item(0).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            gvName.BestFitColumns()
        End If

        ' Always returns True, whether or not any rows were found.
        Return True

    End Function
    '------------------------------------------------------------------------------------------------
    Private Sub DisplayIndiAccessRight(ByVal paPersonID As String, ByVal paIDIndex As String)

        Dim getReader As OleDbDataReader
        Dim strSQLCmd As String = ""
        Dim resultDuplicated As Boolean
        Dim currentGrid As DevExpress.XtraGrid.GridControl
        Dim currentGridView As DevExpress.XtraGrid.Views.Grid.GridView

        ' Only "1", "2" or "3" selects a grid. Any other index returns before the wait dialog or
        ' any query. This also limits which IDIndex values reach the SQL text below.
        Select Case paIDIndex
            Case "1"
                currentGrid = grdAccessRightList1
                currentGridView = gvAccessRightList1
            Case "2"
                currentGrid = grdAccessRightList2
                currentGridView = gvAccessRightList2
            Case "3"
                currentGrid = grdAccessRightList3
                currentGridView = gvAccessRightList3
            Case Else
                Exit Sub

        End Select

        Dim frmSize As New System.Drawing.Size(1200, 80)
        Using waitform As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, frmSize)

            'Refresh the list
            myAccessRightList.Clear()
            currentGrid.DataSource = Nothing

            strSQLCmd = ""
            strSQLCmd &= " SELECT "
            strSQLCmd &= "     DISTINCT System_Device_Door.DoorName, System_Timeschedule_Master.TimescheduleName, System_Device_Door.DoorLocationArea, System_Device_Door.DoorLocationFloor"
            strSQLCmd &= " FROM Data_Person_Cardholder_Indi_AccessRight "
            strSQLCmd &= "     LEFT OUTER JOIN System_Timeschedule_Master ON Data_Person_Cardholder_Indi_AccessRight.TimescheduleID = System_Timeschedule_Master.TimescheduleID "
            strSQLCmd &= "     LEFT OUTER JOIN System_Device_Door ON dbo.Data_Person_Cardholder_Indi_AccessRight.SystemWorkID = System_Device_Door.SystemWorkID "
            strSQLCmd &= "     AND Data_Person_Cardholder_Indi_AccessRight.DeviceID = System_Device_Door.DeviceID "
            strSQLCmd &= "     AND Data_Person_Cardholder_Indi_AccessRight.DoorID = System_Device_Door.DoorID"
            strSQLCmd &= " WHERE"
            ' Unlike the access-right query, a door with a NULL enable flag is kept when the door
            ' row exists. Disabled doors ('0') and unmatched doors are still excluded.
            strSQLCmd &= "     (System_Device_Door.DoorEnable <> '0' OR (System_Device_Door.DoorEnable IS NULL AND System_Device_Door.DoorID IS NOT NULL)) AND"
            strSQLCmd &= "     Data_Person_Cardholder_Indi_AccessRight.PersonID = N'" & Replace(paPersonID, "'", "''") & "' AND Data_Person_Cardholder_Indi_AccessRight.IDIndex = N'" & paIDIndex & "'"

            getReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)

            While getReader.Read
                'Check for duplicate
                resultDuplicated = CheckDuplicatedAccessRightList( _
                    getReader("DoorName").ToString _
                    , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                    , getReader("DoorLocationArea").ToString _
                    , getReader("DoorLocationFloor").ToString _
                    , myAccessRightList _
                    , "" _
                    )

                If resultDuplicated = False Then

                    myAccessRightList.Add( _
                        New RegisteredPersonAccessRightList( _
                            getReader("DoorName").ToString _
                            , IIf(getReader("TimescheduleName").ToString = "", itm1003, getReader("TimescheduleName").ToString) _
                            , getReader("DoorLocationArea").ToString _
                            , getReader("DoorLocationFloor").ToString _
                            , rgAccessRightType1.Properties.Items(1).ToString _
                            ) _
                    )

                End If

            End While

            'Display
            If myAccessRightList.Count > 0 Then
                currentGrid.DataSource = myAccessRightList
                currentGridView.RefreshData()

                currentGridView.Columns.Item(0).Caption = grdColDoor
                currentGridView.Columns.Item(1).Caption = grdColTimeschedule
                currentGridView.Columns.Item(2).Caption = grdColArea
                currentGridView.Columns.Item(3).Caption = grdColFloor
                currentGridView.Columns.Item(4).Caption = grdColAccessRight

                currentGridView.Columns.Item(2).Visible = False
                currentGridView.Columns.Item(3).Visible = False
                currentGridView.Columns.Item(4).Visible = False

                currentGridView.Columns.Item(0).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                currentGridView.BestFitColumns()
            End If

            getReader.Close()

        End Using

    End Sub
    '------------------------------------------------------------------------------------------------
    Private Function CheckDuplicatedAccessRightList(ByVal paDoorName As String, ByVal paTimescheduleName As String, ByVal paDoorLocationArea As String, ByVal paDoorLocationFloor As String, _
                                                    ByVal arName As ArrayList, ByVal paAccessRightName As String) As Boolean
        CheckDuplicatedAccessRightList = False


        ' Scans the list from the newest entry back. It stops at the first entry with the same
        ' door name, area and floor, since only one such entry can exist.
        For i As Integer = arName.Count - 1 To 0 Step -1
            Dim c_RegisteredPersonAccessRightList As ZenneVio.RegisteredPersonAccessRightList = CType(arName(i), ZenneVio.RegisteredPersonAccessRightList)
            If paDoorName = c_RegisteredPersonAccessRightList.strDoorName And paDoorLocationArea = c_RegisteredPersonAccessRightList.strAreaName And paDoorLocationFloor = c_RegisteredPersonAccessRightList.strFloorName Then
                ' The same door with the same schedule is a silent duplicate. For example, "Lobby
                ' / Office Hours" arriving twice is simply skipped.
                If paTimescheduleName = c_RegisteredPersonAccessRightList.strTimescheduleName Then
                    CheckDuplicatedAccessRightList = True
                    Exit For
                Else
                    MsgBox(msg0036 & vbCr & msg0037 & vbCr & vbCr & c_RegisteredPersonAccessRightList.strDoorName & " : " & c_RegisteredPersonAccessRightList.strTimescheduleName & " - " & c_RegisteredPersonAccessRightList.strAccessRightName & vbCr & paDoorName & " : " & paTimescheduleName & " - " & paAccessRightName, MsgBoxStyle.Exclamation, "VantagePoint")
                    CheckDuplicatedAccessRightList = True
                    Exit For
                End If
            End If
        Next

    End Function

    '------------------------------------------------------------------------------------------------

#End Region

#End Region

End Class

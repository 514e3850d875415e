' Stores and reads a person's photo as encoded image bytes in Data_Person.PersonPhoto, and sends
' fingerprint and iris enrollment to the management form that matches the enabled reader model.
' ShowFingerprintData and ShowIrisData first check the new-person or edit fields and save the
' person. Only after that do they open a device form filled with the person's ID, card number and
' name. SaveBiometricDefaultData writes default biometric records, without showing any form, for
' each device family whose existence check passes. The Check…Exist functions count enabled readers
' of a model group in System_Device_Reader_Fingerprint, and these counts gate the register and
' unregister helpers. Photo access opens its own SqlClient connection built from the global login
' settings, while the other queries go through the shared cmdExcute and getFieldValue helpers.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports UniChromeATLS30Lib
Imports System.Runtime.InteropServices
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Other"
    ''' <summary>
    ''' Returns True when the scalar query finds any value for the given PersonID. A result of
    ''' Nothing, which is what a query with no matching row gives, means the ID is not yet used.
    ''' </summary>
    Private Function CheckPersonIDDuplicate(ByVal strT As String) As Boolean

        Dim obj As Object

        ' Apostrophes are doubled so an ID such as A'1 stays inside the N'...' literal instead of
        ' ending it early.
        obj = cmdExcuteScalar("SELECT * FROM Data_Person WHERE PersonID = N'" & Replace(strT, "'", "''") & "'")
        If obj = Nothing Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

#End Region
#Region "Cardholder - Cardholders"
    ''' <summary>
    ''' Treats a card number as taken when the PersonID looked up for that IDRF in
    ''' Data_Person_Cardholder is non-empty; an empty lookup result means no cardholder owns it.
    ''' </summary>
    Private Function CheckCardDuplicate(ByVal paCardNo As String) As Boolean
        Dim bResult As Boolean = IIf(getFieldValue("PersonID", "Data_Person_Cardholder", "IDRF", paCardNo) = "", False, True)

        Return bResult
    End Function
    ''' <summary>
    ''' Gives the PersonID that owns the card number, or the lookup's empty result when none does;
    ''' CheckCardDuplicate reads that empty result as "not found".
    ''' </summary>
    Private Function CheckCardHolderID(ByVal paCardNo As String) As String
        Dim strResult As String = getFieldValue("PersonID", "Data_Person_Cardholder", "IDRF", paCardNo)

        Return strResult
    End Function
    ''' <summary>
    ''' Re-encodes whatever image the PictureEdit holds as PNG, whatever its source format, and
    ''' writes the bytes to PersonPhoto through a parameterized UPDATE. With no image it does
    ''' nothing. A PersonID with no row updates zero rows without any error. Exceptions are shown in
    ''' a message box and not rethrown.
    ''' </summary>
    Private Sub SaveImageToDB(ByVal strPersonID As String, ByVal pbImage As PictureEdit)
        Dim strSQL As String = ""
        Dim connectionString As String
        Dim cnSQL As SqlConnection
        Dim cmdSQL As SqlCommand
        Dim strMemImage As MemoryStream
        Dim bImage() As Byte

        If pbImage.Image Is Nothing Then Exit Sub
        strSQL = "UPDATE Data_Person"
        strSQL &= " SET PersonPhoto = @PersonPhoto"
        strSQL &= " WHERE PersonID =@PersonID"
        ' Builds a separate SqlClient connection from the global server, database and login
        ' values, rather than using the shared command helpers.
        connectionString = "Password=" & gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & gDatabaseLoginID & ";Initial Catalog=" & gDatabaseName & ";Data Source=" & gDatabaseServer

        cnSQL = New SqlConnection(connectionString)
        cmdSQL = New SqlCommand(strSQL, cnSQL)
        strMemImage = New MemoryStream
        Try
            pbImage.Image.Save(strMemImage, ImageFormat.Png)

            ' Determine the length of the picture, in bytes, and store it in a Byte array.
            Dim len As Int32 = CInt(strMemImage.Length) - 1

            ' VB array bounds are inclusive, so ReDim to Length - 1 gives exactly Length bytes;
            ' for example, a 2048-byte PNG gives len 2047 and 2048 elements.
            ReDim bImage(len)
            ' Image.Save leaves the stream positioned at its end, so it must be rewound or Read
            ' would copy nothing into bImage.
            strMemImage.Position = 0
            strMemImage.Read(bImage, 0, strMemImage.Length)
            ' Create Parameter objects.
            Dim paramData As New SqlParameter("@PersonPhoto", SqlDbType.VarBinary, bImage.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, bImage)
            ' The ID parameter is declared before its value is known; its Value is assigned below,
            ' just before the command runs.
            Dim paramID As New SqlParameter("@PersonID", SqlDbType.NVarChar, 30, "PersonID")
            cmdSQL.Parameters.Add(paramData)
            cmdSQL.Parameters.Add(paramID)

            paramID.Value = strPersonID

            cnSQL.Open()
            cmdSQL.ExecuteNonQuery()
            cnSQL.Close()

        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "VantagePoint")
        Finally
            ' This Close runs on both success and failure; closing a connection that is already
            ' closed has no effect.
            cnSQL.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears the PictureEdit, reads PersonPhoto for the ID, and decodes the bytes into an Image.
    ''' Any failure is absorbed by the empty Catch and leaves the image empty: a missing row, a NULL
    ''' photo (GetBytes throws on DBNull) or bytes that don't decode. The second block then shows
    ''' the PersonPic resource in place of the empty image.
    ''' </summary>
    Private Sub RetriveImageFROMDB(ByVal strPersonID As String, ByVal pbImage As PictureEdit)
        Dim strSQL As String
        Dim connectionString As String
        Dim cnSQL As SqlConnection
        Dim cmdSQL As SqlCommand
        Dim myReader As SqlDataReader
        Dim bImage() As Byte
        Dim strmImage As MemoryStream

        strSQL = "SELECT PersonID, PersonPhoto FROM Data_Person" _
               & " WHERE PersonID = N'" & Replace(strPersonID, "'", "''") & "'"

        connectionString = "Password=" & gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & gDatabaseLoginID & ";Initial Catalog=" & gDatabaseName & ";Data Source=" & gDatabaseServer

        cnSQL = New SqlConnection(connectionString)
        cmdSQL = New SqlCommand(strSQL, cnSQL)
        pbImage.Image = Nothing
        Try
            cnSQL.Open()
            ' CloseConnection ties the connection to the reader, so closing myReader also closes
            ' cnSQL.
            myReader = cmdSQL.ExecuteReader(CommandBehavior.CloseConnection)

            If myReader.Read Then
                ' ============================================================================
                ' Determine length of file and create binary array
                Dim dataLen As Int64 = myReader.GetBytes(1, 0, Nothing, 0, Integer.MaxValue) - 1
                ' GetBytes with a Nothing buffer returns the column's total length; subtracting 1
                ' turns that count into the inclusive upper bound ReDim needs.
                ReDim bImage(dataLen)
                ' ============================================================================
                ' Save the file
                myReader.GetBytes(1, 0, bImage, 0, bImage.Length)
                ' Image.FromStream needs its stream to stay open for as long as the image is used,
                ' so strmImage is left undisposed while the PictureEdit holds the picture.
                strmImage = New MemoryStream(bImage)
                ' ============================================================================

                pbImage.Image = Image.FromStream(strmImage)
            End If

            myReader.Close()
        Catch
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            cnSQL.Close()
        End Try

        Try
            ' Runs whether or not the read worked, so a person without a stored photo still gets
            ' the default picture.
            If pbImage.Image Is Nothing Then
                pbImage.Image = My.Resources.PersonPic
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads an image file and re-encodes it in the requested format. "jpg", "png" and "bmp" pick
    ''' their own encoders, and any other value, such as "gif", falls back to PNG. The result is
    ''' stored in PersonPhoto for the given ID. It returns True only when the UPDATE ran without an
    ''' exception; any failure gives False silently.
    ''' </summary>
    Private Function SaveImageFileToDB(ByVal paPersonID As String, ByVal paImageFile As String, ByVal paImageFileFormat As String) As Boolean
        Dim strSQL As String = ""
        Dim bResult As Boolean = False
        Dim connectionString As String
        Dim cnSQL As SqlConnection
        Dim cmdSQL As SqlCommand
        Dim strMemImage As MemoryStream
        Dim myImage As System.Drawing.Bitmap
        Dim bImage() As Byte

        strSQL = "UPDATE Data_Person"
        strSQL &= " SET PersonPhoto = @PersonPhoto"
        strSQL &= " WHERE PersonID =@PersonID"
        connectionString = "Password=" & gDatabaseLoginPassword & ";Persist Security Info=False;User ID=" & gDatabaseLoginID & ";Initial Catalog=" & gDatabaseName & ";Data Source=" & gDatabaseServer

        cnSQL = New SqlConnection(connectionString)
        cmdSQL = New SqlCommand(strSQL, cnSQL)
        strMemImage = New MemoryStream
        Try
            ' Constructing a Bitmap from a path keeps the file locked until the bitmap is
            ' disposed, which the Finally block does.
            myImage = New System.Drawing.Bitmap(paImageFile)

            Select Case paImageFileFormat
                Case "jpg"
                    myImage.Save(strMemImage, ImageFormat.Jpeg)
                Case "png"
                    myImage.Save(strMemImage, ImageFormat.Png)
                Case "bmp"
                    myImage.Save(strMemImage, ImageFormat.Bmp)
                Case Else
                    myImage.Save(strMemImage, ImageFormat.Png)
            End Select

            ' Determine the length of the picture, in bytes, and store it in a Byte array.
            Dim len As Int32 = CInt(strMemImage.Length) - 1
            ReDim bImage(len)
            strMemImage.Position = 0
            strMemImage.Read(bImage, 0, strMemImage.Length)
            ' Create Parameter objects.
            Dim paramData As New SqlParameter("@PersonPhoto", SqlDbType.VarBinary, bImage.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, bImage)
            Dim paramID As New SqlParameter("@PersonID", SqlDbType.NVarChar, 30, "PersonID")
            cmdSQL.Parameters.Add(paramData)
            cmdSQL.Parameters.Add(paramID)

            paramID.Value = paPersonID

            cnSQL.Open()
            cmdSQL.ExecuteNonQuery()
            cnSQL.Close()

            ' Counts successful imports across calls. Rows affected is not checked, so an ID with
            ' no Data_Person row still counts as imported.
            m_ImageImportCount += 1
            bResult = True
        Catch ex As Exception
        Finally
            If myImage IsNot Nothing Then myImage.Dispose()
        End Try

        Return bResult
    End Function
#End Region
#Region "Cardholder - Smart Card and biometric data interface"
    ''' <summary>
    ''' Reads the "New" tab's controls when paType is "New", and the edit controls for any other
    ''' value. It stops with msg1622 unless the access card is enabled and both PersonID and card
    ''' number 1 are filled. The person is then saved, and only a successful save opens the
    ''' fingerprint form chosen by the enabled reader's model.
    ''' </summary>
    Private Sub ShowFingerprintData(ByVal paType As String)
        Dim strSmartCard_Flag As String
        Dim bResult As Boolean
        Dim strPersonCardNo1 As String
        Dim strPersonCardNo2 As String
        Dim strPersonID As String
        Dim strPersonPassword1 As String
        Dim strPersonPassword2 As String
        Dim strPersonName As String

        If paType = "New" Then
            strSmartCard_Flag = IIf(ceAccessCardEnable1New.Checked = False, "0", "1")
            strPersonID = tbPersonIDNew.Text
            strPersonCardNo1 = tbPersonCardNo1New.Text
            strPersonCardNo2 = tbPersonCardNo2New.Text
            strPersonName = tbPersonNameNew.Text
            strPersonPassword1 = tbPersonPassword1New.Text
            strPersonPassword2 = tbPersonPassword2New.Text
        Else
            strSmartCard_Flag = IIf(ceAccessCardEnable1.Checked = False, "0", "1")
            strPersonID = tbPersonID.Text
            strPersonCardNo1 = tbPersonCardNo1.Text
            strPersonCardNo2 = tbPersonCardNo2.Text
            strPersonName = tbPersonName.Text
            strPersonPassword1 = tbPersonPassword1.Text
            strPersonPassword2 = tbPersonPassword2.Text

        End If

        If strSmartCard_Flag = "0" Or strPersonID = "" Or strPersonCardNo1 = "" Then
            MsgBox(msg1622, vbInformation, "VantagePoint")
            Exit Sub
        End If
        'Make sure that data are recorded to database if it was not recorded before
        If paType = "New" Then
            bResult = SavePersonDataNew()
        Else
            bResult = SavePersonData()
        End If
        ' A False return from the save ends the method here without opening any fingerprint form.
        If bResult = True Then
            Dim strFingerprintDeviceType As String

            ' CheckFingerprintDeviceType returns the model of the last enabled reader by
            ' FingerprintDeviceID. When models are mixed, that single reader decides which form
            ' opens.
            strFingerprintDeviceType = CheckFingerprintDeviceType()

            ' This form family uses a fixed ID index of "1". Default finger data is written before
            ' LoadFingerprintData runs. mEmpEnrNumber is copied from tbEnrollNumber only after
            ' Load and Show, so it takes whatever those calls put in the box.
            If strFingerprintDeviceType = itm2001 Or strFingerprintDeviceType = itm2002 Or strFingerprintDeviceType = itm2003 Then
                Dim frmFingerprintManagementTSG As New FingerprintManagementTSG

                With frmFingerprintManagementTSG
                    .tbEmployeeID.Text = strPersonID
                    .tbCardNo.Text = strPersonCardNo1
                    .tbIDIndex.Text = "1" '1
                    .tbName.Text = strPersonName
                    .SaveDefaultCardHolderFingerData(strPersonID, "1", strPersonCardNo1)
                    .LoadFingerprintData(strPersonID, "1", strPersonCardNo1)
                    .Show()

                    ' The batch group is hidden because the form is opened for this one person.
                    .tgBatch.Visibility = LayoutVisibility.Never
                    .mEmpID = strPersonID
                    .mEmpName = strPersonName
                    .mEmpIDRF = strPersonCardNo1
                    .mEmpIDX = "1" '1
                    .mEmpEnrNumber = .tbEnrollNumber.Text
                End With


            ElseIf strFingerprintDeviceType = itm2011 Or strFingerprintDeviceType = itm2012 Then
                Dim frmFingerprintManagementBioStation As New FingerprintManagementBioStation

                With frmFingerprintManagementBioStation
                    .tbEmployeeID.Text = strPersonID
                    .tbCardNo.Text = strPersonCardNo1
                    .tbName.Text = strPersonName
                    .SaveDefaultCardHolderFingerData(strPersonID, strPersonCardNo1, strPersonPassword1)
                    .ShowFingerprintData(.LoadFingerprintData(strPersonID))
                    .Show()

                    .tgBatch.Visibility = LayoutVisibility.Never
                    .mEmpID = strPersonID
                    .mEmpName = strPersonName
                    .mEmpIDRF = strPersonCardNo1
                    .mEmpIDX = strPersonCardNo1
                    .mEmpEnrNumber = .tbEnrollNumber.Text
                    .mEmpPassword = .tbEnrollPassword.Text
                End With
            ElseIf strFingerprintDeviceType = itm2013 Then

                ' Same flow as the previous branch, except that the person's name is also passed
                ' when the default finger data is saved.
                Dim frmFingerprintManagementBioStation2 As New FingerprintManagementBioStation2

                With frmFingerprintManagementBioStation2
                    .tbEmployeeID.Text = strPersonID
                    .tbCardNo.Text = strPersonCardNo1
                    .tbName.Text = strPersonName
                    .SaveDefaultCardHolderFingerData(strPersonID, strPersonCardNo1, strPersonPassword1, strPersonName)
                    .ShowFingerprintData(.LoadFingerprintData(strPersonID))
                    .Show()

                    .tgBatch.Visibility = LayoutVisibility.Never
                    .mEmpID = strPersonID
                    .mEmpName = strPersonName
                    .mEmpIDRF = strPersonCardNo1
                    .mEmpIDX = strPersonCardNo1
                    .mEmpEnrNumber = .tbEnrollNumber.Text
                    .mEmpPassword = .tbEnrollPassword.Text
                End With

            Else
                strFingerprintDeviceType = CheckFingerprintDeviceType()
                ' Unlike the other branches, this model takes card number 2 as the index and
                ' password 2 as the password, while card number 1 stays the card ID.
                If strFingerprintDeviceType = itm2021 Then
                    Dim frmFingerprintManagementUC As New FingerprintManagementUC

                    With frmFingerprintManagementUC
                        .tbEmployeeID.Text = strPersonID
                        .tbCardNo.Text = strPersonCardNo1
                        .tbName.Text = strPersonName
                        .SaveDefaultCardHolderFingerData(strPersonID, strPersonCardNo2, strPersonCardNo1, strPersonPassword2)
                        .LoadFingerprintData(strPersonID)
                        .Show()

                        .tgBatch.Visibility = LayoutVisibility.Never
                        .mEmpID = strPersonID
                        .mEmpName = strPersonName
                        .mEmpIDRF = strPersonCardNo1
                        .mEmpIDX = strPersonCardNo2
                        .mEmpEnrNumber = .tbEnrollNumber.Text
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same field selection, validation and save step as ShowFingerprintData. After a
    ''' successful save it always opens the iris form, without checking any device model.
    ''' </summary>
    Private Sub ShowIrisData(ByVal paType As String)
        Dim strSmartCard_Flag As String
        Dim bResult As Boolean
        Dim strPersonCardNo1 As String
        Dim strPersonCardNo2 As String
        Dim strPersonID As String
        Dim strPersonPassword1 As String
        Dim strPersonPassword2 As String
        Dim strPersonName As String

        If paType = "New" Then
            strSmartCard_Flag = IIf(ceAccessCardEnable1New.Checked = False, "0", "1")
            strPersonID = tbPersonIDNew.Text
            strPersonCardNo1 = tbPersonCardNo1New.Text
            strPersonCardNo2 = tbPersonCardNo2New.Text
            strPersonName = tbPersonNameNew.Text
            strPersonPassword1 = tbPersonPassword1New.Text
            strPersonPassword2 = tbPersonPassword2New.Text
        Else
            strSmartCard_Flag = IIf(ceAccessCardEnable1.Checked = False, "0", "1")
            strPersonID = tbPersonID.Text
            strPersonCardNo1 = tbPersonCardNo1.Text
            strPersonCardNo2 = tbPersonCardNo2.Text
            strPersonName = tbPersonName.Text
            strPersonPassword1 = tbPersonPassword1.Text
            strPersonPassword2 = tbPersonPassword2.Text

        End If

        If strSmartCard_Flag = "0" Or strPersonID = "" Or strPersonCardNo1 = "" Then
            MsgBox(msg1622, vbInformation, "VantagePoint")
            Exit Sub
        End If
        'Make sure that data are recorded to database if it was not recorded before
        If paType = "New" Then
            bResult = SavePersonDataNew()
        Else
            bResult = SavePersonData()
        End If
        If bResult = True Then
            Dim frmIrisManagement As New IrisManagement
            With frmIrisManagement
                .teUserName.Text = strPersonName
                ' SaveDefaultCardHolderIrisData takes no arguments. It is called after
                ' SetIrisUserData has given the form the person's ID, card number and name, so
                ' this order must be kept.
                .SetIrisUserData(strPersonID, strPersonCardNo1, strPersonName)
                .SaveDefaultCardHolderIrisData()
                .Show()

                .tgBatch.Visibility = LayoutVisibility.Never
            End With
        End If
    End Sub

    ''' <summary>
    ''' Creates each management form only to write default biometric data, and never shows any of
    ''' them. Each device family is checked and handled on its own, so several families can receive
    ''' data in one call. No result is returned, so failures are not reported to the caller.
    ''' </summary>
    Private Sub SaveBiometricDefaultData(ByVal paPersonID As String, ByVal paPersonName As String, ByVal paPersonCardNo1 As String, ByVal paPersonPassword1 As String)
        If CheckFingerprintTSGExist() = True Then
            Dim frmFingerprintManagementTSG As New FingerprintManagementTSG
            frmFingerprintManagementTSG.SaveDefaultCardHolderFingerData(paPersonID, "1", paPersonCardNo1)
        End If

        If CheckFingerprintBSExist() = True Then
            Dim frmFingerprintManagementBioStation As New FingerprintManagementBioStation
            frmFingerprintManagementBioStation.SaveDefaultCardHolderFingerData(paPersonID, paPersonCardNo1, paPersonPassword1)
        End If

        If CheckFingerprintBS2Exist() = True Then
            Dim frmFingerprintManagementBioStation2 As New FingerprintManagementBioStation2
            frmFingerprintManagementBioStation2.SaveDefaultCardHolderFingerData(paPersonID, paPersonCardNo1, paPersonPassword1, paPersonName)
        End If

        If CheckFingerprintUCExist() Then
            Dim frmFingerprintManagementUC As New FingerprintManagementUC
            ' The enroll number takes the maximum ID from the default FingerprintManagementUC
            ' instance and left-pads it with zeros to ten characters. For example, 42 becomes
            ' "000000000042" and Right keeps "0000000042"; a value longer than ten digits keeps
            ' only its last ten.
            Dim strEnrollNo As String = Strings.Right("0000000000" & My.Forms.FingerprintManagementUC.GetEnrollMaxID, 10)
            frmFingerprintManagementUC.SaveDefaultCardHolderFingerData(paPersonID, strEnrollNo, paPersonCardNo1, paPersonPassword1)
        End If

        If CheckIrisDeviceExist() = True Then
            Dim frmIrisManagement As New IrisManagement
            With frmIrisManagement
                .SetIrisUserData(paPersonID, paPersonCardNo1, paPersonName)
                .SaveDefaultCardHolderIrisData()
            End With
        End If
    End Sub


#End Region

#Region "Function - Fingerprint Communication"
    ''' <summary>
    ''' Reads every enabled reader in ascending FingerprintDeviceID order, and each row overwrites
    ''' the result. The returned model is therefore that of the highest-numbered enabled reader, or
    ''' "" when none is enabled.
    ''' </summary>
    Function CheckFingerprintDeviceType() As String
        Dim myReader As OleDbDataReader
        Dim strT As String = ""

        Cursor.Current = Cursors.WaitCursor
        CheckFingerprintDeviceType = ""

        strT = "SELECT * FROM System_Device_Reader_Fingerprint"
        strT += " WHERE ReaderEnable = N'1'"
        strT += " ORDER BY FingerprintDeviceID ASC"

        myReader = cmdExcuteReader(strT)

        Do While myReader.Read
            CheckFingerprintDeviceType = myReader("FingerprintModel").ToString
        Loop
        myReader.Close()
    End Function
#End Region
#Region "Fingerprint - Suprema Fingerprint integration TSG"
    ''' <summary>
    ''' Returns True when at least one enabled reader has one of the models itm2001, itm2002 or
    ''' itm2003. A DBNull scalar or a count of "0" both mean none.
    ''' </summary>
    Public Function CheckFingerprintTSGExist() As Boolean
        Dim obj As Object

        obj = cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2001 & "' OR FingerprintModel = N'" & itm2002 & "' OR FingerprintModel = N'" & itm2003 & "')")
        If IsDBNull(obj) = True Then
            Return (False)
        Else
            If obj.ToString = "0" Then
                Return (False)
            Else
                Return (True)
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns False at once when the ID or card number is empty. Otherwise it fills a form that is
    ''' never shown, writes and loads the default data with index "1", deletes the person's
    ''' enrollment from the devices and sets it again on all of them (citAll). Only SetEnrollData's
    ''' result is returned, because it replaces the delete result held in bResult2.
    ''' </summary>
    Private Function RegisterFingerprintTSG(ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPersonName As String) As Boolean
        Dim bResult As Boolean

        If paPersonID = "" Or paCardNo = "" Then Return (False)

        Dim frmFingerprintManagementTSG As New FingerprintManagementTSG
        Dim bResult2 As Boolean

        With frmFingerprintManagementTSG
            .LoadLanguageXml(gLanguage)
            .tbEmployeeID.Text = paPersonID
            .tbCardNo.Text = paCardNo
            .tbIDIndex.Text = "1" '1
            .tbName.Text = paPersonName
            .SaveDefaultCardHolderFingerData(paPersonID, "1", paCardNo) '1
            .LoadFingerprintData(paPersonID, "1", paCardNo) '1
            .EnrollData.Initialize()
            .mEmpID = paPersonID
            .mEmpName = paPersonName
            .mEmpIDRF = paCardNo
            .mEmpIDX = "1" '1
            .mEmpEnrNumber = .tbEnrollNumber.Text
            ' Deleting before setting means the devices receive a fresh copy instead of adding to
            ' an existing enrollment.
            bResult2 = .DeleteEnrollData(.tbEnrollNumber.Text, .tbEmployeeID.Text, .tbName.Text, .tbIDIndex.Text, .tbCardNo.Text)
            bResult2 = .SetEnrollData(.tbEmployeeID.Text, .tbIDIndex.Text, .tbCardNo.Text, .tbEnrollNumber.Text, citAll)
            bResult = bResult2
        End With

        Return (bResult)
    End Function
    ''' <summary>
    ''' Returns True without any device work when no enabled reader of these models exists.
    ''' Otherwise it deletes each enrollment row stored for the person, using the default form
    ''' instance. The loop goes on after a failed deletion, and any failure makes the overall result
    ''' False.
    ''' </summary>
    Private Function UnregisterUserFromFingerprintTSG(ByVal paPersonID As String, ByVal paPersonName As String) As Boolean
        Dim myReader As OleDbDataReader
        Dim strSQL As String
        Dim obj As Object

        Dim strEnrollNo As String
        Dim strIDIndex As String
        Dim strIDRF As String
        Dim bResult As Boolean = True

        obj = cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2001 & "' OR FingerprintModel = N'" & itm2002 & "' OR FingerprintModel = N'" & itm2003 & "')")
        If IsDBNull(obj) = True Then
            Return (True)
        Else
            If obj.ToString = "0" Then
                Return (True)
            End If
        End If

        strSQL = "SELECT * FROM Data_Person_Fingerprint_TSG"
        strSQL += " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
        myReader = cmdExcuteReader(strSQL)
        Do While myReader.Read
            strEnrollNo = myReader("EnrollNo").ToString
            strIDIndex = myReader("IDIndex").ToString
            strIDRF = myReader("IDRF").ToString
            ' The language file is loaded again on each pass, before each DeleteEnrollData call.
            My.Forms.FingerprintManagementTSG.LoadLanguageXml(gLanguage)
            If My.Forms.FingerprintManagementTSG.DeleteEnrollData(strEnrollNo, strGlobalPersonID, paPersonName, strIDIndex, strIDRF) = False Then
                bResult = False
            End If
        Loop
        myReader.Close()
        Return (bResult)
    End Function
    ''' <summary>
    ''' Setting the batch device box to citAll before SetAllEnrollData makes the batch target all
    ''' devices; the result is whatever SetAllEnrollData returns.
    ''' </summary>
    Private Function RegisterBatchFingerprintTSG() As Boolean
        Dim bResult As Boolean = True

        Dim frmFingerprintManagementTSG As New FingerprintManagementTSG
        With frmFingerprintManagementTSG
            .EnrollData.Initialize()
            .LoadLanguageXml(gLanguage)
            .cbeFingerprintDeviceBatch.Text = citAll
            bResult = .SetAllEnrollData
        End With
        Return (bResult)
    End Function
    ''' <summary>
    ''' Mirrors RegisterBatchFingerprintTSG, but removes all enrollments on all devices through
    ''' DeleteAllEnrollData.
    ''' </summary>
    Private Function UnregisterBatchFingerprintTSG() As Boolean
        Dim bResult As Boolean = True

        Dim frmFingerprintManagementTSG As New FingerprintManagementTSG
        With frmFingerprintManagementTSG
            .EnrollData.Initialize()
            .LoadLanguageXml(gLanguage)
            .cbeFingerprintDeviceBatch.Text = citAll
            bResult = .DeleteAllEnrollData
        End With
        Return (bResult)
    End Function
#End Region
#Region "Fingerprint - Suprema BioStation"
    ''' <summary>
    ''' Returns True when at least one enabled reader has model itm2011 or itm2012; a DBNull scalar
    ''' or a count of "0" both mean none.
    ''' </summary>
    Public Function CheckFingerprintBSExist() As Boolean
        Dim obj As Object

        obj = cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2011 & "' OR FingerprintModel = N'" & itm2012 & "')")
        If IsDBNull(obj) = True Then
            Return (False)
        Else
            If obj.ToString = "0" Then
                Return (False)
            Else
                Return (True)
            End If
        End If
    End Function
    ''' <summary>
    ''' The enroll number is the EnrollNo already stored for the person, or the card number when
    ''' none is stored; for example, no row and card "12345" give enroll number "12345". The
    ''' existing enrollment is deleted first. SetEnrollData runs only if that delete succeeds, so a
    ''' failed delete returns False.
    ''' </summary>
    Private Function RegisterFingerprintBS(ByVal paPersonID As String, ByVal paCardNo As String, ByVal paPassword As String, ByVal paPersonName As String) As Boolean
        Dim bResult As Boolean
        Dim strEnrollNo As String


        If paPersonID = "" Or paCardNo = "" Then Return (False)
        ' The lookup runs before SaveDefaultCardHolderFingerData. On a first registration it
        ' therefore finds no row, and the card number is used as the enroll number.
        strEnrollNo = getFieldValue("EnrollNo", "Data_Person_Fingerprint_BS", "PersonID", paPersonID)
        strEnrollNo = IIf(strEnrollNo = "", paCardNo, strEnrollNo)
        Dim frmFingerprintManagementBioStation As New FingerprintManagementBioStation

        With frmFingerprintManagementBioStation
            Dim bResult2 As Boolean
            Dim bUseFingerNo As Boolean
            .LoadLanguageXml(gLanguage)
            .SaveDefaultCardHolderFingerData(paPersonID, paCardNo, paPassword)
            bResult2 = .DeleteEnrollData(strEnrollNo, paPersonID, paPersonName, paCardNo)
            If bResult2 = True Then
                ' The finger-use flag is read per person and passed on, so SetEnrollData knows
                ' whether this person enrolls with fingers.
                bUseFingerNo = GetFingerUseOrNotBS(paPersonID)
                bResult2 = .SetEnrollData(paPersonID, paPersonName, paCardNo, strEnrollNo, paPassword, citAll, bUseFingerNo)
            End If
            bResult = bResult2
        End With

        Return (bResult)
    End Function
    ''' <summary>
    ''' Returns True without any device work when no enabled reader of these models exists.
    ''' Otherwise it deletes each stored enrollment for the person through the default form
    ''' instance, goes on after failures, and returns False if any deletion failed.
    ''' </summary>
    Private Function UnregisterUserFromFingerprintBS(ByVal paPersonID As String, ByVal paPersonName As String) As Boolean
        Dim myReader As OleDbDataReader
        Dim strSQL As String
        Dim obj As Object

        Dim strEnrollNo As String
        Dim strIDRF As String
        Dim bResult As Boolean = True

        obj = cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2011 & "' OR FingerprintModel = N'" & itm2012 & "')")
        If IsDBNull(obj) = True Then
            Return (True)
        Else
            If obj.ToString = "0" Then
                Return (True)
            End If
        End If

        strSQL = "SELECT * FROM Data_Person_Fingerprint_BS"
        strSQL += " WHERE PersonID = N'" & Replace(paPersonID, "'", "''") & "'"
        myReader = cmdExcuteReader(strSQL)
        Do While myReader.Read
            strEnrollNo = myReader("EnrollNo").ToString
            strIDRF = myReader("IDRF").ToString

            My.Forms.FingerprintManagementBioStation.LoadLanguageXml(gLanguage)
            If My.Forms.FingerprintManagementBioStation.DeleteEnrollData(strEnrollNo, strGlobalPersonID, paPersonName, strIDRF) = False Then
                bResult = False
            End If
        Loop

        myReader.Close()
        Return (bResult)
    End Function
    Private Function RegisterBatchFingerprintBS() As Boolean
        Dim bResult As Boolean = True
        Dim frmFingerprintManagementBioStation As New FingerprintManagementBioStation
        With frmFingerprintManagementBioStation
            .LoadLanguageXml(gLanguage)

        End With
        Return (bResult)
    End Function
    Private Function UnregisterBatchFingerprintBS() As Boolean
        Dim bResult As Boolean = True
        Dim frmFingerprintManagementBioStation As New FingerprintManagementBioStation
        With frmFingerprintManagementBioStation
            .LoadLanguageXml(gLanguage)
        End With
        Return (bResult)
    End Function
#End Region
#Region "Fingerprint - Suprema BioStation2"
    ''' <summary>
    ''' Returns True when at least one enabled reader has model itm2013; a DBNull scalar or a count
    ''' of "0" both mean none.
    ''' </summary>
    Public Function CheckFingerprintBS2Exist() As Boolean
        Dim obj As Object

        obj = cmdExcuteScalar("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND (FingerprintModel = N'" & itm2013 & "')")
        If IsDBNull(obj) = True Then
            Return (False)
        Else
            If obj.ToString = "0" Then
                Return (False)
            Else
                Return (True)
            End If
        End If
    End Function
#End Region
End Class

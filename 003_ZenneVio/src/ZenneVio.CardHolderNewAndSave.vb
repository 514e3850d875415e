' Resets the cardholder form to a blank new-person state and saves what the user enters,
' optionally sending the record on to devices afterwards. NewPersonData clears every field inside
' one layout update, applies defaults that depend on the signed-in user's company and access-right
' permissions, and sets bPersonNew at the end. SaveCardholderData continues only when
' SavePersonData succeeds. It then builds registration data keyed by strGlobalPersonID, stores
' biometric defaults from card slot 1 and confirms the save. If the user agrees, it registers the
' person and opens a communication status window of type CARDHOLDER.
Imports System.Data
Imports System.Data.OleDb
Imports CyteTecon

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon.CardHolderCommonFunctions

Imports Suprema
Imports UNIONCOMM.SDK.UCBioBSP


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prepares the form for a brand-new cardholder, giving card slot 1 the only active card and a
    ''' default access right.
    ''' </summary>
    Private Sub NewPersonData()

        ' Paired with EndUpdate at the end, so the layout is recalculated once rather than after
        ' each of the many field changes below.
        LayoutControlGroup.BeginUpdate()

        ' Emptied so that no previously loaded person's ID carries into the new record;
        ' SaveCardholderData later passes this value to registration.
        strGlobalPersonID = ""
        CardHolderInputEnableDisable("Enable")
        tbPersonName.Focus()

        tbPersonID.Text = ""
        tbPersonName.Text = ""
        cbPersonCompany.Text = ""
        cbPersonDepartment.Text = ""
        cbPersonTitle.Text = ""
        tbPersonEmail.Text = ""
        tbPersonTel1.Text = ""
        tbPersonTel2.Text = ""
        tbPersonTel3.Text = ""
        tbPersonPlateNo.Text = ""
        tbPersonNationality.Text = ""
        tbPersonSocialNo.Text = ""
        tbPersonETC.Text = ""
        deRegistrationDate.Text = Format(Now, "d")
        tbPersonMemo.Text = ""

        pbPersonPhoto.Image = Nothing
        ' The image is cleared first, so if loading the placeholder resource throws, the empty
        ' Catch leaves a blank picture instead of the old person's photo.
        Try
            pbPersonPhoto.Image = My.Resources.PersonPic
        Catch
        End Try

        ' Users restricted to specific companies get the first company preselected; the empty
        ' Catch swallows the error if the list has no items.
        If UserAdministrativeAuthority.gUserAuthCompanyList(0) <> "ALL" Then
            Try
                cbPersonCompany.SelectedIndex = 0
            Catch

            End Try
        End If

        ' Slot 1 starts enabled with all its controls active, while slots 2 and 3 start unchecked
        ' below.
        ceAccessCardEnable1.Checked = True
        cbPersonCardType1.Enabled = True
        tbPersonCardNo1.Enabled = True
        tbPersonPassword1.Enabled = True
        cbAccessRight11.Enabled = True
        cbAccessRight12.Enabled = True
        cbAccessRight13.Enabled = True
        grdAccessRightList1.Enabled = True
        ceEnrollmentDate1.Enabled = True
        ceExpirationDate1.Enabled = True
        cePersonCredit1.Enabled = True
        cePersonCardMode1.Enabled = True
        cePersonOutputGroup1.Enabled = True

        ceAccessCardEnable2.Checked = False
        ceAccessCardEnable3.Checked = False
        tbPersonCardNo1.Text = ""
        tbPersonCardNo2.Text = ""
        tbPersonCardNo3.Text = ""
        ' Passwords are prefilled with strPersonPasswordConst rather than left blank.
        tbPersonPassword1.Text = strPersonPasswordConst
        tbPersonPassword2.Text = strPersonPasswordConst
        tbPersonPassword3.Text = strPersonPasswordConst

        Dim strCommonAccessRight As String
        ' Fetches the name of the access right whose ID is "000", used as slot 1's default for
        ' unrestricted users.
        strCommonAccessRight = CommonFunctions.getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")

        rgAccessRightType1.SelectedIndex = 0
        rgAccessRightType2.SelectedIndex = 0
        rgAccessRightType3.SelectedIndex = 0
        ' CommonAccessRight
        cbAccessRight11.Text = ""
        cbAccessRight12.Text = ""
        cbAccessRight13.Text = ""
        cbAccessRight21.Text = ""
        cbAccessRight22.Text = ""
        cbAccessRight23.Text = ""
        cbAccessRight31.Text = ""
        cbAccessRight32.Text = ""
        cbAccessRight33.Text = ""
        ' Unrestricted users get the common right by name; restricted users get the item at index
        ' 1 of their own filtered list.
        If UserAdministrativeAuthority.gUserAuthAccessRightList(0) = "ALL" Then
            cbAccessRight11.Text = strCommonAccessRight
        Else
            cbAccessRight11.SelectedIndex = 1
        End If

        cbPersonCardType1.SelectedIndex = 0
        cbPersonCardType2.SelectedIndex = 0
        cbPersonCardType3.SelectedIndex = 0
        ceEnrollmentDate1.Checked = False
        ceEnrollmentDate2.Checked = False
        ceEnrollmentDate3.Checked = False
        ceExpirationDate1.Checked = False
        ceExpirationDate2.Checked = False
        ceExpirationDate3.Checked = False
        ' Default validity window is 2000-01-01 to 2050-12-31 in short-date format, with both date
        ' checkboxes left unchecked.
        deEnrollmentDate1.Text = Format(CDate("2000-01-01"), "d")
        deEnrollmentDate2.Text = Format(CDate("2000-01-01"), "d")
        deEnrollmentDate3.Text = Format(CDate("2000-01-01"), "d")
        deExpirationDate1.Text = Format(CDate("2050-12-31"), "d")
        deExpirationDate2.Text = Format(CDate("2050-12-31"), "d")
        deExpirationDate3.Text = Format(CDate("2050-12-31"), "d")
        cePersonCredit1.Checked = False
        cePersonCredit2.Checked = False
        cePersonCredit3.Checked = False
        tbPersonCredit1.Text = "0"
        tbPersonCredit2.Text = "0"
        tbPersonCredit3.Text = "0"
        cbPersonCardMode1.SelectedIndex = 0
        cbPersonCardMode2.SelectedIndex = 0
        cbPersonCardMode3.SelectedIndex = 0
        cePersonOutputGroup1.Checked = False
        cbPersonOutputGroup1.SelectedIndex = 0
        cePersonOutputGroup2.Checked = False
        cbPersonOutputGroup2.SelectedIndex = 0
        cePersonOutputGroup3.Checked = False
        cbPersonOutputGroup3.SelectedIndex = 0
        ' For users whose authority type is 0, all three access-right type selectors are locked to
        ' the first option.
        If UserAdministrativeAuthority.gUserAuthType = 0 Then
            rgAccessRightType1.SelectedIndex = 0
            rgAccessRightType2.SelectedIndex = 0
            rgAccessRightType3.SelectedIndex = 0
            rgAccessRightType1.Enabled = False
            rgAccessRightType2.Enabled = False
            rgAccessRightType3.Enabled = False
        End If

        tcgCardholder.SelectedTabPageIndex = 0

        LayoutControlGroup.EndUpdate()

        bPersonNew = True

    End Sub


    ''' <summary>
    ''' Saves the form, then optionally pushes the saved person to devices.
    ''' </summary>
    Private Sub SaveCardholderData()

        Dim bSavePersonData As Boolean = SavePersonData()

        ' Nothing below runs if SavePersonData reports failure, so no registration data or
        ' biometric defaults are written for an unsaved person.
        If bSavePersonData = True Then
            Dim intOpenDialogResult As MsgBoxResult
            ' Captured from the form and from card slot 1 only, then passed to
            ' SaveBiometricDefaultData.
            Dim strPersonID As String = tbPersonID.Text
            Dim strPersonName As String = tbPersonName.Text
            Dim strPersonCardNo As String = tbPersonCardNo1.Text
            Dim strPersonPass As String = tbPersonPassword1.Text

            MakeRegisterCardHolderData(strGlobalPersonID, "", "")

            SaveBiometricDefaultData(strPersonID, strPersonName, strPersonCardNo, strPersonPass)

            MsgBox(msg0015, MsgBoxStyle.Information, "VantagePoint")

            intOpenDialogResult = MsgBox(msg0101, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

            ' On No, the record stays saved and RegisterPersonData is not called.
            If intOpenDialogResult = MsgBoxResult.Yes Then
                RegisterPersonData(strGlobalPersonID)
                ' The wait dialog is disposed as soon as the Using block ends, right after
                ' CommStatus.Show returns.
                Using mfrmCommStatus As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, New Size(1200, 80))
                    Dim CommStatus As New CommunicationStatus
                    CommStatus.gSenderIPAddress = CommonFunctions.getLocalIPAddress
                    CommStatus.gCommunicationType = "CARDHOLDER"
                    CommStatus.gCommunicationTypeName = lbCardholderTitle.Text
                    CommStatus.Show()
                End Using
            End If
        End If

    End Sub

End Class

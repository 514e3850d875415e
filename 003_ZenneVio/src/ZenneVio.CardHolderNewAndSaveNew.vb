' Resets the new-cardholder form and saves it. NewPersonDataNew clears the person fields and sets
' the three access-card tabs to fixed defaults, with only card 1 switched on. It then sets
' bPersonNew. SaveCardholderDataNew runs SavePersonDataNew and goes on only if that returns True:
' it writes default biometric data from card 1's number and password, confirms the save, and if
' the user answers Yes it requests enrollment and opens a communication status window.
' strGlobalPersonID is shared: the reset clears it and the save passes it to
' RegisterPersonDataNew.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub NewPersonDataNew()
        ' Pairs with EndUpdate near the end, so the layout is recalculated once after all the
        ' controls below have changed.
        LayoutControlGroup.BeginUpdate()
        ' An empty ID means the form no longer refers to an existing person.
        strGlobalPersonID = ""
        CardHolderInputEnableDisableNew("Enable")
        tbPersonNameNew.Focus()
        tbPersonNameNew.Text = ""
        tbPersonIDNew.Text = ""
        cbPersonCompanyNew.Text = ""
        cbPersonDepartmentNew.Text = ""
        cbPersonTitleNew.Text = ""
        tbPersonTel1New.Text = ""
        tbPersonTel2New.Text = ""
        tbPersonNationalityNew.Text = ""
        tbPersonEmailNew.Text = ""
        tbPersonTel3New.Text = ""
        tbPersonPlateNoNew.Text = ""
        tbPersonSocialNoNew.Text = ""
        tbPersonETCNew.Text = ""
        deRegistrationDateNew.Text = Format(Now(), "d")
        tbPersonMemoNew.Text = ""
        ' The photo is cleared first, so if loading the default picture fails, the box stays empty
        ' and the empty Catch hides the error.
        pbPersonPhotoNew.Image = Nothing
        Try
            pbPersonPhotoNew.Image = My.Resources.PersonPic
        Catch
        End Try

        'Access Right Settings
        ' Check and Set the Accessright & Administrative Authority
        If gUserAuthCompanyList(0) <> "ALL" Then 'for specific user company
            ' For a user limited to certain companies (first list entry not "ALL"), the first
            ' company is preselected. The empty Catch covers a list with no items.
            Try
                cbPersonCompanyNew.SelectedIndex = 0
            Catch
            End Try
        End If

        ' By default only card 1 is active, with its password box locked. Cards 2 and 3 are
        ' unchecked further down.
        ceAccessCardEnable1New.Checked = True
        cbPersonCardType1New.Enabled = True
        tbPersonCardNo1New.Enabled = True
        tbPersonPassword1New.Enabled = False

        cbAccessRight11New.Enabled = True
        cbAccessRight12New.Enabled = True
        cbAccessRight13New.Enabled = True
        cbAccessRight14New.Enabled = True
        cbAccessRight15New.Enabled = True

        ceEnrollmentDate1New.Enabled = True
        ceExpirationDate1New.Enabled = True
        cePersonCardMode1New.Enabled = True
        cePersonOutputGroup1New.Enabled = True
        cePersonCredit1New.Enabled = True

        ceAccessCardEnable2New.Checked = False
        ceAccessCardEnable3New.Checked = False

        tbPersonCardNo1New.Text = ""
        tbPersonCardNo2New.Text = ""
        tbPersonCardNo3New.Text = ""

        ' All three passwords start as the shared placeholder constant rather than empty text.
        tbPersonPassword1New.Text = strPersonPasswordConst
        tbPersonPassword2New.Text = strPersonPasswordConst
        tbPersonPassword3New.Text = strPersonPasswordConst

        ' Looks up the name of access right ID "000", used as the default right for unrestricted
        ' users.
        Dim strDefaultAccessRightName As String = getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")
        cbAccessRight11New.Text = ""
        cbAccessRight12New.Text = ""
        cbAccessRight13New.Text = ""
        cbAccessRight14New.Text = ""
        cbAccessRight15New.Text = ""

        cbAccessRight21New.Text = ""
        cbAccessRight22New.Text = ""
        cbAccessRight23New.Text = ""
        cbAccessRight24New.Text = ""
        cbAccessRight25New.Text = ""

        cbAccessRight31New.Text = ""
        cbAccessRight32New.Text = ""
        cbAccessRight33New.Text = ""
        cbAccessRight34New.Text = ""
        cbAccessRight35New.Text = ""

        ' Users with all access rights get the "000" right in card 1's first slot. Restricted
        ' users get item 1 of their own list instead.
        If gUserAuthAccessRightList(0) = "ALL" Then 'for specific user access right
            cbAccessRight11New.Text = strDefaultAccessRightName
        Else
            cbAccessRight11New.SelectedIndex = 1
        End If

        cbPersonCardType1New.SelectedIndex = 0
        cbPersonCardType2New.SelectedIndex = 0
        cbPersonCardType3New.SelectedIndex = 0

        ceEnrollmentDate1New.Checked = False
        ceEnrollmentDate2New.Checked = False
        ceEnrollmentDate3New.Checked = False

        ceExpirationDate1New.Checked = False
        ceExpirationDate2New.Checked = False
        ceExpirationDate3New.Checked = False

        ' The default window runs from 2000-01-01 to 2050-12-31, shown in the culture's short date
        ' format. The checkboxes are left unchecked, so these dates stay inactive unless the user
        ' enables them.
        deEnrollmentDate1New.Text = Format(CDate("2000-01-01"), "d")
        deEnrollmentDate2New.Text = Format(CDate("2000-01-01"), "d")
        deEnrollmentDate3New.Text = Format(CDate("2000-01-01"), "d")

        deExpirationDate1New.Text = Format(CDate("2050-12-31"), "d")
        deExpirationDate2New.Text = Format(CDate("2050-12-31"), "d")
        deExpirationDate3New.Text = Format(CDate("2050-12-31"), "d")

        cePersonCardMode1New.Checked = False
        cePersonCardMode2New.Checked = False
        cePersonCardMode3New.Checked = False
        cbPersonCardMode1New.SelectedIndex = 0
        cbPersonCardMode2New.SelectedIndex = 0
        cbPersonCardMode3New.SelectedIndex = 0

        cePersonOutputGroup1New.Checked = False
        cePersonOutputGroup2New.Checked = False
        cePersonOutputGroup3New.Checked = False
        cbPersonOutputGroup1New.SelectedIndex = 0
        cbPersonOutputGroup2New.SelectedIndex = 0
        cbPersonOutputGroup3New.SelectedIndex = 0

        cePersonCredit1New.Checked = False
        cePersonCredit2New.Checked = False
        cePersonCredit3New.Checked = False
        ' Credit starts as the text "0", not empty, so it still reads as a number if credit is
        ' enabled.
        tbPersonCredit1New.Text = "0"
        tbPersonCredit2New.Text = "0"
        tbPersonCredit3New.Text = "0"

        ' All seven level lists start at index 3, so each list needs at least four items.
        cbPersonAccessLevelNew.SelectedIndex = 3
        cbPersonAccessModeLevelNew.SelectedIndex = 3
        cbPersonAccessPINLevelNew.SelectedIndex = 3
        cbPersonAntipassbackLevelNew.SelectedIndex = 3
        cbPersonAntipassbackModeLevelNew.SelectedIndex = 3
        cbPersonArmDisarmLevelNew.SelectedIndex = 3
        cbPersonVisitorLevelNew.SelectedIndex = 3

        ' Returns to the first cardholder tab and the card 1 tab.
        tcgCardholder.SelectedTabPageIndex = 0
        tabCardholderAccessCardNew.SelectedTabPageIndex = 0
        LayoutControlGroup.EndUpdate()

        ' The flag is set only after the whole reset has finished.
        bPersonNew = True

    End Sub

    Private Sub SaveCardholderDataNew()
        'Save Person Data and the Result
        Dim bSavePersonData As Boolean = SavePersonDataNew()

        ' These values are read from the form after the save, and only card 1's number and
        ' password go to the biometric defaults.
        If bSavePersonData = True Then
            Dim strPersonID As String = tbPersonIDNew.Text
            Dim strPersonName As String = tbPersonNameNew.Text
            Dim strPersonCardNo As String = tbPersonCardNo1New.Text
            Dim strPersonPassword As String = tbPersonPassword1New.Text

            SaveBiometricDefaultData(strPersonID, strPersonName, strPersonCardNo, strPersonPassword)

            'Data Saved
            MsgBox(msg0015, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "VantagePoint")

            'Handling Card Registration
            Dim MsgBoxResult As MsgBoxResult = MsgBox(msg0101, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "VantagePoint")

            ' Enrollment uses strGlobalPersonID, not the ID text box.
            If MsgBoxResult = MsgBoxResult.Yes Then
                'Request Enrollment
                RegisterPersonDataNew(strGlobalPersonID)
                'Show Communication Status
                ' Use using statement to enclose all logic that uses the resource.
                Using wcfShowWaitingForm As New DevExpress.Utils.WaitDialogForm(msg0906, msg0901, New System.Drawing.Size(1200, 80))
                    ' Show is not modal, so the wait dialog is disposed at End Using right after
                    ' the status window opens, while that window stays open.
                    Dim frmCommunicationStatus As New CommunicationStatus()
                    frmCommunicationStatus.gSenderIPAddress = getLocalIPAddress()
                    ' "CARDHOLDER" tells the status window which kind of data is being sent, and
                    ' the label text gives it its title.
                    frmCommunicationStatus.gCommunicationType = "CARDHOLDER"
                    frmCommunicationStatus.gCommunicationTypeName = lbCardholderTitle.Text
                    frmCommunicationStatus.Show()
                End Using


            End If

        End If

    End Sub

End Class

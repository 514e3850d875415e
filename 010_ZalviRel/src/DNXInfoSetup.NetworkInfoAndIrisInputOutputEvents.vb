' Partial form code that gives the iris-reader and the input/output point editors a visual cue for
' required fields, and declares two plain data holders for device network settings and an error
' record. Ticking the iris enable check box turns five iris editors on or off together. Each other
' handler runs on its editor's change event and colours a linked caption, or the check box's own
' text, red when the value is empty or unchecked, and resets it to the default colour otherwise.
' The handlers share no state beyond the controls. They update a colour only when their event
' fires, so an editor that never changes keeps whatever colour it already had.
Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public fields with no logic. A VB array declaration gives the upper index, not the length,
    ''' so (3) holds four bytes, indexes 0 to 3, and each array starts zero-filled.
    ''' </summary>
    Public Class DeviceNetworkInfo
        ''' <summary>
        ''' byteIP, byteGateway, byteSubnet and byteServerIP each hold four bytes, one per
        ''' dotted-quad octet.
        ''' </summary>
        Public byteIP(3) As Byte
        Public byteGateway(3) As Byte
        Public byteSubnet(3) As Byte
        ''' <summary>
        ''' An upper bound of 6 gives seven bytes, indexes 0 through 6.
        ''' </summary>
        Public byteMACAdd(6) As Byte
        Public byteServerIP(3) As Byte

        ''' <summary>
        ''' Four port numbers, each limited to the UShort range 0 to 65535.
        ''' </summary>
        Public ushortPort1 As UShort
        Public ushortPort2 As UShort
        Public ushortPort3 As UShort
        Public ushortPort4 As UShort

        ''' <summary>
        ''' byteDeviceType holds four bytes and bytePassword holds eight, indexes 0 to 7.
        ''' </summary>
        Public byteDeviceType(3) As Byte
        Public bytePassword(7) As Byte
        Public ushortHardwareVersion As UShort
        Public ushortSoftwareVersion As UShort
    End Class

    ''' <summary>
    ''' Pairs a two-byte name, indexes 0 and 1, with a UShort code.
    ''' </summary>
    Public Class DeviceNetworkInfoError
        Public byteErrorName(1) As Byte
        Public ushortrrorCode As UShort
    End Class

    ''' <summary>
    ''' Sets Enabled on all five iris editors from one check box, so they are always on or off
    ''' together. It only disables them, so their values stay in place and their caption colours
    ''' keep their last state.
    ''' </summary>
    Private Sub ceRdIrisDeviceEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceRdIrisDeviceEnable.CheckedChanged
        If ceRdIrisDeviceEnable.Checked = True Then
            cbeRdIrisModel.Enabled = True
            teRdIrisIPAddress.Enabled = True
            teRdIrisSecurityID.Enabled = True
            teRdIrisUserID.Enabled = True
            teRdIrisPassword.Enabled = True
        Else
            cbeRdIrisModel.Enabled = False
            teRdIrisIPAddress.Enabled = False
            teRdIrisSecurityID.Enabled = False
            teRdIrisUserID.Enabled = False
            teRdIrisPassword.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Length &gt; 0 counts any text as filled, so a single space clears the warning. Color.Empty
    ''' makes the caption fall back to its default appearance colour instead of a fixed one. If the
    ''' selection leaves no text, Length is 0 and the caption turns red.
    ''' </summary>
    Private Sub cbeRdIrisModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeRdIrisModel.SelectedIndexChanged
        If cbeRdIrisModel.Text.Length > 0 Then
            lbRdIrisModel.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbRdIrisModel.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' EditValueChanged fires on each edit, so the caption turns red as soon as the last character
    ''' is deleted and recovers on the next one typed.
    ''' </summary>
    Private Sub teRdIrisIPAddress_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teRdIrisIPAddress.EditValueChanged
        If teRdIrisIPAddress.Text.Length > 0 Then
            lbRdIrisIPAddress.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbRdIrisIPAddress.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same empty/non-empty rule, applied to the security ID caption.
    ''' </summary>
    Private Sub teRdIrisSecurityID_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teRdIrisSecurityID.EditValueChanged
        If teRdIrisSecurityID.Text.Length > 0 Then
            lbRdIrisSecurityID.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbRdIrisSecurityID.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the user ID caption.
    ''' </summary>
    Private Sub teRdIrisUserID_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teRdIrisUserID.EditValueChanged
        If teRdIrisUserID.Text.Length > 0 Then
            lbRdIrisUserID.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbRdIrisUserID.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the password caption, based only on the text length.
    ''' </summary>
    Private Sub teRdIrisPassword_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teRdIrisPassword.EditValueChanged
        If teRdIrisPassword.Text.Length > 0 Then
            lbRdIrisPassword.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbRdIrisPassword.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Marks the input name caption red while the name is empty.
    ''' </summary>
    Private Sub teInputName_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teInputName.EditValueChanged
        If teInputName.Text.Length > 0 Then
            lbInputName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInputName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Wired to CheckedChanged despite its name. It colours the check box's own text rather than a
    ''' layout caption: an unchecked box shows red and a checked one shows the default colour.
    ''' </summary>
    Private Sub ceInInputEnable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceInInputEnable.CheckedChanged
        If ceInInputEnable.Checked = True Then
            ceInInputEnable.ForeColor = Color.Empty
        Else
            ceInInputEnable.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Area selection drives the lbInLocationArea caption.
    ''' </summary>
    Private Sub cbeInArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInArea.SelectedIndexChanged
        If cbeInArea.Text.Length > 0 Then
            lbInLocationArea.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInLocationArea.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Floor selection drives the lbInLocationFloor caption.
    ''' </summary>
    Private Sub cbeInFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInFloor.SelectedIndexChanged
        If cbeInFloor.Text.Length > 0 Then
            lbInLocationFloor.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInLocationFloor.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Turns lbInType red when the input type has no text.
    ''' </summary>
    Private Sub cbeInType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInType.SelectedIndexChanged
        If cbeInType.Text.Length > 0 Then
            lbInType.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInType.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Turns lbInPointType red when the point type has no text.
    ''' </summary>
    Private Sub cbeInPointType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInPointType.SelectedIndexChanged
        If cbeInPointType.Text.Length > 0 Then
            lbInPointType.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInPointType.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Turns lbInTimeschedule red when no time schedule text is present.
    ''' </summary>
    Private Sub cbeInTimeschedule_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInTimeschedule.SelectedIndexChanged
        If cbeInTimeschedule.Text.Length > 0 Then
            lbInTimeschedule.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbInTimeschedule.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The output name's caption is lbOuName, not a label named after the editor.
    ''' </summary>
    Private Sub teOutputName_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teOutputName.EditValueChanged
        If teOutputName.Text.Length > 0 Then
            lbOuName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same as the input enable handler: wired to CheckedChanged, and red text means the output is
    ''' unchecked.
    ''' </summary>
    Private Sub ceOuOutputEnable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceOuOutputEnable.CheckedChanged
        If ceOuOutputEnable.Checked = True Then
            ceOuOutputEnable.ForeColor = Color.Empty
        Else
            ceOuOutputEnable.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Output area selection drives lbOuLocationArea.
    ''' </summary>
    Private Sub cbeOuArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeOuArea.SelectedIndexChanged
        If cbeOuArea.Text.Length > 0 Then
            lbOuLocationArea.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuLocationArea.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Output floor selection drives lbOuLocationFloor.
    ''' </summary>
    Private Sub cbeOuFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeOuFloor.SelectedIndexChanged
        If cbeOuFloor.Text.Length > 0 Then
            lbOuLocationFloor.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuLocationFloor.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Turns lbOuType red when the output type has no text.
    ''' </summary>
    Private Sub cbeOuType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeOuType.SelectedIndexChanged
        If cbeOuType.Text.Length > 0 Then
            lbOuType.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuType.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Turns lbOuTimeschedule red when no output schedule text is present.
    ''' </summary>
    Private Sub cbeOuTimeschedule_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeOuTimeschedule.SelectedIndexChanged
        If cbeOuTimeschedule.Text.Length > 0 Then
            lbOuTimeschedule.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuTimeschedule.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The schedule option has its own caption and is checked on its own, apart from the schedule
    ''' itself.
    ''' </summary>
    Private Sub cbeOuTimescheduleOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeOuTimescheduleOption.SelectedIndexChanged
        If cbeOuTimescheduleOption.Text.Length > 0 Then
            lbOuTimescheduleOption.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbOuTimescheduleOption.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

End Class

' Stands in for DevExpress.XtraEditors.Controls.TextEditStyles.
Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' ComboBoxEdit refuses typing for every style but Standard.
    ''' </summary>
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
End Namespace

' Stands in for DevExpress.XtraEditors.Mask.MaskProperties and MaskType: the mask of an editor, held only.
Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        Numeric
        RegEx
        Simple
        Regular
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property SaveLiteral As Boolean = True
    End Class
End Namespace

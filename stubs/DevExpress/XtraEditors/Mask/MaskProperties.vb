' Stands in for DevExpress.XtraEditors.Mask.MaskProperties and MaskType: the mask of an editor; a simple mask shown as
' the display format puts a value's characters in its places (empty places show "_").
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

        ' The characters of a simple mask that take a character of the value; the others are shown as they stand.
        Private Const Places As String = "09#LlAaCc&?"

        Private ReadOnly Property Shown As Boolean
            Get
                Return MaskType = MaskType.Simple AndAlso UseMaskAsDisplayFormat AndAlso Not String.IsNullOrEmpty(EditMask)
            End Get
        End Property

        ' The text a value shows through the mask, e.g. "0930" through "90:00" as "09:30", an empty value as "__:__".
        Friend Function Display(ByVal value As Object) As String
            Dim text As String = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            If Not Shown OrElse SaveLiteral Then Return text
            Dim result As New Text.StringBuilder
            Dim place As Integer = 0
            For Each c As Char In EditMask
                If Places.IndexOf(c) < 0 Then
                    result.Append(c)
                Else
                    result.Append(If(place < text.Length, text(place), "_"c))
                    place += 1
                End If
            Next
            Return result.ToString()
        End Function

        ' The value an edited text stands for: without the mask's literals and empty places, as the mask saves it.
        Friend Function Value(ByVal text As String) As String
            If Not Shown OrElse SaveLiteral Then Return text
            Return New String(text.Where(Function(c) c <> "_"c AndAlso (EditMask.IndexOf(c) < 0 OrElse Places.IndexOf(c) >= 0)).ToArray())
        End Function
    End Class
End Namespace

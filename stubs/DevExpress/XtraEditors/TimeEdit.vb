' Stands in for DevExpress.XtraEditors.TimeEdit: a text box holding a time, shown and typed in its mask (HH:mm:ss unless Properties.Mask.EditMask gives another).
Namespace DevExpress.XtraEditors
    Public Class TimeEdit
        Inherits TextEdit

        Private _value As Object
        Private showing As Boolean

        Public Sub New()
            Properties = New Repository.RepositoryItemTimeEdit(Me)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemTimeEdit

        Private ReadOnly Property TimeFormat As String
            Get
                Return If(String.IsNullOrEmpty(Properties.Mask.EditMask), "HH:mm:ss", Properties.Mask.EditMask)
            End Get
        End Property

        ' The time (a date and time), or Nothing when the editor is empty.
        Public Shadows Property EditValue As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, CObj(CDate(value)))
                ShowValue()
            End Set
        End Property

        ' The time; DateTime.MinValue when the editor is empty.
        Public Property Time As Date
            Get
                Return If(_value Is Nothing, Date.MinValue, CDate(_value))
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
        End Property

        ' Shows the value in the mask (again once the designer has given the mask).
        Friend Sub ShowValue()
            showing = True
            Text = If(_value Is Nothing, "", CDate(_value).ToString(TimeFormat))
            showing = False
        End Sub

        ' Typed text becomes the time of the value when it reads in the mask, or as a time; an empty text empties the editor.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Dim typed As Date
            If Not showing Then
                If Text.Trim() = "" Then
                    _value = Nothing
                ElseIf Date.TryParseExact(Text, TimeFormat, Nothing, Globalization.DateTimeStyles.None, typed) OrElse Date.TryParse(Text, typed) Then
                    _value = If(_value Is Nothing, typed, CDate(_value).Date + typed.TimeOfDay)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class
End Namespace

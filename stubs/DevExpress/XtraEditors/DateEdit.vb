' Stands in for DevExpress.XtraEditors.DateEdit: a text box holding a date (or none), shown and typed as the short date.
Namespace DevExpress.XtraEditors
    Public Class DateEdit
        Inherits TextEdit

        Private _value As Object
        Private showing As Boolean

        Public Sub New()
            Properties = New Repository.RepositoryItemDateEdit(Me)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemDateEdit

        ' The date, or Nothing when the editor is empty.
        Public Shadows Property EditValue As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, CObj(CDate(value)))
                showing = True
                Text = If(_value Is Nothing, "", CDate(_value).ToShortDateString())
                showing = False
            End Set
        End Property

        ' The date; DateTime.MinValue when the editor is empty.
        Public Property DateTime As Date
            Get
                Return If(_value Is Nothing, Date.MinValue, CDate(_value))
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
        End Property

        ' Typed text becomes the value when it reads as a date; an empty text empties the editor.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Dim typed As Date
            If Not showing Then
                If Text.Trim() = "" Then
                    _value = Nothing
                ElseIf Date.TryParse(Text, typed) Then
                    _value = typed
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class
End Namespace

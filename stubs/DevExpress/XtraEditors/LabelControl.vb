' Stands in for DevExpress.XtraEditors.LabelControl: a Windows Forms label showing its Appearance's font and colours.
Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits System.Windows.Forms.Label

        ' As the editor's label, it shows what lies behind it and takes the size of its text.
        Public Sub New()
            BackColor = Color.Transparent
            AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object

        ' None keeps the size the designer gives; Default and Horizontal fit the text.
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return If(AutoSize, LabelAutoSizeMode.Horizontal, LabelAutoSizeMode.None)
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property
    End Class
End Namespace

' Stands in for DevExpress.XtraEditors.SimpleButton: a Windows Forms button raising Click.
Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits System.Windows.Forms.Button

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object

        Private _imageLocation As ImageLocation

        ' TopCenter puts the image above the text.
        Public Property ImageLocation As ImageLocation
            Get
                Return _imageLocation
            End Get
            Set(ByVal value As ImageLocation)
                _imageLocation = value
                If value = ImageLocation.TopCenter Then TextImageRelation = TextImageRelation.ImageAboveText
            End Set
        End Property
    End Class
End Namespace

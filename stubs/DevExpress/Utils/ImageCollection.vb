' Stands in for DevExpress.Utils.ImageCollection and ImageCollectionStreamer: the images of a component, kept as the designer's stream (held only).
Namespace DevExpress.Utils
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollection
        Implements System.ComponentModel.ISupportInitialize

        Public Property ImageStream As ImageCollectionStreamer

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

' Stands in for DevExpress.XtraEditors.Controls.EditorButtonCollection.
Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' A plain generic list of buttons.
    ''' </summary>
    Public Class EditorButtonCollection
        Inherits System.Collections.Generic.List(Of EditorButton)
    End Class
End Namespace

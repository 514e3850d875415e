' Stands in for DevExpress.XtraEditors.SplitContainerControl: a Windows Forms split container (Panel1, Panel2).
Namespace DevExpress.XtraEditors
    Public Class SplitContainerControl
        Inherits System.Windows.Forms.SplitContainer

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(ByVal value As Integer)
                SplitterDistance = value
            End Set
        End Property
    End Class
End Namespace

' Stands in for DevExpress.LookAndFeel.LookAndFeelHelper: look-and-feel changes need no work on plain Windows Forms.
Namespace DevExpress.LookAndFeel
    Public NotInheritable Class LookAndFeelHelper
        Public Shared Sub ForceDefaultLookAndFeelChanged()
        End Sub
    End Class
End Namespace

' Enables DevExpress form skins and refreshes the default look-and-feel at application startup,
' before the main form is created.
Namespace My

    Partial Friend Class MyApplication

        Public Sub Me_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        End Sub

    End Class

End Namespace

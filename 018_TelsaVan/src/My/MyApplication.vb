' Program start: TelsaVan.exe "<id> <password>", started by hand (nothing in the suite starts it); the form logs in
' from those arguments in its Load, or shows the Login dialog without them.
Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TelsaVan.TelsaVanForm
        End Sub

    End Class

End Namespace

' Program start: the biometric comm functions run GalviVo.exe "<model>" "<device ID>" "<IP>" "<port>", one for each
' fingerprint or iris reader; the form reads them in its Load. It is the default instance, whose texts
' FingerprintManagementBioStation reads.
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
            Me.MainForm = Global.GalviVo.CyteTecModuleFormBioMetrics
        End Sub

    End Class

End Namespace

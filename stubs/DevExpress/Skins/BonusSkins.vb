' Stands in for DevExpress.UserSkins.BonusSkins: there are no skins to register.
Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

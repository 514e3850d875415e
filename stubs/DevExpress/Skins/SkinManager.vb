' Stands in for DevExpress.Skins.SkinManager: forms keep the plain Windows Forms look.
Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

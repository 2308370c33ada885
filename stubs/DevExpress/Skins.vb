' Stand-in for DevExpress.Skins: form skins are not drawn here, so enabling them does nothing.
Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

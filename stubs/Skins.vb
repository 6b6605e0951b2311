' A stand-in for the DevExpress WinForms suite, which no registry here serves.
' Skinned title bars and the bonus skins are a renderer's work and are not rebuilt: these calls only run.

Namespace Global.DevExpress.Skins

    Public NotInheritable Class SkinManager
        ''' <summary>Title bars and borders stay the window system's.</summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        ''' <summary>Any skin name is taken as it is, so there is nothing to register.</summary>
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace

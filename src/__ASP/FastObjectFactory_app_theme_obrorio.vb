' Creates Obrorio theme instances through one shared method; the private constructor blocks
' instantiating the factory.
Option Strict Off
Option Explicit On

Namespace __ASP
Friend Class FastObjectFactory_app_theme_obrorio
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared Function Create_ASP_Obrorio() As Object
        Return New ASP.Obrorio
    End Function

End Class
End Namespace

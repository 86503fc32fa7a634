Imports System.Reflection
Imports Xunit

''' <summary>
''' Checks the Obrorio theme by calling the assembly's named factory method through reflection, then
''' reading the theme's non-public PageTheme properties by name.
''' </summary>
Public Class ThemeTests
    Private Shared Function Create() As Object
        Return GetType(ASP.Obrorio).Assembly.GetType("__ASP.FastObjectFactory_app_theme_obrorio").
            GetMethod("Create_ASP_Obrorio").Invoke(Nothing, Nothing)
    End Function

    Private Shared Function Read(theme As Object, name As String) As Object
        ' Instance and NonPublic flags are both needed because these properties are not public; a
        ' misspelled name makes GetProperty return Nothing, so GetValue throws.
        Return GetType(System.Web.UI.PageTheme).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(theme)
    End Function

    <Fact>
    Public Sub FactoryCreatesANewThemeOnEachCall()
        Dim first = Create()
        Assert.IsType(Of ASP.Obrorio)(first)
        ' A second Create call must yield a distinct object, showing that the factory does not
        ' cache instances.
        Assert.NotSame(first, Create())
    End Sub

    <Fact>
    Public Sub ThemeLinksItsNineSheetsInOrderAndSkinsNothing()
        Dim theme = Create()
        Dim sheets = DirectCast(Read(theme, "LinkedStyleSheets"), String())
        Assert.Equal(9, sheets.Length)
        Assert.Equal("~/App_Themes/Obrorio/Obrorio.css", sheets(0))
        Assert.Equal("~/App_Themes/Obrorio/menu/menu_style.css", sheets(8))
        ' An empty skin dictionary means the theme links stylesheets only.
        Assert.Empty(DirectCast(Read(theme, "ControlSkins"), IDictionary))
    End Sub
End Class

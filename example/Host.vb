' Stands in for the web host: creates the theme through its fast factory and writes the page head's links.
Imports System.Reflection
Imports System.Web

Module Host
    Sub Main(args As String())
        Dim appPath = If(args.Length > 0, args(0), "/")
        Dim theme = GetType(ASP.Obrorio).Assembly.GetType("__ASP.FastObjectFactory_app_theme_obrorio").
            GetMethod("Create_ASP_Obrorio").Invoke(Nothing, Nothing)
        Dim sheets = DirectCast(GetType(UI.PageTheme).GetProperty("LinkedStyleSheets", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(theme), String())
        For Each sheet In sheets
            Console.WriteLine("<link href=""{0}"" type=""text/css"" rel=""stylesheet"" />", VirtualPathUtility.ToAbsolute(sheet, appPath))
        Next
    End Sub
End Module

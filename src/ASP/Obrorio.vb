' A page theme that hands ASP.NET its stylesheet paths, an empty skin table and its template
' directory through three overridden PageTheme properties, each returning a field or constant
' fixed at construction.
Option Strict Off
Option Explicit On

Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class Obrorio
    Inherits System.Web.UI.PageTheme

    ''' <summary>
    ''' Created with initial size 0 and never filled here, so ControlSkins yields an empty
    ''' dictionary.
    ''' </summary>
    Private __controlSkins As New System.Collections.Specialized.HybridDictionary(0)

    ''' <summary>
    ''' App-relative paths under the theme folder, returned as-is by LinkedStyleSheets.
    ''' </summary>
    Private __linkedStyleSheets As String() = New String() {"~/App_Themes/Obrorio/Obrorio.css", "~/App_Themes/Obrorio/css/ie6.1.1.css", "~/App_Themes/Obrorio/css/jquery.fancybox.css", "~/App_Themes/Obrorio/datepicker/colorbox/colorbox.css", "~/App_Themes/Obrorio/datepicker/jquery-ui-1.8.16.custom.css", "~/App_Themes/Obrorio/datepicker/jquery-ui-timepicker-addon.css", "~/App_Themes/Obrorio/login/css/style.css", "~/App_Themes/Obrorio/menu/ie.css", "~/App_Themes/Obrorio/menu/menu_style.css"}

    Private Shared __initialized As Boolean

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        ' Shared across instances: only the first construction flips it to True.
        If Not __initialized Then
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory() As String
        Get
            Return "/Website/App_Themes/Obrorio/"
        End Get
    End Property

    Protected Overrides ReadOnly Property ControlSkins() As System.Collections.IDictionary
        Get
            Return __controlSkins
        End Get
    End Property

    Protected Overrides ReadOnly Property LinkedStyleSheets() As String()
        Get
            Return __linkedStyleSheets
        End Get
    End Property

End Class
End Namespace

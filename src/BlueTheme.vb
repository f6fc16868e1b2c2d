' Defines an ASP.NET page theme that supplies no control skins and links one stylesheet, exposing
' both, plus a fixed theme directory, through the overridden PageTheme properties.
Namespace ASP
Public Class [BlueTheme]
    Inherits System.Web.UI.PageTheme

    Private Shared __initialized As Boolean = False

    ''' <summary>
    ''' Starts empty with capacity zero, so ControlSkins returns an empty dictionary and no skin is
    ''' applied.
    ''' </summary>
    Private __controlSkins As System.Collections.Specialized.HybridDictionary = New System.Collections.Specialized.HybridDictionary(0)

    ''' <summary>
    ''' The single stylesheet, given as an app-relative path.
    ''' </summary>
    Private __linkedStyleSheets() As String = New String() {"~/App_Themes/BlueTheme/blue.css"}

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        If Not __initialized Then
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory() As String
        Get
            Return "/maxblox/App_Themes/BlueTheme/"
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

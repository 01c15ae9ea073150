' Stand-in for the CefSharp browser (a renderer, not rebuilt here): only the members the program calls.
' Initialize succeeds and the view is an empty control; it loads and renders nothing, so a script
' evaluated in it returns an empty string.
Namespace CefSharp

    Public Class Settings
        Public Property PackLoadingDisabled As Boolean
    End Class

    Public Class BrowserSettings
        Public Property JavaScriptDisabled As Boolean
    End Class

    Public NotInheritable Class CEF
        Public Shared Function Initialize(settings As Settings) As Boolean
            Return True
        End Function
    End Class

End Namespace

Namespace CefSharp.WinForms

    Public Class WebView
        Inherits System.Windows.Forms.Control

        Public Sub New(url As String, settings As BrowserSettings)
        End Sub

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub Load(url As String)
        End Sub

        Public Sub LoadHtml(html As String)
        End Sub

        Public Function EvaluateScript(script As String) As Object
            Return String.Empty
        End Function
    End Class

End Namespace

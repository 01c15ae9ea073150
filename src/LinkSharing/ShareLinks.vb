Namespace LinkSharing
''' <summary>
''' Stand-in for the link-sharing web service through which the screens upload, show, send and
''' delete shared documents (e.g. the business registration certificate) by key. The service is
''' outside the program and not rebuilt: FetchLinkText answers "" (no link text), and the links
''' open only where the ShareLinkUrl setting names a service.
''' </summary>
Module ShareLinks

    Public Function FetchLinkText(ByVal key As String) As String
        Return ""
    End Function

    Private Sub OpenShareLink(ByVal action As String, ByVal key As String)
        Dim baseUrl As String = System.Configuration.ConfigurationManager.AppSettings("ShareLinkUrl")
        If baseUrl Is Nothing OrElse baseUrl = "" Then Exit Sub
        Process.Start(baseUrl & "?action=" & Uri.EscapeDataString(action) & "&key=" & Uri.EscapeDataString(key))
    End Sub

    Public Sub OpenShareLinkA(ByVal key As String)
        OpenShareLink("A", key)
    End Sub

    Public Sub OpenShareLinkB(ByVal key As String)
        OpenShareLink("B", key)
    End Sub

    Public Sub OpenShareLinkC(ByVal key As String)
        OpenShareLink("C", key)
    End Sub

    Public Sub OpenShareLinkD(ByVal key As String)
        OpenShareLink("D", key)
    End Sub

    Public Sub OpenShareLinkBuilt(ByVal key As String)
        OpenShareLink("Built", key)
    End Sub

    Public Sub OpenShareLinkFormatted(ByVal key As String)
        OpenShareLink("Formatted", key)
    End Sub

End Module
End Namespace

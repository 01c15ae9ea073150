Namespace Browser.Automation
''' <summary>
''' Opens the settings pages of the web service in a screen's browser. The web service is outside
''' the program and not rebuilt: the pages open only where the WebPageUrl setting names a
''' service; else the browser shows a blank page.
''' </summary>
Module BrowserNavigator

    ''' <summary>The page to open.</summary>
    Public Enum Language
        StoreSetup
        StoreView
        DriverSetup
    End Enum

    ''' <summary>The part of the service that holds the page.</summary>
    Public Enum Platform
        Settings
    End Enum

    ''' <summary>
    ''' Navigates the browser to the page, passing the values as the page's query parameters.
    ''' </summary>
    Public Sub NavigateBrowser(ByVal browser As WebBrowser, ByVal page As Language, ByVal part As Platform, ParamArray values As String())
        Dim baseUrl As String = System.Configuration.ConfigurationManager.AppSettings("WebPageUrl")
        If baseUrl Is Nothing OrElse baseUrl = "" Then
            browser.Navigate("about:blank")
            Exit Sub
        End If
        Dim url As String = baseUrl & "?platform=" & part.ToString() & "&page=" & page.ToString()
        For i As Integer = 0 To values.Length - 1
            url &= "&p" & (i + 1).ToString() & "=" & Uri.EscapeDataString(If(values(i), ""))
        Next
        browser.Navigate(url)
    End Sub

End Module
End Namespace

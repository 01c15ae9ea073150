Imports System.Runtime.InteropServices

Namespace RouteDistance
    ''' <summary>
    ''' Measures the distance between two latitude/longitude pairs in one of three ways: a
    ''' great-circle formula, a number scraped from an HTTP response, or a number read from a
    ''' rendered page in either the Windows Forms WebBrowser or a CefSharp view. GetDistance is the
    ''' entry point; before dispatching it runs ConfigureBrowserEmulation, which records the
    ''' installed browser's major version in BrowserMajorVersion, and that version decides which
    ''' browser path a road measurement takes. The browser paths share module-level state: one
    ''' reused WebBrowser or WebView, a load flag set by the DocumentCompleted handler, and the
    ''' panel given to SetHostPanel, which must be supplied before the first CefSharp measurement if
    ''' the view is to be shown. The remote paths turn a failed fetch or an unparsable page into 0.
    ''' </summary>
    Module DistanceCalculator

        ''' <summary>
        ''' Starts with a value from the string table and is overwritten by
        ''' ConfigureBrowserEmulation with the text before the first dot of the registry version.
        ''' CInt parses it in EnsureRuntimeInstalled and GetDistance, so it must stay numeric text.
        ''' </summary>
        Public BrowserMajorVersion As String = StringTable.StringTable.GetResourceString(17478)

        ''' <summary>
        ''' Reused across FetchDistanceByBrowser calls. SetBrowser can supply it; otherwise it is
        ''' created on first use and kept for the life of the process.
        ''' </summary>
        Private sharedBrowser As WebBrowser = Nothing
        ''' <summary>
        ''' Cleared by NavigateAndWait and set only by OnDocumentCompleted once the top-level
        ''' document is complete; the polling loop exits on it.
        ''' </summary>
        Private documentLoaded As Boolean = False
        Private loadingBrowser As WebBrowser
        Private navigateThread As Threading.Thread
        Private threadBrowser As WebBrowser = Nothing
        Private threadUrl As String = ""
        Private runtimeChecked As Boolean = False
        ''' <summary>
        ''' Set before CEF initialization is attempted, so a failed initialization is not retried.
        ''' chromeView then stays Nothing and later CefSharp measurements return 0.
        ''' </summary>
        Private chromeInitialized As Boolean = False
        Private hostPanel As Panel = Nothing
        Private browserVersionSet As Boolean = False

        ''' <summary>
        ''' On any network or decoding error the empty string is returned, which makes
        ''' ExtractBetween fail and sends the caller to its fallback value. The default proxy is
        ''' given the logged-on user's credentials.
        ''' </summary>
        Private Function DownloadText(url As String) As String
            Dim client As System.Net.WebClient = New System.Net.WebClient
            client.Headers.Add(StringTable.StringTable.GetResourceString(17484), StringTable.StringTable.GetResourceString(17508))
            Dim proxy As System.Net.IWebProxy = Net.WebRequest.DefaultWebProxy
            proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
            client.Proxy = proxy
            client.Encoding = System.Text.Encoding.UTF8
            Try
                Return client.DownloadString(url)
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Returns True when a substring was extracted. For "a&lt;x&gt;12&lt;/x&gt;b" with markers
        ''' "&lt;x&gt;" and "&lt;/x&gt;", IndexOf gives 1, so startIndex is 4, the end marker is
        ''' found at 6, and result is "12".
        ''' </summary>
        Private Function ExtractBetween(source As String, startMarker As String, endMarker As String, ByRef result As String) As Boolean
            If source Is Nothing Then
                result = ""
                Return False
            End If
            Dim startIndex As Integer
            Dim endIndex As Integer
            Dim length As Integer
            result = ""
            Try
                ' When the start marker is missing, IndexOf gives -1, so startIndex becomes marker
                ' length minus one. The next test then fails, and the check below rejects it.
                startIndex = source.IndexOf(startMarker) + startMarker.Length
                If startMarker.Length <= startIndex Then
                    endIndex = source.IndexOf(endMarker, startIndex)
                Else
                    endIndex = 0
                End If
                ' The end marker is searched only from startIndex onward, so its first occurrence
                ' after the start marker is used. An exception inside the Try still reaches Return
                ' True, with result left empty.
                If startIndex < startMarker.Length Or endIndex < 0 Or endIndex < startIndex Then
                    result = ""
                    Return False
                Else
                    length = endIndex - startIndex
                    result = source.Substring(startIndex, length)
                End If
            Catch
            End Try
            Return True
        End Function

        Private Function DegreesToRadians(degrees As Double) As Double
            Return degrees * Math.PI / 180.0
        End Function

        ''' <summary>
        ''' Builds the request URL with longitude before latitude for each point. Invariant culture
        ''' keeps the decimal separator a dot whatever the user's locale.
        ''' </summary>
        Function FetchDistanceByHttp(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double
            Dim lat1Text As String = lat1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng1Text As String = lng1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lat2Text As String = lat2.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng2Text As String = lng2.ToString(Globalization.CultureInfo.InvariantCulture)

            Dim url As String =
                StringTable.StringTable.GetResourceString(17652) & lng1Text &
                StringTable.StringTable.GetResourceString(17862) & lat1Text &
                StringTable.StringTable.GetResourceString(17872) & lng2Text &
                StringTable.StringTable.GetResourceString(17914) & lat2Text &
                StringTable.StringTable.GetResourceString(17924)

            Dim response As String = DownloadText(url)
            Dim result As String = ""
            ExtractBetween(response, StringTable.StringTable.GetResourceString(17958), StringTable.StringTable.GetResourceString(17992), result)
            ' An empty extraction, from a failed download or missing markers, is replaced by a
            ' fixed table value before parsing. Only a Parse failure reaches the 0 below.
            If result.Equals("") Then
                result = StringTable.StringTable.GetResourceString(18000)
            End If
            Try
                Return Double.Parse(result, Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
            End Try
            Return 0

        End Function

        ''' <summary>
        ''' Blocks the caller while pumping messages, because DocumentCompleted is raised through
        ''' the UI message loop. Without Application.DoEvents the flag would never be set on the UI
        ''' thread.
        ''' </summary>
        Private Sub NavigateAndWait(browser As WebBrowser, url As String)
            loadingBrowser = browser
            documentLoaded = False

            AddHandler loadingBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
            loadingBrowser.ScriptErrorsSuppressed = True
            loadingBrowser.Navigate(url)

            Dim waitCount As Integer = 0
            documentLoaded = False

            ' Gives up after 501 rounds of a 10 ms sleep, about five seconds plus message
            ' handling. On timeout it returns as if loaded, and callers then touch Document
            ' directly.
            Do While Not documentLoaded
                waitCount = waitCount + 1
                Threading.Thread.Sleep(10)
                Application.DoEvents()
                If waitCount > 500 Then Exit Do
            Loop
            ' Removing the handler a second time is harmless if OnDocumentCompleted already
            ' removed it. Removing it here keeps a slow page from adding handlers across calls.
            RemoveHandler loadingBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        End Sub

        Private Sub OnDocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
            ' DocumentCompleted is also raised for each frame, so only the completed top-level
            ' state counts as loaded.
            If loadingBrowser.ReadyState = WebBrowserReadyState.Complete Then
                documentLoaded = True
                RemoveHandler loadingBrowser.DocumentCompleted, AddressOf OnDocumentCompleted

            End If
        End Sub

        ''' <summary>
        ''' A missing Document or Body throws, and that becomes -1, the same failure value
        ''' ParseDistance uses.
        ''' </summary>
        Private Function ReadDistanceFromBrowser(ByRef browser As WebBrowser) As Long
            Dim distance As Long = -1
            Dim pageHtml As String
            Try
                pageHtml = browser.Document.Body.InnerHtml
            Catch ex As Exception
                Return -1
            End Try
            distance = ParseDistance(pageHtml)
            Return distance
        End Function

        ''' <summary>
        ''' Walks the page text through four table markers, each narrowing the window. It returns a
        ''' whole number, or -1 when any marker is missing or the number cannot be parsed. message
        ''' serves only as the working text.
        ''' </summary>
        Private Function ParseDistance(html As String) As Long
            Dim message As String = ""
            Dim text As String = ""
            Dim index As Integer = 0

            index = html.IndexOf(StringTable.StringTable.GetResourceString(18006))
            ' Any hit before position 50, as well as no hit at all (-1), is treated as not found.
            If index < 50 Then
                message = StringTable.StringTable.GetResourceString(18018)
                Return -1
            End If
            text = html.Substring(index)

            index = text.IndexOf(StringTable.StringTable.GetResourceString(18026))
            If index < 0 Then
                message = StringTable.StringTable.GetResourceString(18052)
                Return -1
            End If
            text = text.Substring(index)

            ' The remaining markers are searched only within the first 350 characters after the
            ' second marker, so the number must lie close to it.
            text = text.Substring(0, Math.Min(350, text.Length))
            index = text.IndexOf(StringTable.StringTable.GetResourceString(18060))
            If index < 0 Then
                message = StringTable.StringTable.GetResourceString(18080)
                Return -1
            End If

            ' Keeps text up to and including the first character of the third marker. LastIndexOf
            ' then finds the nearest preceding fourth marker.
            text = text.Substring(0, index + 1)
            index = text.LastIndexOf(StringTable.StringTable.GetResourceString(18088))
            If index < 0 Then
                message = StringTable.StringTable.GetResourceString(18094)
                Return -1
            End If

            ' Skips exactly one character past the start of that match, so the marker is assumed
            ' to be a single character wide.
            text = text.Substring(index + 1)

            message = text
            ' When the unit marker is present, the number is scaled by 1000 after its unit text is
            ' stripped. "12.5" becomes 12500. Convert.ToInt64 rounds any fraction left to the
            ' nearest whole number, ties to even.
            If message.IndexOf(StringTable.StringTable.GetResourceString(18102)) >= 0 Then
                Try
                    message = message.Replace(StringTable.StringTable.GetResourceString(18110), "").Replace(StringTable.StringTable.GetResourceString(18118), "")
                    Return Convert.ToInt64(Decimal.Parse(message, Globalization.CultureInfo.InvariantCulture) * 1000)
                Catch ex As Exception
                End Try
            Else
                Try
                    message = message.Replace(StringTable.StringTable.GetResourceString(18124), "").Replace(StringTable.StringTable.GetResourceString(18130), "")
                    ' Invariant Decimal.Parse accepts comma thousands separators, so "1,234"
                    ' parses to 1234.
                    Return Convert.ToInt64(Decimal.Parse(message, Globalization.CultureInfo.InvariantCulture))
                Catch ex As Exception
                End Try
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Starts the navigation on a new single-threaded-apartment thread, which the WebBrowser
        ''' ActiveX control requires. The browser and URL pass through module fields that
        ''' ThreadNavigate reads.
        ''' </summary>
        Private Sub NavigateOnThread(ByRef browser As WebBrowser, url As String)
            If browser Is Nothing Then Return
            threadBrowser = browser
            threadUrl = url
            navigateThread = New Threading.Thread(New Threading.ThreadStart(AddressOf ThreadNavigate))
            navigateThread.SetApartmentState(Threading.ApartmentState.STA)

            navigateThread.Start()
            Return
        End Sub

        Private Sub ThreadNavigate()
            Dim navigated As Boolean = False
            threadBrowser.Navigate(threadUrl)

        End Sub

        ''' <summary>
        ''' Uses the shared WebBrowser on the UI thread. It first loads a fixed page and blanks its
        ''' body, so the marker check below cannot match text left from the previous measurement.
        ''' </summary>
        Function FetchDistanceByBrowser(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double

            Dim lat1Text As String = lat1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng1Text As String = lng1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lat2Text As String = lat2.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng2Text As String = lng2.ToString(Globalization.CultureInfo.InvariantCulture)

            Dim distance As Double = 0
            Dim pageHtml As String = ""

            If sharedBrowser Is Nothing Then
                sharedBrowser = New WebBrowser()
            End If
            NavigateAndWait(sharedBrowser, StringTable.StringTable.GetResourceString(18136))
            sharedBrowser.Document.Body.InnerText = ""
            Application.DoEvents()
            Dim url As String =
                StringTable.StringTable.GetResourceString(18162) & lng1Text &
                StringTable.StringTable.GetResourceString(18376) & lat1Text &
                StringTable.StringTable.GetResourceString(18400) & lng2Text &
                StringTable.StringTable.GetResourceString(18496) & lat2Text &
                StringTable.StringTable.GetResourceString(18520)
            ' Navigate returns at once. The loop polls up to 71 times, about seven seconds,
            ' pumping messages each time so the page can load and run its scripts.
            sharedBrowser.Navigate(url)
            Dim count As Integer
            For count = 0 To 70
                Application.DoEvents()
                Try
                    pageHtml = sharedBrowser.Document.Body.InnerHtml
                    If pageHtml.IndexOf(StringTable.StringTable.GetResourceString(18576)) >= 0 Then
                        Exit For
                    End If
                Catch ex As Exception
                End Try
                Threading.Thread.Sleep(100)
            Next

            Application.DoEvents()

            distance = 0
            distance = ReadDistanceFromBrowser(sharedBrowser)
            ' ReadDistanceFromBrowser returns a Long; negative failure values become 0, and a
            ' valid distance widens to Double.
            If 0 <= distance Then
                Return distance
            Else
                Return 0
            End If
        End Function

        ''' <summary>
        ''' On the first call it initializes CEF and creates the view pointing straight at the URL.
        ''' Later calls reuse the view, load placeholder HTML, wait for it, and then load the URL.
        ''' The two waits keep the result check from reading the previous page.
        ''' </summary>
        Function FetchDistanceByChromium(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double

            Dim lat1Text As String = lat1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng1Text As String = lng1.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lat2Text As String = lat2.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim lng2Text As String = lng2.ToString(Globalization.CultureInfo.InvariantCulture)

            Dim url As String =
                StringTable.StringTable.GetResourceString(19248) & lng1Text &
                StringTable.StringTable.GetResourceString(19462) & lat1Text &
                StringTable.StringTable.GetResourceString(19486) & lng2Text &
                StringTable.StringTable.GetResourceString(19582) & lat2Text &
                StringTable.StringTable.GetResourceString(19606)

            If chromeInitialized = False Then
                chromeInitialized = True

                Try
                    Dim cefSettings As New CefSharp.Settings
                    cefSettings.PackLoadingDisabled = True
                    If CefSharp.CEF.Initialize(cefSettings) Then
                        Dim browserSettings As New CefSharp.BrowserSettings
                        browserSettings.JavaScriptDisabled = False
                        chromeView = New CefSharp.WinForms.WebView(url, browserSettings)
                        Application.DoEvents()
                        ' The view is docked into the panel given to SetHostPanel. Without one, a
                        ' message is shown and the view is left unparented while measuring
                        ' continues.
                        If Not (hostPanel Is Nothing) Then
                            hostPanel.Controls.Add(chromeView)
                            chromeView.Left = 0
                            chromeView.Top = 0
                            chromeView.Width = hostPanel.Width
                            chromeView.Height = hostPanel.Height
                            chromeView.Dock = DockStyle.Fill

                        Else

                            MessageBox.Show(StringTable.StringTable.GetResourceString(19662))

                        End If

                    End If
                Catch ex As Exception

                End Try
            Else
                ' Reached when CEF failed to initialize on the first call; every later call
                ' returns 0 here.
                If chromeView Is Nothing Then Return 0
                chromeView.LoadHtml(StringTable.StringTable.GetResourceString(19692))
                Application.DoEvents()
                Threading.Thread.Sleep(100)
                Application.DoEvents()
                If Not (WaitForChromeLoaded()) Then Return 0
                chromeView.Load(url)
            End If

            If Not (WaitForChromeLoaded()) Then Return 0
            Dim pageText As String = ""
            Dim count As Integer
            For count = 0 To 70
                Application.DoEvents()
                Try
                    ' The page's text comes from a table-held script. The loop stops once it
                    ' contains a table marker, or after 71 tries of about 100 ms each.
                    pageText = chromeView.EvaluateScript(StringTable.StringTable.GetResourceString(19748)).ToString
                    If pageText.IndexOf(StringTable.StringTable.GetResourceString(19852)) >= 0 Then
                        Exit For
                    End If
                Catch ex1 As Exception
                End Try
                Threading.Thread.Sleep(100)
            Next
            Application.DoEvents()
            Dim distance As Double = 0
            distance = ParseDistance(pageText)
            If 0 <= distance Then Return distance Else Return 0

        End Function


        Private chromeView As CefSharp.WinForms.WebView

        ''' <summary>
        ''' Polls IsLoading up to 101 times with 100 ms sleeps, about ten seconds, and does not call
        ''' DoEvents in between. Returns False when the view is missing or still loading at the end.
        ''' </summary>
        Private Function WaitForChromeLoaded() As Boolean
            If chromeView Is Nothing Then Return False
            Dim count As Integer
            For count = 0 To 100
                If chromeView.IsLoading = False Then Return True
                Threading.Thread.Sleep(100)
            Next
            Return False
        End Function


        ''' <summary>
        ''' Starts a process with fixed arguments and removes the URL's cache entry, so the download
        ''' below is fetched again rather than served from cache. Failures of either step are
        ''' ignored.
        ''' </summary>
        Private Function DownloadFileByUrlMon(url As String, fileName As String) As Boolean
            Try
                Process.Start(StringTable.StringTable.GetResourceString(18588), StringTable.StringTable.GetResourceString(18616))
                DeleteUrlCacheEntry(url)
            Catch ex As Exception
            End Try

            Try
                Dim result As UInteger = URLDownloadToFile(0, url, fileName, 1, 0)
                ' URLDownloadToFile returns zero (S_OK) on success; any other code counts as
                ' failure.
                If (result = 0) Then Return True
                Return False
            Catch ex As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Returns 0 when the request fails, the header is absent, or its value does not fit an
        ''' Integer. A length above 2,147,483,647 fails TryParse and yields 0.
        ''' </summary>
        Private Function GetContentLength(url As String) As Long
            Try
                Dim request As Net.WebRequest = Net.WebRequest.Create(url)
                request.Method = StringTable.StringTable.GetResourceString(18692)
                Dim response As Net.WebResponse = request.GetResponse
                Dim length As Integer
                Try
                    If Integer.TryParse(response.Headers.Get(StringTable.StringTable.GetResourceString(18704)), length) Then
                        Return length
                    End If
                Finally
                    ' The Finally disposes the response even after the early Return inside the
                    ' Try.
                    If Not (response Is Nothing) Then DirectCast(response, IDisposable).Dispose()
                End Try

            Catch ex As Exception
            End Try
            Return 0
        End Function

        <DllImport("urlmon", EntryPoint:="URLDownloadToFileA")>
        Private Function URLDownloadToFile(ByVal p0 As UInteger, ByVal p1 As String, ByVal p2 As String, ByVal p3 As UInteger, ByVal p4 As UInteger) As UInteger
        End Function

        Private Declare Function DeleteUrlCacheEntry Lib "Wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal p0 As String) As Long

        ''' <summary>
        ''' Streams the response into the file with a direct connection, since the proxy is set to
        ''' Nothing. Any exception, including a partial transfer, falls back to
        ''' DownloadFileByUrlMon, which rewrites the same file.
        ''' </summary>
        Private Function DownloadFile(url As String, fileName As String) As Boolean
            Dim progress As Long = 0
            Dim totalRead As Long = 0
            Dim contentLength As Long = 0
            contentLength = GetContentLength(url)
            Try
                Dim request As Net.HttpWebRequest = Net.WebRequest.Create(url)
                request.UserAgent = StringTable.StringTable.GetResourceString(18736)
                request.Proxy = Nothing
                Using response As Net.HttpWebResponse = request.GetResponse()
                Using responseStream As IO.Stream = response.GetResponseStream
                ' The array has 100001 bytes, because VB array bounds are inclusive. Each Read
                ' asks for up to that many.
                Dim buffer(100000) As Byte
                Dim bufferSize As Integer = buffer.Length
                Dim offset As Integer = 0
                Using output As IO.FileStream = New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim bytesRead As Integer
                Do While (bufferSize > 0)
                    progress = progress + Fix(Rnd() * 7)
                    If (progress > 100) Then
                        progress = 0
                    End If
                    bytesRead = responseStream.Read(buffer, offset, bufferSize)
                    If (bytesRead = 0) Then Exit Do
                    offset = offset + bytesRead
                    ' offset is zero before each read, so after the addition it equals bytesRead,
                    ' and exactly the bytes just read are written.
                    output.Write(buffer, 0, offset)
                    offset = 0
                    totalRead = totalRead + bytesRead
                Loop
                responseStream.Close() : output.Close()
                End Using
                End Using
                End Using
            Catch ex As Exception
                Return DownloadFileByUrlMon(url, fileName)
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Runs once per process. A browser major version of 9 or above needs nothing installed;
        ''' otherwise it checks four files and, if any is missing, downloads and runs a setup
        ''' program.
        ''' </summary>
        Private Sub EnsureRuntimeInstalled()
            If runtimeChecked Then Return
            runtimeChecked = True
            ' If this call throws on the first attempt, its own flag is already set, so later
            ' calls return at once and BrowserMajorVersion keeps its initial table value.
            ConfigureBrowserEmulation()
            If CInt(BrowserMajorVersion) >= 9 Then Return
            Dim needDownload As Boolean = False
            For Each requiredFile As Object In New Object() {
                StringTable.StringTable.GetResourceString(18782),
                StringTable.StringTable.GetResourceString(18810),
                StringTable.StringTable.GetResourceString(18856),
                StringTable.StringTable.GetResourceString(18878)
            }
                If Not System.IO.File.Exists(CStr(requiredFile)) Then
                    needDownload = True : Exit For
                End If
            Next
            If Not needDownload Then Return
            Dim downloaded As Boolean = DownloadFile(StringTable.StringTable.GetResourceString(18902), StringTable.StringTable.GetResourceString(19026))
            Try
                ' A failed download is reported as a failed setup, so no missing or partial file is run.
                If Not downloaded Then Throw New System.IO.IOException()
                Dim setupProcess As Process = Process.Start(StringTable.StringTable.GetResourceString(19058), "")
                setupProcess.WaitForInputIdle()
                ' Waits up to 120000 ms, two minutes, for setup to finish; a setup still running
                ' after that is left running.
                setupProcess.WaitForExit(120000)
            Catch ex As Exception
                ' The message includes the application's folder, taken from its executable path.
                MessageBox.Show(StringTable.StringTable.GetResourceString(19082) & System.IO.Path.GetDirectoryName(Application.ExecutablePath) & StringTable.StringTable.GetResourceString(19172))

            End Try
            Try
                ' Runs whether or not setup succeeded; a missing file or a locked one is ignored.
                Kill(StringTable.StringTable.GetResourceString(19216))
            Catch ex As Exception
            End Try


        End Sub

        ''' <summary>
        ''' EnsureRuntimeInstalled runs before the panel is stored and may throw to the caller. In
        ''' that case the panel is never stored, and the first CefSharp view is left without a
        ''' parent.
        ''' </summary>
        Public Sub SetHostPanel(panel As Panel)

            EnsureRuntimeInstalled()
            Try
                hostPanel = panel
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Great-circle distance with a 6376.5 km radius, returned in metres. Points one degree of
        ''' latitude apart on one meridian give a = sin²(0.0087266) ≈ 7.615e-5, a central angle of
        ''' 0.017453 rad, and about 111,290 m.
        ''' </summary>
        Function HaversineDistance(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double
            Dim lat1Rad As Double = DegreesToRadians(lat1)
            Dim lng1Rad As Double = DegreesToRadians(lng1)
            Dim lat2Rad As Double = DegreesToRadians(lat2)
            Dim lng2Rad As Double = DegreesToRadians(lng2)

            Dim a As Double
            Dim deltaLng As Double = lng2Rad - lng1Rad
            Dim deltaLat As Double = lat2Rad - lat1Rad

            a = Math.Pow(Math.Sin((deltaLat) / 2), 2) + Math.Cos(lat1Rad) * Math.Cos(lat2Rad) * Math.Pow(Math.Sin((deltaLng) / 2), 2)
            Return (2 * 6376.5 * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a))) * 1000
        End Function

        ''' <summary>
        ''' Runs once per process. The major version is read from one registry value or, if that is
        ''' absent, a second one. A missing registry key, a missing value, or an unsupported version
        ''' raises an exception to the caller.
        ''' </summary>
        Private Sub ConfigureBrowserEmulation()
            If browserVersionSet Then Return
            browserVersionSet = True
            Dim exeName As String = System.IO.Path.GetFileNameWithoutExtension(System.Windows.Forms.Application.ExecutablePath)
            Dim version As String = ""
            Dim emulation As Integer
            Dim versionValue As Object = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(StringTable.StringTable.GetResourceString(19866)).GetValue(StringTable.StringTable.GetResourceString(19942))
            If versionValue Is Nothing Then versionValue = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(StringTable.StringTable.GetResourceString(19978)).GetValue(StringTable.StringTable.GetResourceString(20054))
            If Not (versionValue Is Nothing) Then
                Try
                    ' Keeps the text before the first dot, so "11.0.9600" gives "11". A version
                    ' with no dot makes Substring throw, and a table default is used.
                    version = versionValue.ToString.Substring(0, versionValue.ToString.IndexOf("."c))
                Catch ex As Exception
                    version = StringTable.StringTable.GetResourceString(20072)
                End Try
                Select Case version
                    Case StringTable.StringTable.GetResourceString(20078)
                        emulation = 7000
                    Case StringTable.StringTable.GetResourceString(20084)
                        emulation = 8888
                    Case StringTable.StringTable.GetResourceString(20090)
                        emulation = 9999
                    Case StringTable.StringTable.GetResourceString(20096)
                        emulation = 10001
                    Case Else
                        ' For a version not listed above, the text is prefixed with another table
                        ' string before CInt converts it. A non-numeric result throws an
                        ' InvalidCastException out of this method.
                        If CInt(StringTable.StringTable.GetResourceString(20104) & version) >= 11 Then
                            emulation = 11001
                        Else
                            Throw New Exception(StringTable.StringTable.GetResourceString(20110))
                        End If
                End Select
            Else
                Throw New Exception(StringTable.StringTable.GetResourceString(20162))
            End If

            BrowserMajorVersion = version
            Try
                Dim rootKey As String = StringTable.StringTable.GetResourceString(20194)
                Dim keyPath As String = StringTable.StringTable.GetResourceString(20234)
                Dim currentValue As String = CStr(Microsoft.Win32.Registry.GetValue(rootKey & keyPath, exeName & StringTable.StringTable.GetResourceString(20402), Nothing))

                ' Writes only when the stored code is absent or differs, so an unchanged setting
                ' is not rewritten on each start. Registry errors, such as a denied write, are
                ' ignored.
                If currentValue Is Nothing OrElse CInt(currentValue) <> emulation Then

                    Microsoft.Win32.Registry.SetValue(rootKey & keyPath, exeName & StringTable.StringTable.GetResourceString(20414), emulation)
                    Microsoft.Win32.Registry.SetValue(rootKey & keyPath, exeName & StringTable.StringTable.GetResourceString(20426), emulation)

                End If

            Catch ex As Exception
            End Try

        End Sub

        ''' <summary>
        ''' The alias names share the values of the first three members, so a comparison against
        ''' either name matches.
        ''' </summary>
        Public Enum DistanceMethod As Integer
            MeasureByAirLine = 0
            MeasureBySPG = 1
            MeasureByCh = 2
            ' The names the order and map screens use: the straight line, the route asked over
            ' HTTP, and the road distance read from the map page.
            Straight = MeasureByAirLine
            Route = MeasureBySPG
            Road = MeasureByCh

        End Enum


        ''' <summary>
        ''' Lets the caller supply its own WebBrowser, such as one placed on a form. Calling this
        ''' after a measurement replaces the browser the module created.
        ''' </summary>
        Public Sub SetBrowser(ByRef browser As WebBrowser)
            sharedBrowser = browser
        End Sub


        Public Function GetDistance(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double,
                                    method As DistanceMethod) As Double

            ' Returns at once after the first call. On the first call it may throw, and the
            ' exception reaches the caller.
            ConfigureBrowserEmulation()
            If method = DistanceMethod.MeasureByAirLine Then
                Return HaversineDistance(lat1, lng1, lat2, lng2)
            ElseIf method = DistanceMethod.MeasureBySPG Then
                Return FetchDistanceByHttp(lat1, lng1, lat2, lng2)
            ElseIf method = DistanceMethod.MeasureByCh Then
                Dim distance As Double
                ' Version 9 and above use the WebBrowser page; older versions use the CefSharp
                ' view, which needs SetHostPanel to have been called for it to be shown.
                If CInt(BrowserMajorVersion) >= 9 Then
                    distance = FetchDistanceByBrowser(lat1, lng1, lat2, lng2)
                Else
                    distance = FetchDistanceByChromium(lat1, lng1, lat2, lng2)
                End If
                Application.DoEvents()
                Return distance
            End If
            ' Any method value outside the three members gives 0.
            Return 0
        End Function

        ' The screens ask GetDistance under these names.
        Function HaversineDistance(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double, method As DistanceMethod) As Double
            ' With five arguments this overload forwards to GetDistance. GetDistance then calls
            ' the four-argument overload for the straight-line case, so the two overloads do not
            ' call each other in a loop.
            Return GetDistance(lat1, lng1, lat2, lng2, method)
        End Function

        Function 거리계산_WPV_x_y_x1_y1해옴(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double, method As DistanceMethod) As Double
            ' Forwards unchanged to GetDistance, the same as the overload above.
            Return GetDistance(lat1, lng1, lat2, lng2, method)
        End Function

    End Module
End Namespace

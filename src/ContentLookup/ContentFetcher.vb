' Looks up two names for a match by fetching web pages and scraping them, or splits an address
' into two parts, and returns both strings through ByRef arguments. TryLookupByMode is the entry
' point. For the web modes it calls LookupPrimary and/or LookupSecondary. Each of those builds a
' query URL, downloads it with FetchString and hands the HTML to ParseResultsPage or
' ParseCompetitionPage. The parsers cut the page at fixed marker strings, clean the text with
' StripRoundPhrases and also write the team keys, the round phrase key and sometimes team1/team2
' into shared GlobalState fields, so those fields describe only the most recent parse. A second
' group of public functions all forward to QueryLookupService, whose text answer BuildLookupResult
' reads with ExtractValueOrDefault.
Imports System.Net
Imports System.Web
Imports System.IO
Imports System.Text
Imports System.Security.Authentication
Imports AppGlobals

Namespace ContentLookup
Partial Module ContentFetcher

    ''' <summary>
    ''' Cache for IsLegacyWindows: -1 means not checked yet, 1 means legacy, 0 means not legacy; it
    ''' is filled on the first call and reused afterwards.
    ''' </summary>
    Private g_OSVersion As Integer = -1
    Private _bSSlBugFix As Boolean = False

    ''' <summary>
    ''' TLS 1.2 in both enum forms: SslProtocols is the form used by stream-level TLS APIs and
    ''' SecurityProtocolType the form used by ServicePointManager.
    ''' </summary>
    Private Const SSL_PROTOCOL As SslProtocols = SslProtocols.Tls12
    Private Const SECURITY_PROTOCOL As SecurityProtocolType = SecurityProtocolType.Tls12

    ''' <summary>
    ''' For the two Both modes, the second source is tried only when the first returns False. A name
    ''' that is blank after trimming makes each web source return False without touching sTeam1,
    ''' sTeam2 or GlobalState.
    ''' </summary>
    Public Function TryLookupByMode(ByVal sMatchName As String, ByVal mode As LookupMode, ByRef sTeam1 As String, ByRef sTeam2 As String) As Boolean
        Select Case mode
            Case LookupMode.BothPrimaryFirst
                If LookupPrimary(sMatchName, sTeam1, sTeam2) Then Return True
                If LookupSecondary(sMatchName, sTeam1, sTeam2) Then Return True
            Case LookupMode.BothSecondaryFirst
                If LookupSecondary(sMatchName, sTeam1, sTeam2) Then Return True
                If LookupPrimary(sMatchName, sTeam1, sTeam2) Then Return True
            Case LookupMode.PrimaryOnly
                If LookupPrimary(sMatchName, sTeam1, sTeam2) Then Return True
            Case LookupMode.SecondaryOnly
                If LookupSecondary(sMatchName, sTeam1, sTeam2) Then Return True
            ' Address modes never touch the network; the answer and both outputs come entirely
            ' from SplitAddress.
            Case LookupMode.Address, LookupMode.LastDongName, LookupMode.Building, LookupMode.Msg닫기
                Return SplitAddress(sMatchName, mode, sTeam1, sTeam2)
        End Select
        ' Reached when every web source tried for the mode has failed, or when the mode is not one
        ' of the listed values.
        Return False
    End Function

    ''' <summary>
    ''' Each call removes a prefix only when it is followed by a space, and the calls run in a fixed
    ''' order, so a longer phrase must come before any shorter phrase it starts with. For example,
    ''' "Matchday History 12" becomes "12" at the first call; if "Matchday" ran first it would leave
    ''' "History 12". Several prefixes can fall in one pass: "Regular Season Week 3" loses "Regular
    ''' Season" and then "Week", giving "3".
    ''' </summary>
    Private Function StripRoundPhrases(ByVal s As String) As String
        Dim s1 As String = s
        s1 = StripLeadingPhrase(s1, "Matchday History")
        s1 = StripLeadingPhrase(s1, "Matchday")
        s1 = StripLeadingPhrase(s1, "Gameweek History")
        s1 = StripLeadingPhrase(s1, "Matchweek History")
        s1 = StripLeadingPhrase(s1, "Gameweek")
        s1 = StripLeadingPhrase(s1, "Matchweek")
        s1 = StripLeadingPhrase(s1, "Gameday History")
        s1 = StripLeadingPhrase(s1, "Gameday")
        s1 = StripLeadingPhrase(s1, "Matchday History")
        s1 = StripLeadingPhrase(s1, "season-and-game-days.")
        s1 = StripLeadingPhrase(s1, "Round History")
        s1 = StripLeadingPhrase(s1, "Round")
        s1 = StripLeadingPhrase(s1, "Matchday History")
        s1 = StripLeadingPhrase(s1, "Matchday")
        s1 = StripLeadingPhrase(s1, "Rd History")
        s1 = StripLeadingPhrase(s1, "Rd:")
        s1 = StripLeadingPhrase(s1, "Spieltag History")
        s1 = StripLeadingPhrase(s1, "Game Day")
        s1 = StripLeadingPhrase(s1, "Spieltag")
        s1 = StripLeadingPhrase(s1, "Matchday History")
        s1 = StripLeadingPhrase(s1, "Matchday")
        s1 = StripLeadingPhrase(s1, "Spieltag")
        s1 = StripLeadingPhrase(s1, "Match Week")
        s1 = StripLeadingPhrase(s1, "Regular Season")
        s1 = StripLeadingPhrase(s1, "Matchweek")
        s1 = StripLeadingPhrase(s1, "Week")
        s1 = StripLeadingPhrase(s1, "1st Week")
        s1 = StripLeadingPhrase(s1, "2nd Week")
        s1 = StripLeadingPhrase(s1, "3rd Week")
        s1 = StripLeadingPhrase(s1, "4th Week")
        s1 = StripLeadingPhrase(s1, "5th Week")
        s1 = StripLeadingPhrase(s1, "6th Week")
        s1 = StripLeadingPhrase(s1, "7th Week")
        s1 = StripLeadingPhrase(s1, "8th Week")
        s1 = StripLeadingPhrase(s1, "9th Week")
        s1 = StripLeadingPhrase(s1, "10th Week")
        s1 = StripLeadingPhrase(s1, "11th Week")

        Return s1
    End Function

    ''' <summary>
    ''' The match is case-sensitive and ordinal, and s must be at least the phrase plus one space
    ''' long. The result is the remainder after the phrase, trimmed. For example, "Round 7" with
    ''' "Round" compares "Round " and returns "7", while "Rounds 7" is returned unchanged.
    ''' </summary>
    Private Function StripLeadingPhrase(ByVal s As String, ByVal ende As String) As String
        On Error Resume Next
        Dim iLen As Integer = ende.Length
        If (s.Length < iLen + 1) Then Return s

        If s.Substring(0, iLen + 1).Equals(ende + " ") Then
            Return s.Substring(iLen).Trim
        Else
            Return s
        End If
    End Function


    ''' <summary>
    ''' Only the trimmed name is URL-encoded into teamAny; every other query parameter, including
    ''' the date range and the season, is fixed. A failed download yields "" from FetchString, which
    ''' ParseResultsPage rejects at its first marker search.
    ''' </summary>
    Private Function LookupPrimary(ByVal sMatchName As String, ByRef sTeam1 As String, ByRef sTeam2 As String) As Boolean
        Dim sURL As String
        Dim ausgabe As String
        If (sMatchName.Trim = "") Then Return False

        sURL = "https://www.fussballlive.de/modules/fll/fll_ergebnisse.php?page=ftyp213&verein=&team=4&teamAny=" + System.Web.HttpUtility.UrlEncode(sMatchName.Trim) + "&competition=0&land=0&status=1&fromDay=1&fromMonth=1&fromYear=2015&untilDay=31&untilMonth=12&untilYear=9998&seite=1&select_saison=2018-2019"

        ausgabe = FetchString(sURL)

        Return ParseResultsPage(ausgabe, sTeam1, sTeam2)

    End Function

    '-------------------------------------------------------------------------------------------

    Private Function LookupSecondary(ByVal sMatchName As String, ByRef sTeam1 As String, ByRef sTeam2 As String) As Boolean

        Dim sURL As String
        Dim ausgabe As String
        If (sMatchName.Trim = "") Then Return False

        ' This is a different page and query from the one LookupPrimary uses, with its own fixed
        ' single-year range, so its HTML goes to ParseCompetitionPage rather than
        ' ParseResultsPage.
        sURL = "https://www.fussballlive.de/modules/fll/fll_competition.php?page=ftyp262&stype=modul&containerID=containerCalendar&verein=&team=2&teamAny=" + System.Web.HttpUtility.UrlEncode(sMatchName.Trim) + "&competition=0&land=0&status=0&fromDay=1&fromMonth=1&fromYear=2021&untilDay=31&untilMonth=12&untilYear=2021&order=1"
        ausgabe = FetchString(sURL)

        Return ParseCompetitionPage(ausgabe, sTeam1, sTeam2)

    End Function

    '-------------------------------------------------------------------

    Private Function DownloadWithEncoding(ByVal sliveURL As String, ByVal encodingParam As Encoding) As String
        Dim s_URL As String = sliveURL
        If s_URL.IndexOf("http", StringComparison.InvariantCultureIgnoreCase) < 0 Then
            If s_URL.IndexOf("https", StringComparison.InvariantCultureIgnoreCase) < 0 Then
                s_URL = "http://" + s_URL
            End If
        End If

        ' Create a New Web Request...
        Dim http As WebRequest = WebRequest.Create(s_URL)

        ' Read the Response, convert its array of chars to a String
        ' and return that to the caller.
        Try
            ' The whole body is decoded with the caller's encoding rather than any charset the
            ' server sends. Closing the reader also closes the response stream under it.
            Dim r As WebResponse = http.GetResponse
            Dim sr As New StreamReader(r.GetResponseStream, encodingParam)
            Dim strTmp As String = sr.ReadToEnd
            sr.Close()
            Return strTmp
        Catch ex As WebException
        End Try

        ' Reached only after a WebException; any other exception type propagates to the caller.
        Return ""
    End Function

    '---------------------------------------------------------------------------------------------

    Public Function FetchString(ByVal sliveURL As String) As String

        ' Each call builds a new WebClient that goes through the system default proxy,
        ' authenticated with the current user's default credentials.
        Dim myClient As New System.Net.WebClient
        FetchString = Nothing

        ' Attach Header
        ' Using a User Agent else we sometimes get a Not Implemented response returned from the server.
        Dim myWebProxy As IWebProxy = System.Net.WebRequest.DefaultWebProxy
        myWebProxy.Credentials = CredentialCache.DefaultCredentials
        myClient.Proxy = myWebProxy

        myClient.Headers(HttpRequestHeader.UserAgent) = "Mozilla/5.0 (Windows; Windows NT 6.1; WOW64; rv:39.0) Gecko/20100101 Firefox/39.0"
        ' Sets the text encoding that WebClient uses when DownloadString turns the response bytes
        ' into a string.
        myClient.Encoding = System.Text.Encoding.UTF8

        ' Send Request
        Try
            ' Any exception, including DNS, timeout or HTTP error status, turns into "". Callers
            ' therefore cannot tell a failed request from an empty page; every parser treats both
            ' as "marker not found".
            FetchString = myClient.DownloadString(sliveURL)
        Catch
            FetchString = ""
        End Try
    End Function

    '-------------------------------------------------------------------------------------------------------------

    Private Function ExtractBetween(ByVal v As String, ByVal sStartTag As String, ByVal sEndTag As String, ByRef MidloL As String) As Boolean
        ' Returns in MidloL the text between the first sStartTag and the next sEndTag after it,
        ' without either tag. For example, with v = "a<b>xy</b>" and the tags "<b>" and "</b>",
        ' startpos is 1+3=4 and endpos is 6, so MidloL = "xy". Adjacent tags give "" and still
        ' count as found.
        MidloL = ""
        Try
            Dim startpos As Integer = v.IndexOf(sStartTag) + sStartTag.Length
            Dim endpos As Integer
            ' When the start tag is missing, IndexOf gives -1 and startpos falls to length-1. So
            ' startpos reaching the tag length is the test that the tag was found.
            If (sStartTag.Length <= startpos) Then
                endpos = v.IndexOf(sEndTag, startpos)
            Else
                endpos = 0
            End If
            ' Fails when the start tag is absent or no end tag follows it; MidloL is cleared so
            ' callers that ignore the return value see "".
            If startpos < sStartTag.Length Or endpos < 0 Or endpos < startpos Then
                MidloL = ""
                Return False
            End If
            Dim hochzu As Integer = endpos - startpos
            MidloL = v.Substring(startpos, hochzu)
        Catch
            ' Catches exceptions such as a null v and shows a modal message box (German text) that
            ' blocks until the user dismisses it.
            MessageBox.Show("Problem bei der Auswertung des HTML-Headers bezüglich der Platzhalter - unbekannte Ursache", "Achtung")
        End Try
        Return True
    End Function

    '--------------------------------------------------------------------------------------------------------------------

    Private Function ParseTableVariant(ByVal gesamt As String, ByRef ergebnis1 As String, ByRef ergebnis2 As String) As Boolean
        ' Reads two names from a table-style page. It narrows the text to after "Gesamt-Tabelle",
        ' then to the tab list. The first list item becomes ergebnis2 and the first "medium" span
        ' becomes ergebnis1, and the two are swapped when "lname1" appears later in the page. On
        ' False the outputs may already hold values set before the missing marker.
        Dim pos As Integer = 0
        Dim analyse As String = Nothing
        Dim letztenspieltagsphrase As String = Nothing
        Dim sprachphraseteam1 As String = Nothing
        Dim sprachphraseteam2 As String = Nothing
        Dim tmp As String = Nothing

        ergebnis1 = ""
        ergebnis2 = ""

        ' Cleared before any marker check, so a page that fails to parse never leaves the round
        ' phrase key from an earlier page behind.
        GlobalState.spieltagsphrasenkey = ""

        analyse = gesamt

        ' Each Substring moves the window forward, so later searches see only the text after this
        ' marker; the order of these cuts decides which occurrence each later search finds.
        pos = analyse.IndexOf("Gesamt-Tabelle")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        'Startposition der Listbox, um vorhergehenden Text einzusparen
        pos = analyse.IndexOf("<ul class=""tabsList three"">")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        Dim ausgabe As String = ""
        If (Not ExtractBetween(analyse, "<li class="">", "</li>", ausgabe)) Then Return False
        ergebnis2 = ausgabe.Replace("<li class="">", "").Replace("</li>", "").Trim

        sprachphraseteam1 = ""
        sprachphraseteam2 = ""

        pos = analyse.IndexOf("tabsList three")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        pos = analyse.IndexOf("<span class=""medium"">")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        ' medium
        ausgabe = ""
        If (Not ExtractBetween(analyse, "<span class=""medium"">", "</span>", ausgabe)) Then Return False
        ergebnis1 = ausgabe.Replace("<span class=""medium"">", "").Replace("</span>", "").Trim

        ' "lname1" anywhere in the remaining window reverses the pair. For example, the item "A"
        ' and the span "B" come back as ergebnis1 = "B" and ergebnis2 = "A" without it, and as "A"
        ' and "B" with it.
        If (analyse.IndexOf("lname1") >= 0) Then
            tmp = ergebnis1
            ergebnis1 = ergebnis2
            ergebnis2 = tmp
        End If

        'Entfernen vom standardclassnamen
        If (sprachphraseteam1.Equals("") And sprachphraseteam2.Equals("")) Then
        Else
            ergebnis1 = ergebnis1.Replace(sprachphraseteam1 + " - " + sprachphraseteam2, "").Trim
            ergebnis2 = ergebnis2.Replace(sprachphraseteam1 + " - " + sprachphraseteam2, "").Trim
        End If
        'Selbst im Englischen sind u.U. deutsche Punkte enthalten. Werden gekillt.
        ergebnis1 = StripRoundPhrases(ergebnis1)
        ergebnis2 = StripRoundPhrases(ergebnis2)

        ' The keys are stored before the round phrase is added, so the GlobalState keys hold the
        ' bare names while the returned values carry the phrase.
        GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
        GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2

        letztenspieltagsphrase = ""
        ' The "active" marker is searched first; the "notactive" marker is used only when the
        ' first search produced nothing.
        If (Not ExtractBetween(analyse, "active click?bet=SoccerPerfOfDay", "</div>", ausgabe)) Then
            letztenspieltagsphrase = ""
        Else
            letztenspieltagsphrase = ausgabe.Replace("<a href=""javascript:void(0);"" rel=""active click?bet=SoccerPerfOfDay"" >", "").Replace("</a>", "").Replace("<span>", "").Trim
        End If
        If (letztenspieltagsphrase.Equals("")) Then
            If (Not ExtractBetween(analyse, "notactive click?bet=SoccerPerfOfDay", "</div>", ausgabe)) Then
                letztenspieltagsphrase = ""
            Else
                letztenspieltagsphrase = ausgabe.Replace("<a href=""javascript:void(0);"" rel=""notactive click?bet=SoccerPerfOfDay"" >", "").Replace("</a>", "").Replace("<span>", "").Trim
            End If
        End If
        ' The phrase goes after both names with one space, and Trim covers an empty name. For
        ' example, "Team A" with phrase "5" gives "Team A 5", and "" with "5" gives "5".
        If Not letztenspieltagsphrase.Equals("") Then
            ergebnis2 = (ergebnis2 + " " + letztenspieltagsphrase).Trim
            ergebnis1 = (ergebnis1 + " " + letztenspieltagsphrase).Trim
        End If

        ' Stored even when it is "", which replaces any earlier key.
        GlobalState.spieltagsphrasenkey = letztenspieltagsphrase
        Return True
    End Function

    '-------------------------------------------------------------------------------------------------

    Private Function ParseLiveScoresPage(ByVal gesamt As String, ByRef ergebnis1 As String, ByRef ergebnis2 As String) As Boolean
        ' Reads two names from a live-scores page. The first menu item gives sprachphraseteam1,
        ' the text between the icon span and the game-name span gives sprachphraseteam2, and the
        ' status block decides the order. Any of those three markers missing returns False.
        Dim istEnglischteam1wahr As Boolean
        Dim pos As Integer
        Dim sprachphraseteam1 As String
        Dim sprachphraseteam2 As String
        Dim letztenspieltagsphrase As String
        Dim analyse As String = Nothing

        pos = 0
        ergebnis1 = ""
        ergebnis2 = ""
        GlobalState.spieltagsphrasenkey = ""

        analyse = gesamt

        pos = analyse.IndexOf("LoadSPORTSTatistika")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        'Startposition der Listbox, um vorhergehenden Text einzusparen
        pos = analyse.IndexOf("<nav class=""live-scores-menu sr-only"">")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        sprachphraseteam1 = ""
        If (Not ExtractBetween(analyse, "<div class=""live-scores-menu-item"">", "</div>", sprachphraseteam1)) Then Return False
        sprachphraseteam1 = sprachphraseteam1.Replace("<div class=""live-scores-menu-item"">", "").Trim

        sprachphraseteam2 = ""
        If (Not ExtractBetween(analyse, "<span class=""SPORTicono-", "<span class=""SPORTGameNAME"">", sprachphraseteam2)) Then Return False
        sprachphraseteam2 = sprachphraseteam2.Replace("<span class=""SPORTicono-", "").Trim

        Dim statustext As String = ""
        If (Not ExtractBetween(analyse, "<span class=""SCORTextblock"">", "</span>", statustext)) Then Return False
        statustext = statustext.Replace("<span class=""SCORTextblock"">", "").Trim

        istEnglischteam1wahr = False
        ' This is an exact comparison: only the status "Live" keeps the scraped order, and any
        ' other text, such as "Live 45'", swaps the two names. ParseCompetitionPage tests with
        ' IndexOf instead.
        If (statustext.Equals("Live")) Then
            istEnglischteam1wahr = False
        Else
            istEnglischteam1wahr = True
        End If

        letztenspieltagsphrase = ""
        ' The return value is ignored. On failure ExtractBetween has already set the phrase to "",
        ' so no phrase is appended.
        ExtractBetween(analyse, "<span class=""default""><span class=""SPORTGameNAME"">", "</span><span class=""SPORTicono-", letztenspieltagsphrase)
        letztenspieltagsphrase = letztenspieltagsphrase.Replace("<span class=""default"">", "").Replace("<span class=""SPORTGameNAME"">", "")
        If Not letztenspieltagsphrase.Equals("") Then
            sprachphraseteam1 = sprachphraseteam1 + " " + letztenspieltagsphrase
            sprachphraseteam2 = sprachphraseteam2 + " " + letztenspieltagsphrase
        End If

        'Selbst im Englischen sind u.U. deutsche Punkte enthalten. Werden gekillt.
        sprachphraseteam1 = StripRoundPhrases(sprachphraseteam1)
        sprachphraseteam2 = StripRoundPhrases(sprachphraseteam2)

        If (istEnglischteam1wahr) Then
            ergebnis1 = sprachphraseteam2
            ergebnis2 = sprachphraseteam1
            GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
            GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2
        Else
            ergebnis1 = sprachphraseteam1
            ergebnis2 = sprachphraseteam2
            GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
            GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2
        End If

        ' Removes the "/td", "/tr" and "/table" fragments and every ">" that a window cut at tag
        ' boundaries can carry, then trims; for example, "Team A>" becomes "Team A".
        ergebnis1 = ergebnis1.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        ergebnis2 = ergebnis2.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim

        ' These assignments overwrite the ones made in the branches above, so the stored keys end
        ' up equal to the cleaned outputs.
        GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim

        ' The key is the phrase before stripping and cleanup, unlike the names.
        GlobalState.spieltagsphrasenkey = letztenspieltagsphrase
        Return True
    End Function

    '------------------------------------------------------------------------------------------------------------

    Private Function ParseCompetitionPage(ByVal gesamt As String, ByRef ergebnis1 As String, ByRef ergebnis2 As String) As Boolean
        ' Follows the same steps as ParseLiveScoresPage, with two differences. The live test looks
        ' for "Live" anywhere in the status text. The names taken before stripping are also kept
        ' in GlobalState.team1 and team2.
        Dim istEnglischteam1wahr As Boolean
        Dim pos As Integer
        Dim sprachphraseteam1 As String
        Dim sprachphraseteam2 As String
        Dim rohteam1 As String
        Dim rohteam2 As String
        Dim letztenspieltagsphrase As String
        Dim analyse As String = Nothing

        pos = 0
        ergebnis1 = ""
        ergebnis2 = ""
        GlobalState.spieltagsphrasenkey = ""

        analyse = gesamt

        pos = analyse.IndexOf("LoadSPORTSTatistika")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        pos = analyse.IndexOf("<nav class=""live-scores-menu sr-only"">")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        sprachphraseteam1 = ""
        If (Not ExtractBetween(analyse, "<div class=""live-scores-menu-item"">", "</div>", sprachphraseteam1)) Then Return False
        sprachphraseteam1 = sprachphraseteam1.Replace("<div class=""live-scores-menu-item"">", "").Trim

        sprachphraseteam2 = ""
        If (Not ExtractBetween(analyse, "<span class=""SPORTicono-", "<span class=""SPORTGameNAME"">", sprachphraseteam2)) Then Return False
        sprachphraseteam2 = sprachphraseteam2.Replace("<span class=""SPORTicono-", "").Trim

        Dim statustext As String = ""
        If (Not ExtractBetween(analyse, "<span class=""SCORTextblock"">", "</span>", statustext)) Then Return False
        statustext = statustext.Replace("<span class=""SCORTextblock"">", "").Trim

        istEnglischteam1wahr = False
        ' A substring test: "Live", "Live 45'" and "Not Live" all keep the scraped order; only
        ' status text without "Live" swaps it.
        If (statustext.IndexOf("Live") >= 0) Then
            istEnglischteam1wahr = False
        Else
            istEnglischteam1wahr = True
        End If

        letztenspieltagsphrase = ""
        ExtractBetween(analyse, "<span class=""default""><span class=""SPORTGameNAME"">", "</span><span class=""SPORTicono-", letztenspieltagsphrase)
        letztenspieltagsphrase = letztenspieltagsphrase.Replace("<span class=""default"">", "").Replace("<span class=""SPORTGameNAME"">", "")
        If Not letztenspieltagsphrase.Equals("") Then
            sprachphraseteam1 = sprachphraseteam1 + " " + letztenspieltagsphrase
            sprachphraseteam2 = sprachphraseteam2 + " " + letztenspieltagsphrase
        End If

        ' The raw copies are taken after the round phrase is appended but before
        ' StripRoundPhrases, so they keep prefixes such as "Matchday".
        rohteam1 = sprachphraseteam1
        rohteam2 = sprachphraseteam2

        'Selbst im Englischen sind u.U. deutsche Punkte enthalten. Werden gekillt.
        sprachphraseteam1 = StripRoundPhrases(sprachphraseteam1)
        sprachphraseteam2 = StripRoundPhrases(sprachphraseteam2)

        ' In both branches GlobalState.team1 ends up holding the raw form of the name that goes to
        ' ergebnis2, and team2 the raw form of ergebnis1. For example, with sprachphraseteam1 =
        ' "A" and a non-live status, ergebnis2 = "A" and team1 = "A".
        If (istEnglischteam1wahr) Then
            ergebnis1 = sprachphraseteam2
            ergebnis2 = sprachphraseteam1
            GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
            GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2
            GlobalState.team1 = rohteam1
            GlobalState.team2 = rohteam2
        Else
            ergebnis1 = sprachphraseteam1
            ergebnis2 = sprachphraseteam2
            GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
            GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2
            GlobalState.team1 = rohteam2
            GlobalState.team2 = rohteam1
        End If

        ergebnis1 = ergebnis1.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        ergebnis2 = ergebnis2.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim

        GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        ' The raw names get the same tag-fragment cleanup as the returned names.
        GlobalState.team1 = GlobalState.team1.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim
        GlobalState.team2 = GlobalState.team2.Replace("/td", "").Replace("/tr", "").Replace("/table", "").Replace(">", "").Trim

        GlobalState.spieltagsphrasenkey = letztenspieltagsphrase
        Return True
    End Function

    '------------------------------------------------------------------------------------------------------------

    Private Function ParseResultsPage(ByVal gesamt As String, ByRef ergebnis1 As String, ByRef ergebnis2 As String) As Boolean
        ' Reads two names from a results page. Hidden span text under the selected option becomes
        ' ergebnis2, and the first cell of the first "tr notDecided" row becomes ergebnis1.
        ' GlobalState.team1 and team2 are filled from the hidden text and the selected option's
        ' value attribute.
        Dim pos As Integer = 0
        Dim analyse As String = Nothing
        Dim letztenspieltagsphrase As String = Nothing
        Dim sprachphraseteam1 As String = Nothing
        Dim sprachphraseteam2 As String = Nothing
        Dim tmp As String = Nothing
        Dim availCurrentPhrase As String = ""
        Dim availFound1 As String = ""

        ergebnis1 = ""
        ergebnis2 = ""

        GlobalState.spieltagsphrasenkey = ""

        analyse = gesamt

        pos = analyse.IndexOf("Today's Matches")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        pos = analyse.IndexOf("<option selected=""selected"" value=")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        Dim ausgabe As String = ""
        ' The hidden span is read from the window that starts at the first selected option, so it
        ' is the first such span after that option.
        If (Not ExtractBetween(analyse, "<span style=""display:none;"">", "</span>", ausgabe)) Then Return False
        ergebnis2 = ausgabe.Replace("<span style=""display:none;"">", "").Replace("</span>", "").Trim
        availCurrentPhrase = ergebnis2

        sprachphraseteam1 = ""
        sprachphraseteam2 = ""

        ' The marker here includes the opening quote of the value attribute, so the ExtractBetween
        ' below can end the value at the next quote.
        pos = analyse.IndexOf("<option selected=""selected"" value=""")
        If (pos < 0) Then Return False
        analyse = analyse.Substring(pos)

        ' The row is located first, but the window is cut at it only after the option value is
        ' read at 492, because the cut drops the option tag.
        pos = analyse.IndexOf("tr notDecided")
        If (pos < 0) Then Return False

        If (Not ExtractBetween(analyse, "<option selected=""selected"" value=""", """", ausgabe)) Then Return False
        availFound1 = ausgabe.Replace("<option selected=""selected"" value=""", "").Replace("""", "").Trim

        analyse = analyse.Substring(pos)
        ausgabe = ""
        If (Not ExtractBetween(analyse, "tr notDecided"">", "</td>", ausgabe)) Then Return False
        ergebnis1 = ausgabe.Replace("tr notDecided"">", "").Replace("</td>", "").Trim

        ' With "lname1" present the names swap: team1 takes the option value and team2 the hidden
        ' text. Without it, team1 takes the hidden text and team2 the option value.
        If (analyse.IndexOf("lname1") >= 0) Then
            tmp = ergebnis1
            ergebnis1 = ergebnis2
            ergebnis2 = tmp
            GlobalState.team1 = availFound1
            GlobalState.team2 = availCurrentPhrase
        Else
            GlobalState.team1 = availCurrentPhrase
            GlobalState.team2 = availFound1
        End If

        'Entfernen vom standardclassnamen
        If (sprachphraseteam1.Equals("") And sprachphraseteam2.Equals("")) Then
        Else
            ergebnis1 = ergebnis1.Replace(sprachphraseteam1 + " - " + sprachphraseteam2, "").Trim
            ergebnis2 = ergebnis2.Replace(sprachphraseteam1 + " - " + sprachphraseteam2, "").Trim
        End If
        'Selbst im Englischen sind u.U. deutsche Punkte enthalten. Werden gekillt.
        ergebnis1 = StripRoundPhrases(ergebnis1)
        ergebnis2 = StripRoundPhrases(ergebnis2)

        ' As in ParseTableVariant, the keys are stored before the round phrase is appended.
        GlobalState.aktuelleSpieltagsPhraseTeam1Key = ergebnis1
        GlobalState.aktuelleSpieltagsPhraseTeam2Key = ergebnis2

        letztenspieltagsphrase = ""
        If (Not ExtractBetween(analyse, "active click?bet=SoccerPerfOfDay", "</div>", ausgabe)) Then
            letztenspieltagsphrase = ""
        Else
            letztenspieltagsphrase = ausgabe.Replace(""" >", "").Replace("</a>", "").Replace("<span>", "").Trim
        End If
        If (letztenspieltagsphrase.Equals("")) Then
            If (Not ExtractBetween(analyse, "notactive click?bet=SoccerPerfOfDay", "</div>", ausgabe)) Then
                letztenspieltagsphrase = ""
            Else
                letztenspieltagsphrase = ausgabe.Replace("<a href=""javascript:void(0);"" rel=""notactive click?bet=SoccerPerfOfDay"" >", "").Replace("</a>", "").Replace("<span>", "").Trim
            End If
        End If
        If Not letztenspieltagsphrase.Equals("") Then
            ergebnis2 = (ergebnis2 + " " + letztenspieltagsphrase).Trim
            ergebnis1 = (ergebnis1 + " " + letztenspieltagsphrase).Trim
        End If

        ' Stored even when empty, replacing any earlier key.
        GlobalState.spieltagsphrasenkey = letztenspieltagsphrase
        Return True
    End Function

    '-----------------------------------------------------------------------------------------------------------

    Public Function ExtractValueOrDefault(ByVal jsonstring As String, ByVal gesuchtername As String, ByVal defaultwert As String) As String
        ' Finds the name first in double quotes, then bare, then in single quotes, taking the
        ' first occurrence of whichever pattern matches first. Only spaces may follow the name
        ' before a colon. After that colon it collects every character up to the next colon or the
        ' end of the text, with no handling of quotes or commas. For example, "TeamHome1":Alpha
        ' gives "Alpha", and "TeamHome1" x:1 gives the default because "x" comes before the colon.
        Dim ini As String = ""
        ini = """" + gesuchtername + """"
        Dim namepos As Integer = jsonstring.IndexOf(ini)

        If (namepos < 0) Then
            ' The bare search can land inside a longer name; searching "Team" in "TeamHome1":1
            ' hits the start of that name, and the following "H" makes the loop return the
            ' default.
            ini = "" + gesuchtername + ""
            namepos = jsonstring.IndexOf(ini)
        End If
        If (namepos < 0) Then
            ini = "'" + gesuchtername + "'"
            namepos = jsonstring.IndexOf(ini)
        End If

        ' A missing name in all three forms returns the caller's default, which BuildLookupResult
        ' passes as "".
        If (namepos < 0) Then Return defaultwert

        Dim valuepos As Integer = namepos + ini.Length
        Dim result As String = ""
        Dim inside As Boolean = False
        Dim hochzupunkt As Boolean = False
        Dim a As String = ""

        For i As Integer = valuepos To jsonstring.Length - 1
            a = jsonstring.Substring(i, 1)
            If (a.Equals(":")) Then
                If (inside = False) Then
                    inside = True
                    Continue For
                End If
                If (hochzupunkt) Then
                    result = result + a
                    Continue For
                End If
                ' A second colon ends the value, so the colon itself is never part of the result.
                Exit For
            End If

            If (inside) Then
                result = result + a
            Else
                ' A non-space before the first colon means the text after the name is not a value,
                ' so the default is returned.
                If (Not a.Equals(" ")) Then
                    Return defaultwert
                End If
            End If
        Next
        ' If the text ends while still before the first colon (only spaces follow the name), the
        ' result is "", not the default.
        Return result
    End Function

    '-----------------------------------------------------------------------------------------------------------

    Private Function RemoveLeadingZeroDay(ByVal s As String) As String
        ' Replaces every occurrence, case-sensitive: "Spieltag 05" becomes "Spieltag 5", and
        ' "Spieltag 0" alone becomes "Spieltag ".
        Return s.Replace("Spieltag 0", "Spieltag ")
    End Function

    '------------------------------------

    Private Function IsLegacyWindows() As Boolean
        ' Windows with a major version below 6, or exactly 6.0, counts as legacy: 5.1 and 6.0
        ' return True, 6.1 and 10.0 return False. The answer is computed once and then served from
        ' g_OSVersion.
        Dim major As Integer
        Dim minor As Integer
        If (g_OSVersion = -1) Then
        Else
            If (g_OSVersion = 1) Then Return True
            Return False
        End If

        major = System.Environment.OSVersion.Version.Major
        minor = System.Environment.OSVersion.Version.Minor

        If (major < 6) Then
            g_OSVersion = 1
            Return True
        End If
        If major = 6 And minor = 0 Then
            g_OSVersion = 1
            Return True
        End If

        g_OSVersion = 0
        Return False

    End Function

    '-----------------------------------------------------------------------------------------------------------------

    Public Function BuildLookupResult(ByVal str1 As String, ByVal str2 As String) As String

        Dim bef As String = ""
        Dim ret1 As String
        ' str1 and str2 go in the fifth and sixth positions, the x and y of QueryLookupService,
        ' and the search text is empty, so this is a position lookup.
        bef = QueryLookupService("", "", "", "", str1, str2, "")

        Dim spiel As String = ""
        ret1 = ""
        Dim str4 As String = ""
        ret1 = ExtractValueOrDefault(bef, "TeamHome1", "")
        str4 = ExtractValueOrDefault(bef, "TeamAway2", "")

        ' Missing values stay empty cells. For example, "A" and "B" give <tr
        ' id=x1x2qgx3><td>A</td><td>B</td></tr>.
        spiel = spiel + "<tr id=x1x2qgx3><td>" + ret1 + "</td>"
        spiel = spiel + "<td>" + str4 + "</td></tr>"

        Return spiel
    End Function

    '-------------------------------------------------------------------------------------------------------

    Private Function ValidateServerCertificate(sender As Object, certificate As System.Security.Cryptography.X509Certificates.X509Certificate, chain As System.Security.Cryptography.X509Certificates.X509Chain, policyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Matches the RemoteCertificateValidationCallback signature and accepts only when
        ' SslPolicyErrors.None is reported, so a name mismatch, a chain error or a missing
        ' certificate all reject.
        Return policyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' The names give which sources are tried and in what order. TryLookupByMode stops at the first
    ''' source that parses successfully.
    ''' </summary>
    ''' <summary>
    ''' The address modes split a Korean address at its district word, the last word that ends in
    ''' 동, 읍, 면, 리 or 가 (읍 or 면 only for Msg닫기). Address and LastDongName give that word and
    ''' the rest after it (the lot number); Building gives the words after the lot number (the
    ''' building) and the address up to the lot number; Msg닫기 gives the address up to the 읍/면
    ''' word and the rest after it. Without such a word both are "" and the answer is False.
    ''' </summary>
    Private Function SplitAddress(ByVal address As String, ByVal mode As LookupMode, ByRef first As String, ByRef second As String) As Boolean
        ' Empty entries are dropped, so repeated spaces do not create blank words that would shift
        ' the indexes below.
        Dim words As String() = address.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim endings As String = If(mode = LookupMode.Msg닫기, "읍면", "동읍면리가")
        first = ""
        second = ""
        ' Scanning from the end makes the last qualifying word win.
        For i As Integer = words.Length - 1 To 0 Step -1
            ' Words of one character are skipped, so a lone ending character never counts as a
            ' district word.
            If words(i).Length > 1 AndAlso endings.Contains(words(i).Substring(words(i).Length - 1)) Then
                Select Case mode
                    Case LookupMode.Msg닫기
                        first = String.Join(" ", words, 0, i + 1)
                        second = String.Join(" ", words, i + 1, words.Length - i - 1)
                    Case LookupMode.Building
                        ' With words w0..w4 and the district word at i = 2, lotEnd = 4, so first =
                        ' "w4" and second = "w0 w1 w2 w3". When the district word is last, lotEnd
                        ' is capped at the word count and first becomes "".
                        Dim lotEnd As Integer = Math.Min(i + 2, words.Length)
                        first = String.Join(" ", words, lotEnd, words.Length - lotEnd)
                        second = String.Join(" ", words, 0, lotEnd)
                    Case Else
                        ' Address and LastDongName are handled identically here.
                        first = words(i)
                        second = String.Join(" ", words, i + 1, words.Length - i - 1)
                End Select
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The address service that the screens ask under the names below: the search text (first
    ''' argument) or a position (fifth and sixth, longitude and latitude) goes to the service that
    ''' the AddressServiceUrl setting names, and its answer comes back as text for ExtractValue.
    ''' Without that setting, or when the service does not answer, the answer is "".
    ''' </summary>
    Public Function QueryLookupService(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String,
                                       ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        ' The setting is read on every call, so a change to the configuration takes effect from
        ' the next call onward.
        Dim baseUrl As String = System.Configuration.ConfigurationManager.AppSettings("AddressServiceUrl")
        If baseUrl Is Nothing OrElse baseUrl = "" Then Return ""
        ' Every argument is URL-encoded and every parameter is sent even when empty. baseUrl is
        ' used as it stands, so it must not carry its own query string, since "?query=" is
        ' appended directly. A failed request gives "" through FetchString.
        Return FetchString(baseUrl & "?query=" & HttpUtility.UrlEncode(query) & "&x=" & HttpUtility.UrlEncode(x) & "&y=" & HttpUtility.UrlEncode(y) &
                           "&o1=" & HttpUtility.UrlEncode(option1) & "&o2=" & HttpUtility.UrlEncode(option2) & "&o3=" & HttpUtility.UrlEncode(option3) & "&o4=" & HttpUtility.UrlEncode(option4))
    End Function

    ''' <summary>
    ''' This and each of the six functions after it pass all seven arguments unchanged and in order
    ''' to QueryLookupService, so they behave identically.
    ''' </summary>
    Public Function SearchAddress(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function FindAddress(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function GetAddressInfo(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function QkrPostNoReturn(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function FetchCoordinates(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function Get_XY_좌표(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    Public Function GMap위치값가지고주소변환(ByVal query As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal x As String, ByVal y As String, ByVal option4 As String) As String
        Return QueryLookupService(query, option1, option2, option3, x, y, option4)
    End Function

    ''' <summary>
    ''' The explicit numbers keep each name's value fixed even if members are reordered. Values 4
    ''' through 7 send TryLookupByMode to SplitAddress instead of a web source.
    ''' </summary>
    Public Enum LookupMode
        BothPrimaryFirst = 0
        BothSecondaryFirst = 1
        PrimaryOnly = 2
        SecondaryOnly = 3
        Address = 4
        LastDongName = 5
        Building = 6
        Msg닫기 = 7
    End Enum

End Module
End Namespace

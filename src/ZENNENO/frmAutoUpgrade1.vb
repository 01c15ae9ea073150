Imports System.Net
Imports System.Web
Imports System.Runtime.InteropServices


Namespace ZENNENO
''' <summary>
''' Form that runs the self-upgrade: it stays hidden while it checks versions, shows itself only
''' when a new executable must be downloaded, draws two progress bars during the download, then
''' starts the new build and ends the running application.
''' </summary>
Public Class frmAutoUpgrade1
    ''' <summary>
    ''' Both progress caches start at -1, which a clamped percentage can never equal, so the first
    ''' update of each bar always redraws it.
    ''' </summary>
    Private m_ProgTotal As Integer = -1
    Private m_ProgCurrent As Integer = -1
    Private m_CountDown As Integer = 0
    ''' <summary>
    ''' Filled by _LoadLocalValue from the Last.Info file; HttpAutoUpgrade_Some and
    ''' SaveLastLoginWhenDiffernt read these after calling it.
    ''' </summary>
    Private m_sSiteNmaeInLastInfo As String = ""
    Private m_sStoreNmaeInLastInfo As String = ""
    Private m_sServerNmaeInLastInfo As String = ""

    ''' <summary>
    ''' ANSI urlmon download used only by the fallback path; a zero return is the success code
    ''' checked by the caller.
    ''' </summary>
    <DllImport("urlmon", EntryPoint:="URLDownloadToFileA")> _
    Private Shared Function URLDownloadToFile(ByVal pCaller As UInteger, ByVal szURL As String, ByVal szFileName As String, ByVal dwReserved As UInteger, ByVal lpfnCB As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' Removes the cached copy of a URL so the following URLDownloadToFile fetches from the server
    ''' instead of the cache.
    ''' </summary>
    Private Declare Function DeleteUrlCacheEntry Lib "Wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Long

    ''' <summary>
    ''' Public entry point: hides the form, runs the whole check-and-download in
    ''' HttpAutoUpgrade_Some, then starts AutoCloseTimer so the form closes itself on the next tick
    ''' whatever the result.
    ''' </summary>
    Public Function HttpAutoUpgrade(ByVal sUpgradeVersionFileHttpPath As String _
                                    , ByVal sLocalVersionFilePath As String _
                                    , ByVal sUpgradeExeFileHttpPath As String _
                                    , ByVal sLocalExeFilePath As String _
                                    , ByVal sCurVersion As String _
                                   ) As Boolean
        Dim bRet As Boolean
        Me.Hide()

        bRet = HttpAutoUpgrade_Some(sUpgradeVersionFileHttpPath _
                                    , sLocalVersionFilePath _
                                    , sUpgradeExeFileHttpPath _
                                    , sLocalExeFilePath _
                                    , sCurVersion _
                                   )
        Me.Hide()
        If (bRet = False) Then
            Me.Hide()
        End If

        AutoCloseTimer.Start()
        Return bRet
    End Function

    ''' <summary>
    ''' Stops the timer before closing so the tick fires only once.
    ''' </summary>
    Private Sub timerAutoClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCloseTimer.Tick
        AutoCloseTimer.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clamps to 0..100 and scales to a 375-pixel bar; for example 50 gives 187.5, which CInt
    ''' rounds to 188.
    ''' </summary>
    Private Sub _SetStateCurrent(ByVal iPercent As Integer)
        If (iPercent > 100) Then
            iPercent = 100
        ElseIf (iPercent < 0) Then
            iPercent = 0
        End If
        RedBarPicture.Width = CInt((375 * iPercent) / 100)
    End Sub

    Private Sub _SetStateTotal(ByVal iPercent As Integer)
        If (iPercent > 100) Then
            iPercent = 100
        ElseIf (iPercent < 0) Then
            iPercent = 0
        End If
        BlueBarPicture.Width = CInt((375 * iPercent) / 100)
    End Sub

    ''' <summary>
    ''' Feeds the red bar. Max equal to current, or max zero, both give 100; otherwise
    ''' current*100/max is capped at 100. The redraw is skipped when the percentage matches
    ''' m_ProgTotal, so repeated calls with the same value cost nothing.
    ''' </summary>
    Private Sub _UpdateProgressStatusBar(ByVal iMaxCount As Integer, ByVal iCurrentCount As Integer)
        Dim iPercent As Integer

        If (iMaxCount = iCurrentCount) Then
            iPercent = 100
        ElseIf (iMaxCount = 0) Then
            iPercent = 100
        Else
            iPercent = CInt((iCurrentCount * 100) / iMaxCount)
            If (iPercent > 100) Then
                iPercent = 100
            End If
        End If

        If (m_ProgTotal = iPercent) Then
            Return
        End If
        m_ProgTotal = iPercent
        _SetStateCurrent(iPercent)

        Try
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Feeds the blue bar and the two labels. A zero max, as returned by _GetFileSize on failure,
    ''' shows 100%. Example: max 200000, current 50000 gives 25%, a bar 94 pixels wide, and the text
    ''' "50000 / 200000 = 25%".
    ''' </summary>
    Private Sub _UpdateFilesStatusBar(ByVal llMaxCount As Long, _
                                      ByVal llCurrentCount As Long, _
                                      ByVal sFileName As String)
        Dim iPercent As Integer

        If (llMaxCount = llCurrentCount) Then
            iPercent = 100
        ElseIf (llMaxCount = 0) Then
            iPercent = 100
        Else
            iPercent = CInt((llCurrentCount * 100) / llMaxCount)
            If (iPercent > 100) Then
                iPercent = 100
            End If
        End If

        ' An unchanged percentage is skipped, except 100, so the final call always refreshes the
        ' labels.
        If (m_ProgCurrent = iPercent And iPercent <> 100) Then
            Return
        End If
        m_ProgCurrent = iPercent

        _SetStateTotal(iPercent)

        TotalStatusLabel.Text = "다운로드 중 : " + sFileName + "..."
        CurrentStatusLabel.Text = llCurrentCount.ToString + " / " + llMaxCount.ToString + " = " + iPercent.ToString + "%"
    End Sub

    Private Sub _UpdateStatusBar(ByVal iPercentCurrent As Integer, ByVal iPercentTotal As Integer _
                                 , ByVal llMaxCount As Long, ByVal llCurrentCount As Long _
                                 , ByVal sFileName As String _
                               )
        _UpdateProgressStatusBar(iPercentCurrent, iPercentTotal)
        _UpdateFilesStatusBar(llMaxCount, llCurrentCount, sFileName)
        ' The download loop runs on the UI thread, so pumping messages here is what lets the bars
        ' and labels repaint between chunks.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True when the two strings differ after trimming, which callers treat as an available
    ''' upgrade; " 1.2 " against "1.2" compares equal and gives False.
    ''' </summary>
    Private Function _CompareCurVerWithUpPath(ByVal sNewVersion As String, ByVal sCurVersion As String) As Boolean
        ' Downloaded new version, check if different
        Dim sNewVer As String
        Dim sCurVer As String

        sNewVer = sNewVersion.Trim
        sCurVer = sCurVersion.Trim

        If (sNewVer <> sCurVer) Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Issues a separate GET request only to read the Content-Length header. A missing header, a
    ''' value that does not parse as an Integer, or any exception all give 0.
    ''' </summary>
    Private Function _GetFileSize(ByVal sUrl As String) As Long
        ' Create a request for the URL. 
        Try
            Dim sizeRequest As WebRequest = WebRequest.Create(sUrl)
            ' Set the Method property of the request to 'GET'.
            sizeRequest.Method = "GET"
            ' Get the response.
            Using resource As WebResponse = sizeRequest.GetResponse()
                ' Try to get the length
                Dim filesize As Integer
                If Integer.TryParse(resource.Headers.[Get]("Content-Length"), filesize) Then
                    Return filesize
                End If
            End Using
        Catch e As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Fallback downloader used when the stream download throws. It first starts a process named by
    ''' resource strings and clears the URL's cache entry; errors there are swallowed so the urlmon
    ''' download is still attempted. The result is True only when URLDownloadToFile returns 0.
    ''' </summary>
    Private Function m_pvt_HttpDownloadFile_CallIE(ByVal sURL As String, ByVal sFileName As String) As Boolean
        Try
            System.Diagnostics.Process.Start(StringTable.StringTable.GetResourceString(1318160), StringTable.StringTable.GetResourceString(1318188))
            DeleteUrlCacheEntry(sURL)
        Catch ex As Exception
        End Try

        Dim bRet As Boolean
        Try
            Dim iRet As UInteger = URLDownloadToFile(0, sURL, sFileName, 1, 0)
            If (iRet = 0) Then
                bRet = True
            Else
                bRet = False
            End If
        Catch ex As Exception
            bRet = False
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Downloads sURL to sFileName in chunks while updating both bars. Any exception hands the
    ''' whole job to m_pvt_HttpDownloadFile_CallIE and returns its result; otherwise it returns True
    ''' once the stream reports its end.
    ''' </summary>
    Public Function _HttpDownloadFile(ByVal sURL As String, ByVal sFileName As String) As Boolean
        Dim iCurrent As Long = 0
        Dim llTotal As Long = 0
        Dim llTotalSize As Long = 0

        ' The total size comes from a separate request made before the download; 0 means unknown
        ' and makes the blue bar read 100%.
        llTotalSize = _GetFileSize(sURL)
        Try
            Dim oHttpRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create(sURL)
            oHttpRequest.UserAgent = "Mozilla/5.0"
            ' Setting Proxy to Nothing makes the request connect directly rather than through any
            ' configured proxy.
            oHttpRequest.Proxy = Nothing
            Using oHttpResponse As System.Net.HttpWebResponse = oHttpRequest.GetResponse
            Using stream As System.IO.Stream = oHttpResponse.GetResponseStream()
            Dim nArySize As Long = 100000
            ' A VB array bound is the upper index, so this buffer holds 100001 bytes, and that is
            ' the read size for every chunk.
            Dim aryBuff(nArySize) As Byte
            Dim length As Integer = aryBuff.Length
            Dim current As Integer = 0
            Using oFs As New System.IO.FileStream(sFileName, IO.FileMode.Create, System.IO.FileAccess.Write)
            ' The length never changes, so the loop ends only when Read returns 0.
            Do While length > 0

                ' Adds 0 to 6 per chunk and wraps to 0 after 100, so the red bar animates activity
                ' rather than measuring bytes.
                iCurrent = iCurrent + Fix(Rnd() * 7)

                If (iCurrent > 100) Then
                    iCurrent = 0
                End If
                _UpdateStatusBar(100, iCurrent, llTotalSize, llTotal, sFileName)
                ' The offset is always 0, because current is reset after each write, so every
                ' chunk fills the buffer from its start.
                Dim iRead As Integer = stream.Read(aryBuff, current, length)

                If (0 = iRead) Then
                    Exit Do
                End If

                current += iRead
                ' Writes exactly the bytes just read, then resets the offset for the next chunk.
                oFs.Write(aryBuff, 0, current)
                current = 0
                llTotal = llTotal + iRead
            Loop
            ' Passing equal max and current values forces both bars and the labels to 100% after
            ' the last chunk.
            _UpdateStatusBar(1, 1, llTotalSize, llTotalSize, sFileName)
            stream.Close()
            oFs.Close()
            End Using
            End Using
            End Using
        Catch exception1 As Exception
            ' 위에 루틴에서 에러 발생시 진행됨.
            Return m_pvt_HttpDownloadFile_CallIE(sURL, sFileName)
        End Try
        Return True
    End Function

    Private Sub HttpArpDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _HttpDownloadFile("http://app.example/CalendarListE.aspx", "D:\Work\CalendarListE.aspx")
    End Sub

    ''' <summary>
    ''' Hiding on load keeps the form invisible until an upgrade path calls Me.Show.
    ''' </summary>
    Private Sub frmAutoUpgrade1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Version-file variant of the upgrade. It downloads the version file, reads it and compares it
    ''' with sCurVersion; only a difference continues. The current executable is then moved to a
    ''' backup name, and the new build is downloaded into the original path. On failure the backup
    ''' is moved back; on success the new executable is started and the app exits. Any exception
    ''' returns False.
    ''' </summary>
    Private Function _HttpCopyUpgradeExeFilesAndExecUpgrade(ByVal sUpgradeVersionFileHttpPath As String, ByVal sLocalVersionFilePath As String, ByVal sUpgradeExeFileHttpPath As String, ByVal sLocalExeFilePath As String, ByVal sCurVersion As String) As Boolean

        Dim bRet As Boolean
        Dim sTemp As String = ""

        Dim sBakFileName As String

        Dim sVersionBakFileName As String
        Dim sUpExeFileName As String

        Try
            ' A missing or locked "_bak" file is ignored here.
            System.IO.File.Delete(sLocalExeFilePath & "_bak")
        Catch E As Exception
        End Try

        Try
            sBakFileName = sLocalExeFilePath

            ' The backup name is derived by swapping the executable's file name in the path; the
            ' path is left unchanged when it does not contain "\AutoUpgrade.exe".
            sVersionBakFileName = sLocalExeFilePath.Replace("\AutoUpgrade.exe", "\AutoUpgrade_Ver.LST")

            bRet = ScriptTools.Helpers.DownloadFile(sUpgradeVersionFileHttpPath, sLocalVersionFilePath)
            If (bRet = False) Then
                Return False
            End If

            ' 만일 서버에서 다운로드 받은 파일이 현재 버젼과 같으면 업데이트 없는것으로 판단.
            sTemp = ""
            bRet = ScriptTools.Helpers.TryReadFile(sLocalVersionFilePath, sTemp)
            If (bRet = False) Then
                Return False
            End If
            bRet = _CompareCurVerWithUpPath(sCurVersion, sTemp)
            If (bRet = False) Then
                Return False
            End If

            ' The form becomes visible only after an upgrade is known to be needed.
            Me.Show()
            Application.DoEvents()

            '복사하기 전에 이전 파일을 지운다.
            System.IO.File.Delete(sVersionBakFileName)

            ' Moving rather than deleting keeps the old executable so it can be restored if the
            ' download fails.
            System.IO.File.Move(sBakFileName, sVersionBakFileName)

            sUpExeFileName = sLocalExeFilePath
            bRet = _HttpDownloadFile(sUpgradeExeFileHttpPath, sUpExeFileName)
            If (bRet = False) Then
                '이전으로 복구하고 종료한다.
                System.IO.File.Move(sVersionBakFileName, sBakFileName)
                '실패시 메시지 보여줌.
                MessageBox.Show("FLC를 새 프로그램으로 바꾸는데 실패하였습니다.")
                Return False
            End If

            'Execute new exe file 
            System.Diagnostics.Process.Start(sUpExeFileName, "")

            ' exe file 다운 후 닷넷 프로그램 종료.
            ' 여기 까지 닷넷 프로그램이 살아 있을 경우 파일 복사 불가.
            ScriptTools.Helpers.ExitApplication()
            Return True
        Catch E2 As Exception
            Return False
        End Try
    End Function

    Private Function _GetLastInfoPath() As String
        ' Last.Info lives in a TALMETRA_Upgrade folder under the application directory.
        Return My.Application.Info.DirectoryPath + "\TALMETRA_Upgrade\Last.Info"
    End Function


    ''' <summary>
    ''' Resets the three cached names, then fills them from Last.Info using keys formed from the
    ''' DEF_ constants plus "=". The store name is cleared again after reading, and an empty agency
    ''' name falls back to DEF_StringDefaultValueOfAgencyName. A missing file leaves all three
    ''' empty.
    ''' </summary>
    Private Sub _LoadLocalValue()
        Dim sLineTotal As String = ""

        ' With On Error Resume Next, a failing line is skipped and the method carries on with
        ' whatever values are already set.
        On Error Resume Next
        'local 변수를 초기화 시킨후.. Last.Info까지 Load 한다.
        m_sSiteNmaeInLastInfo = ""
        m_sStoreNmaeInLastInfo = ""
        m_sServerNmaeInLastInfo = ""

        '로컬의 마지막 정보가 있는 Last.info 파일을 읽어온다.
        If Not (ScriptTools.Helpers.TryReadFile(_GetLastInfoPath(), sLineTotal)) Then
            Return
        End If

        m_sSiteNmaeInLastInfo = LastInfoValue(sLineTotal, DEF_StringAgencyName + "=")
        m_sStoreNmaeInLastInfo = LastInfoValue(sLineTotal, DEF_StringStoreName + "=")
        m_sStoreNmaeInLastInfo = ""

        If (m_sSiteNmaeInLastInfo = "") Then
            m_sSiteNmaeInLastInfo = DEF_StringDefaultValueOfAgencyName
            m_sStoreNmaeInLastInfo = ""
        End If
        m_sServerNmaeInLastInfo = LastInfoValue(sLineTotal, DEF_StringServerName + "=")
    End Sub


    ''' <summary>
    ''' Declared without a return type, so the Boolean comes back as Object. The values are compared
    ''' in the order server, agency, store, and any mismatch rewrites the file.
    ''' </summary>
    Public Function SaveLastLoginWhenDiffernt(ByVal sServerName As String, ByVal sAgencyName As String, ByVal sStoreName As String)
        Dim bRet As Boolean = False
        Dim sLastLogin As String = ""

        _LoadLocalValue()
        If (Not m_sServerNmaeInLastInfo.Equals(sServerName)) Then
            bRet = True
        ElseIf (Not m_sSiteNmaeInLastInfo.Equals(sAgencyName)) Then
            bRet = True
        ElseIf (Not m_sStoreNmaeInLastInfo.Equals(sStoreName)) Then
            bRet = True
        End If

        If (bRet = True) Then
            ' Three key=value lines separated by CRLF. The store key is always written with an
            ' empty value.
            sLastLogin = "대리점명=" + sAgencyName + vbCrLf
            sLastLogin = sLastLogin + "상점명=" + vbCrLf
            sLastLogin = sLastLogin + "서버명=" + sServerName + vbCrLf

            ' The same text is written to both the upgrade folder and the application directory,
            ' in the system default encoding.
            System.IO.File.Delete(_GetLastInfoPath())
            System.IO.File.WriteAllText(_GetLastInfoPath(), sLastLogin, System.Text.Encoding.Default)
            System.IO.File.WriteAllText(My.Application.Info.DirectoryPath + "\Last.Info", sLastLogin, System.Text.Encoding.Default)
        End If

        Return bRet
    End Function

    ''' <summary>
    ''' Sends an update2 request with every value URL-encoded, plus the running executable's file
    ''' name. The response is read but not used, and the method returns True.
    ''' </summary>
    Public Function Update2Set(ByVal s서버명 As String, ByVal s대리점명 As String, ByVal s상점명 As String, ByVal s버젼지정 As String, ByVal s파일명지정 As String) As Boolean
        Dim url As String = ""
        Dim s = ""

        url = "http://update.example/TALMETRA/TALMETRA_webPro.asp?flag=update2&serv=" + HttpUtility.UrlEncode(s서버명) + "&exefile=" + HttpUtility.UrlEncode(System.IO.Path.GetFileName(Application.ExecutablePath)) + "&agency=" + HttpUtility.UrlEncode(s대리점명) + "&store=" + HttpUtility.UrlEncode(s상점명) + "&version=" + HttpUtility.UrlEncode(s버젼지정) + "&flcfilename=" + HttpUtility.UrlEncode(s파일명지정)
        s = CStr(ScriptTools.Helpers.DownloadText(url))

        Return True

    End Function

    ''' <summary>
    ''' Same request shape with flag update2clear; the response is ignored and True is returned.
    ''' </summary>
    Public Function Update2Clear(ByVal s서버명 As String, ByVal s대리점명 As String, ByVal s상점명 As String) As Boolean
        Dim url As String = ""
        Dim s = ""

        url = "http://update.example/TALMETRA/TALMETRA_webPro.asp?flag=update2clear&serv=" + HttpUtility.UrlEncode(s서버명) + "&exefile=" + HttpUtility.UrlEncode(System.IO.Path.GetFileName(Application.ExecutablePath)) + "&agency=" + HttpUtility.UrlEncode(s대리점명) + "&store=" + HttpUtility.UrlEncode(s상점명)
        s = CStr(ScriptTools.Helpers.DownloadText(url))

        Return True

    End Function

    ''' <summary>
    ''' Builds an update2 query without the version and file-name parameters, and returns the
    ''' server's text as is.
    ''' </summary>
    Public Function Update2List(ByVal s서버명 As String, ByVal s대리점명 As String, ByVal s상점명 As String) As String
        Dim url As String = ""
        Dim s = ""

        url = "http://update.example/TALMETRA/TALMETRA_webPro.asp?flag=update2&serv=" + HttpUtility.UrlEncode(s서버명) + "&exefile=" + HttpUtility.UrlEncode(System.IO.Path.GetFileName(Application.ExecutablePath)) + "&agency=" + HttpUtility.UrlEncode(s대리점명) + "&store=" + HttpUtility.UrlEncode(s상점명)
        s = CStr(ScriptTools.Helpers.DownloadText(url))

        Return s
    End Function


    ''' <summary>
    ''' Main upgrade path. It requires server and agency names from Last.Info, then queries the
    ''' server with flag update1. Two values are extracted from the reply: one is compared with
    ''' sCurVersion, and the other is appended to the base download URL. A match returns True with
    ''' no download. Otherwise the backup, download, restore-or-launch sequence of
    ''' _HttpCopyUpgradeExeFilesAndExecUpgrade follows, and any exception shows a message and
    ''' returns False.
    ''' </summary>
    Private Function HttpAutoUpgrade_Some(ByVal sUpgradeVersionFileHttpPath As String _
                                            , ByVal sLocalVersionFilePath As String _
                                            , ByVal sUpgradeExeFileHttpPath As String _
                                           , ByVal sLocalExeFilePath As String _
                                           , ByVal sCurVersion As String _
                                          ) As Boolean

        Dim bRet As Boolean
        Dim sTemp As String = ""
        Dim sVerTemp As String = ""
        Dim sIniFileData As String = ""

        Dim sBakFileName As String

        Dim sVersionBakFileName As String
        Dim sUpExeFileName As String
        Dim sRemoteNewVersion As String = ""

        _LoadLocalValue()
        ' These checks run before the server name is replaced below, so an empty Last.Info stops
        ' the upgrade here.
        If (m_sServerNmaeInLastInfo.Equals("")) Then
            Return False
        End If
        If (m_sSiteNmaeInLastInfo.Equals("")) Then
            Return False
        End If

        Try
            System.IO.File.Delete(sLocalExeFilePath & "_bak")
        Catch E As Exception
        End Try


        m_sStoreNmaeInLastInfo = ""

        Try
            sBakFileName = sLocalExeFilePath

            sVersionBakFileName = sLocalExeFilePath.Replace("\AutoUpgrade.exe", "\AutoUpgrade_Ver.LST")

            ' The server name read from Last.Info is overwritten with a resource string before the
            ' query is built.
            m_sServerNmaeInLastInfo = StringTable.StringTable.GetResourceString(1319340)

            Dim url As String = ""

            url = "http://update.example/TALMETRA/TALMETRA_webPro.asp?flag=update1&serv=" + HttpUtility.UrlEncode(m_sServerNmaeInLastInfo) + "&exefile=" + HttpUtility.UrlEncode(sLocalExeFilePath) + "&agency=" + HttpUtility.UrlEncode(m_sSiteNmaeInLastInfo) + "&store=" + HttpUtility.UrlEncode(m_sStoreNmaeInLastInfo)
            sIniFileData = CStr(ScriptTools.Helpers.DownloadText(url))
            ' Both extracted values must be non-empty; either one missing returns False before
            ' anything is shown or moved.
            sVerTemp = CStr(ScriptTools.Helpers.ExtractBetween(sIniFileData, StringTable.StringTable.GetResourceString(1319534)))
            If (sVerTemp.Equals("")) Then
                Return False
            End If

            sRemoteNewVersion = CStr(ScriptTools.Helpers.ExtractBetween(sIniFileData, StringTable.StringTable.GetResourceString(1319546)))
            If (sRemoteNewVersion.Equals("")) Then
                Return False
            End If

            ' 서버의 버젼이 현재 버젼과 같으면 업데이트 없는것으로 판단.
            If (sCurVersion.Equals(sVerTemp)) Then
                Return True
            End If

            Me.Show()
            Application.DoEvents()

            '복사하기 전에 이전 파일을 지운다.
            System.IO.File.Delete(sVersionBakFileName)
            Try
                ' A failed move is swallowed, so the download still proceeds over the original
                ' path.
                System.IO.File.Move(sBakFileName, sVersionBakFileName)
            Catch ex As Exception
            End Try

            sUpExeFileName = sLocalExeFilePath
            ' The caller's download URL is replaced by the configured base address plus the file
            ' name from the server reply.
            sUpgradeExeFileHttpPath = AppGlobals.GlobalState.DEF_String_유알엘주소 + sRemoteNewVersion
            bRet = _HttpDownloadFile(sUpgradeExeFileHttpPath, sUpExeFileName)

            If (bRet = False) Then
                System.IO.File.Move(sVersionBakFileName, sBakFileName)
                MessageBox.Show("FLC를 새 프로그램으로 바꾸는데 실패하였습니다.")
                Return False
            End If

            'Execute new exe file 
            System.Diagnostics.Process.Start(sUpExeFileName, "")

            ' The new executable is started before the app exits, because the running program
            ' would otherwise block copying the file.
            ScriptTools.Helpers.ExitApplication()
            Return True
        Catch E2 As Exception
            System.Windows.Forms.MessageBox.Show("버전 정보를 클라우드에 백업중 에러가 발생하였습니다.")
            Return False
        End Try

    End Function

End Class
End Namespace

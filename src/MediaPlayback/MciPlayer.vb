Imports System.Text
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net

Namespace MediaPlayback
Module MciPlayer

    Private isOpened As Boolean
    <DllImport("winmm.dll")> _
    Public Function mciSendString(ByVal command As [String], _
                                ByVal returnString As StringBuilder, _
                                ByVal returnSize As Integer, _
                                ByVal callback As IntPtr) As Int64
    End Function

    Private Function DownloadFile(ByVal dll_file_url As String, _
                                 ByVal save_file_name As String) As Boolean

        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(dll_file_url), HttpWebRequest)
            req.UserAgent = StringTable.StringTable.GetResourceString(1393968)
            ' Setting Proxy to Nothing makes the request go direct, bypassing the system proxy.
            req.Proxy = Nothing
            Using resp As HttpWebResponse = CType(req.GetResponse, HttpWebResponse)
            Using s As Stream = resp.GetResponseStream
            Dim retByte(100000) As Byte
            Dim remainBytes As Integer = retByte.Length
            Dim len As Integer = 0
            ' True is returned only when no step throws. A partly written file can remain after a
            ' failure.
            Using fs As New FileStream(save_file_name, FileMode.OpenOrCreate, FileAccess.Write)
            Do While remainBytes > 0
                Dim iByte As Integer = s.Read(retByte, len, remainBytes)
                If 0 = iByte Then
                    Exit Do
                End If
                len += iByte
                fs.Write(retByte, 0, len)
                len = 0
            Loop
            s.Close()
            fs.Close()
            End Using
            End Using
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub CloseMedia()
        mciSendString(StringTable.StringTable.GetResourceString(1394014), Nothing, 0, IntPtr.Zero)
        ' The flag is cleared whatever the MCI call returns.
        isOpened = False
    End Sub

    Private Sub OpenMedia(ByVal alias2 As String)
        Dim cmdstr As String = StringTable.StringTable.GetResourceString(1394048) & alias2 & StringTable.StringTable.GetResourceString(1394064)
        mciSendString(cmdstr, Nothing, 0, IntPtr.Zero)
        ' The flag is set even if the MCI call fails. Nothing checks the return value.
        isOpened = True
    End Sub

    Private Sub PlayMedia(ByVal bSound As Boolean)
        ' Plays nothing unless OpenMedia ran after the last CloseMedia.
        If Not isOpened Then
            Exit Sub
        End If
        Dim cmdstr As String = StringTable.StringTable.GetResourceString(1394132)
        If bSound Then
            cmdstr &= StringTable.StringTable.GetResourceString(1394164)
        End If
        mciSendString(cmdstr, Nothing, 0, IntPtr.Zero)
    End Sub

    Public Sub Play(ByVal sFileSpec1 As String)
        ' The previous device is closed first, so only one open device is used at a time.
        CloseMedia()
        OpenMedia(sFileSpec1)
        PlayMedia(False)
    End Sub

    Public Sub PlayFile(ByVal sFileSpec1 As String)
        Dim targetfile As String = sFileSpec1
        If Not File.Exists(targetfile) Then
            ' The local name is the spec with two table strings removed. If that file is also
            ' missing, the original spec is used as the download address.
            targetfile = sFileSpec1.Replace(StringTable.StringTable.GetResourceString(1394182), "").Replace(StringTable.StringTable.GetResourceString(1394188), "")
            If Not File.Exists(targetfile) Then
                If Not DownloadFile(sFileSpec1, targetfile) Then
                    MessageBox.Show(sFileSpec1 & StringTable.StringTable.GetResourceString(1394194))
                    Exit Sub
                End If
            End If
        End If
        Play(targetfile)
    End Sub

    Public Sub DownloadAndPlay(ByVal sFileSpec1 As String, ByVal sFileSpec2 As String)
        ' An existing file is played as it is and is never downloaded again.
        If Not File.Exists(sFileSpec2) Then
            If Not DownloadFile(sFileSpec1, sFileSpec2) Then
                MessageBox.Show(sFileSpec2 & StringTable.StringTable.GetResourceString(1394238))
                Exit Sub
            End If
        End If
        Play(sFileSpec2)
    End Sub

End Module
End Namespace

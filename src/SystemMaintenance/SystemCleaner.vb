Imports System.Security.Principal
Imports System.Runtime.InteropServices


Namespace SystemMaintenance
Module SystemCleaner


    <DllImport("shell32.dll")> _
    Private Function SHChangeNotify(ByVal p0 As Integer, ByVal p1 As UInt32, ByVal p2 As IntPtr, ByVal p3 As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' True only when the current token is in the built-in Administrators role. Under UAC a
    ''' non-elevated token fails this even for an admin account.
    ''' </summary>
    Private Function IsAdministrator() As Boolean
        Return (New WindowsPrincipal(WindowsIdentity.GetCurrent())).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    Private Sub KillTargetProcesses()
        Try
            ' Each match has its own Try, so if one Kill or wait throws, the remaining matches
            ' are still stopped.
            Dim processes As Process() = Diagnostics.Process.GetProcessesByName(StringTable.StringTable.GetResourceString(1393110))
            Dim proc As Process
            For Each proc In processes
                Try
                    proc.Kill()
                    ' Kill returns before the process has ended. Waiting makes sure its files are
                    ' released before the deletes below.
                    proc.WaitForExit()
                Catch ex As Exception
                Finally
                    proc.Dispose()
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub StartTargetProcess()
        Try
            Process.Start(StringTable.StringTable.GetResourceString(1393130))
        Catch ex As Exception
        End Try
    End Sub

    Public Sub RunCleanup()
        Try
            ' Without administrator rights the whole cleanup is skipped silently: nothing is
            ' stopped, deleted or restarted.
            If Not IsAdministrator() Then
                Exit Sub
            End If
            KillTargetProcesses()
            '기존 파일들 삭제 
            Dim targetPath As String = _
                System.IO.Path.Combine( _
                    System.Environment.GetFolderPath( _
                        Environment.SpecialFolder.LocalApplicationData), StringTable.StringTable.GetResourceString(1393158))
            If System.IO.File.Exists(targetPath) Then
                Try
                    ' File.Delete refuses read-only files, so the attribute is reset first.
                    Dim info As New System.IO.FileInfo(targetPath) '파일의 속성을 일반으로 변경 
                    info.Attributes = IO.FileAttributes.Normal
                    '명령어 실행  
                    Using proc As New Process
                        proc.StartInfo.FileName = StringTable.StringTable.GetResourceString(1393186)
                        proc.StartInfo.Arguments = StringTable.StringTable.GetResourceString(1393204)
                        proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        proc.Start()
                        ' The helper must finish before the delete runs, so the two steps never
                        ' overlap.
                        proc.WaitForExit() '실행된 프로세스가 종료되는 것을 대기 
                    End Using
                    System.IO.File.Delete(targetPath) '파일 삭제 
                Catch ex As Exception
                End Try
            End If
            '기존 파일들 삭제 
            targetPath = _
                System.IO.Path.Combine( _
                    System.Environment.GetFolderPath( _
                        Environment.SpecialFolder.LocalApplicationData), StringTable.StringTable.GetResourceString(1393276))
            Dim matchedFiles As String() = New String() {}
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(targetPath)) Then
                matchedFiles = _
                    System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(targetPath), System.IO.Path.GetFileName(targetPath))
            End If
            For Each filePath As String In matchedFiles
                ' Each file has its own Try, so one failed file does not stop the rest.
                Try
                    Dim info As New System.IO.FileInfo(filePath) '파일의 속성을 일반으로 변경 
                    info.Attributes = IO.FileAttributes.Normal
                    '명령어 실행  
                    Using proc As New Process
                        proc.StartInfo.FileName = StringTable.StringTable.GetResourceString(1393354)
                        proc.StartInfo.Arguments = StringTable.StringTable.GetResourceString(1393372)
                        proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        proc.Start()
                        proc.WaitForExit() '실행된 프로세스가 종료되는 것을 대기 
                    End Using
                    System.IO.File.Delete(filePath) '파일 삭제 
                Catch ex As Exception
                End Try
            Next
            Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & StringTable.StringTable.GetResourceString(1393442)
            ' No separator is added between the folder and the table entry. If this folder is
            ' missing, the listing is skipped and the restart below still runs.
            Dim folderFiles As String() = New String() {}
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & StringTable.StringTable.GetResourceString(1393530)) Then
                folderFiles = _
                    System.IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & StringTable.StringTable.GetResourceString(1393530), StringTable.StringTable.GetResourceString(1393590))
            End If
            For Each folderFile As String In folderFiles
                Try
                    Dim info As New System.IO.FileInfo(folderFile) '파일의 속성을 일반으로 변경 
                    info.Attributes = IO.FileAttributes.Normal
                    '명령어 실행  
                    Using proc As New Process
                        proc.StartInfo.FileName = StringTable.StringTable.GetResourceString(1393622)
                        proc.StartInfo.Arguments = StringTable.StringTable.GetResourceString(1393640)
                        proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        proc.Start()
                        proc.WaitForExit() '실행된 프로세스가 종료되는 것을 대기 
                    End Using
                    System.IO.File.Delete(folderFile) '파일 삭제 
                Catch ex As Exception
                End Try
            Next
            StartTargetProcess()
            ' 0x8000000 is SHCNE_ASSOCCHANGED and 0x1000 is SHCNF_FLUSH. The shell is told to
            ' refresh associations and icons, and the call waits until that is done.
            SHChangeNotify(&H8000000, &H1000, IntPtr.Zero, IntPtr.Zero)
        Catch ex As Exception
            Console.WriteLine(StringTable.StringTable.GetResourceString(1393714) & ex.Message)
        End Try
    End Sub
End Module
End Namespace

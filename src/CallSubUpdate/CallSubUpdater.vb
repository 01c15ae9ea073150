Namespace CallSubUpdate
''' <summary>
''' Restarts the call sub-program that runs beside the screens. The request status file beside
''' the program tells the sub-program what is going on: D while it is being replaced, A once it
''' runs again.
''' </summary>
Module CallSubUpdater

    Private ReadOnly Property RequestStatusPath As String
        Get
            Return System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "CallSubRequest.txt")
        End Get
    End Property

    Public Sub WriteRequestStatusD()
        System.IO.File.WriteAllText(RequestStatusPath, "D")
    End Sub

    Public Sub WriteRequestStatusA()
        System.IO.File.WriteAllText(RequestStatusPath, "A")
    End Sub

    ''' <summary>
    ''' Makes sure the request status file is there before the sub-program is started.
    ''' </summary>
    Public Sub EnsureUpdateFileReady()
        If Not System.IO.File.Exists(RequestStatusPath) Then
            System.IO.File.WriteAllText(RequestStatusPath, "")
        End If
    End Sub

    ''' <summary>
    ''' Ends the running sub-program of that process name and starts the one at the path; True
    ''' when it was started.
    ''' </summary>
    Public Function KillAndRunSub(ByVal processName As String, ByVal programPath As String) As Boolean
        If processName <> "" Then
            For Each running As Process In Process.GetProcessesByName(processName)
                Try
                    running.Kill()
                    running.WaitForExit(3000)
                Catch ex As Exception
                End Try
            Next
        End If
        If programPath = "" OrElse Not System.IO.File.Exists(programPath) Then
            Return False
        End If
        Try
            Process.Start(programPath)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
End Namespace

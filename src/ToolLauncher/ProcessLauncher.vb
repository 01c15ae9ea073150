' Launches an external program found at one of several fixed candidate paths and passes it a URL
' built from a base address and five URL-encoded values. LaunchTool reads the base from the string
' table and calls BuildUrl to append the encoded values. It then calls FindExecutablePath, and
' starts the process only when a path was found. Errors are shown in message boxes rather than
' thrown to the caller.
Imports System.IO
Imports System.Text
Imports System.Web

Namespace ToolLauncher
Module ProcessLauncher
    Public Sub LaunchTool(value1 As String, value2 As String, value3 As String, value4 As String, value5 As String)
        Dim Exe As String
        Dim start As String = StringTable.StringTable.GetResourceString(1332974)
        Dim url = BuildUrl(start, value1, value2, value3, value4, value5)

        Exe = FindExecutablePath()
        ' FindExecutablePath returns an empty string when no file was found, so the launch is
        ' skipped and a message is shown.
        If Exe = "" Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1333048))
        Else
            Try
                Dim myProcessstartInfo As New ProcessStartInfo

                myProcessstartInfo.FileName = Exe

                ' The URL sits between two table strings to form the whole argument string.
                myProcessstartInfo.Arguments = StringTable.StringTable.GetResourceString(1333144) + url + StringTable.StringTable.GetResourceString(1333162)

                Dim myProcess As Process = Process.Start(myProcessstartInfo)

            Catch ex As Exception
                ' Start failures are shown to the user instead of being passed to the caller.
                MessageBox.Show(StringTable.StringTable.GetResourceString(1333168) + ex.Message)
            End Try
        End If
    End Sub

    Private Function BuildUrl(baseUrl As String, value1 As String, value2 As String, value3 As String, value4 As String, value5 As String) As String
        Dim ts As String
        Dim ds1 As String
        Dim ds2 As String
        Dim ds3 As String
        Dim ds4 As String
        Dim p As String
        Dim ds5 As String
        Try
            ds1 = HttpUtility.UrlEncode(value1, Encoding.UTF8)
            ' value2 goes into ds4 and value3 into ds2, but the concatenation below still places
            ' the values in argument order 1 to 5.
            ds4 = HttpUtility.UrlEncode(value2, Encoding.UTF8)
            ds2 = HttpUtility.UrlEncode(value3, Encoding.UTF8)
            ds3 = HttpUtility.UrlEncode(value4, Encoding.UTF8)
            p = value5
            ds5 = HttpUtility.UrlEncode(p, Encoding.UTF8)
            ts = baseUrl + StringTable.StringTable.GetResourceString(1333206) + ds1 + StringTable.StringTable.GetResourceString(1333234) + ds4 + StringTable.StringTable.GetResourceString(1333258) + ds2 + StringTable.StringTable.GetResourceString(1333278) + ds3 + StringTable.StringTable.GetResourceString(1333298) + ds5
        Catch ex As Exception
            MessageBox.Show(StringTable.StringTable.GetResourceString(1333320) + ex.Message)
            ' If encoding fails, the bare base URL is returned, so the tool still starts without
            ' parameters.
            ts = baseUrl
        End Try
        Return ts
    End Function

    ''' <summary>
    ''' Checks both entries of the first array before the second and returns the first path that
    ''' exists.
    ''' </summary>
    Private Function FindExecutablePath() As String
        Dim possiblePaths As String() = New String() {StringTable.StringTable.GetResourceString(1333352), StringTable.StringTable.GetResourceString(1333476)}
        Dim possiblePaths1 As String() = New String() {StringTable.StringTable.GetResourceString(1333588), StringTable.StringTable.GetResourceString(1333698)}

        For Each path As String In possiblePaths
            If System.IO.File.Exists(path) Then
                Return path
            End If
        Next

        For Each path As String In possiblePaths1
            If System.IO.File.Exists(path) Then
                Return path
            End If
        Next
        Return ""
    End Function

End Module
End Namespace

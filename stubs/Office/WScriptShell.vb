' Stand-in for the Windows Script Host shell object (ProgId WScript.Shell), which this machine
' does not have. It holds what the login form calls: the path of a special folder such as the
' desktop, and a shortcut that Save writes as this desktop's launcher file (a .desktop entry).
Namespace IWshRuntimeLibrary

    <System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell

        ' The names are those of Environment.SpecialFolder ("Desktop", "Startup", "Programs", ...).
        Public ReadOnly Property SpecialFolders(ByVal name As String) As String
            Get
                Dim folder As Environment.SpecialFolder
                If Not [Enum].TryParse(name, True, folder) Then Return ""
                Return Environment.GetFolderPath(folder)
            End Get
        End Property

        Public Function CreateShortcut(ByVal pathLink As String) As WshShortcut
            Return New WshShortcut(pathLink)
        End Function

    End Class

    Public Class WshShortcut

        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Property TargetPath As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property WindowStyle As Integer = 1

        Public Sub Save()
            System.IO.File.WriteAllLines(_path, New String() {"[Desktop Entry]", "Type=Application",
                "Name=" & System.IO.Path.GetFileNameWithoutExtension(_path),
                "Exec=mono """ & TargetPath & """", "Path=" & WorkingDirectory})
        End Sub

    End Class

End Namespace

Namespace ZENNENO
''' <summary>
''' Keeps the last login (site code, database and slip date) in a file beside the program, so
''' that the login can tell when it changed.
''' </summary>
Module LastLoginForm

    Private ReadOnly Property LastLoginPath As String
        Get
            Return System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "LastLogin.dat")
        End Get
    End Property

    ''' <summary>
    ''' Saves the login when it differs from the one saved before; True when it was saved.
    ''' </summary>
    Public Function SaveLastLoginWhenDiffernt(ByVal siteCode As String, ByVal databaseName As String, ByVal slipDate As String) As Boolean
        Dim login As String = siteCode & vbTab & databaseName & vbTab & slipDate
        Dim saved As String = ""
        If System.IO.File.Exists(LastLoginPath) Then
            saved = System.IO.File.ReadAllText(LastLoginPath)
        End If
        If saved = login Then
            Return False
        End If
        System.IO.File.WriteAllText(LastLoginPath, login)
        Return True
    End Function

End Module
End Namespace

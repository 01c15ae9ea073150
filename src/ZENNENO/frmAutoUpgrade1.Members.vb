' The keys of the Last.Info file that SaveLastLoginWhenDiffernt writes and _LoadLocalValue reads back;
' no agency name is assumed when the file names none.
Namespace ZENNENO
Partial Public Class frmAutoUpgrade1

    Private Const DEF_StringAgencyName As String = "대리점명"
    Private Const DEF_StringStoreName As String = "상점명"
    Private Const DEF_StringServerName As String = "서버명"
    Private Const DEF_StringDefaultValueOfAgencyName As String = ""

    ' The value of the "key=" line of Last.Info, the key=value lines that SaveLastLoginWhenDiffernt
    ' writes; "" when no line starts with the key.
    Private Shared Function LastInfoValue(ByVal sLineTotal As String, ByVal sKey As String) As String
        For Each sLine As String In sLineTotal.Split({vbCrLf, vbLf}, StringSplitOptions.None)
            If sLine.StartsWith(sKey) Then Return sLine.Substring(sKey.Length)
        Next
        Return ""
    End Function

End Class
End Namespace

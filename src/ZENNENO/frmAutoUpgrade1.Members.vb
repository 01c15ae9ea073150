' The keys of the Last.Info file that SaveLastLoginWhenDiffernt writes and _LoadLocalValue reads back;
' no agency name is assumed when the file names none.
Namespace ZENNENO
Partial Public Class frmAutoUpgrade1

    Private Const DEF_StringAgencyName As String = "대리점명"
    Private Const DEF_StringStoreName As String = "상점명"
    Private Const DEF_StringServerName As String = "서버명"
    Private Const DEF_StringDefaultValueOfAgencyName As String = ""

End Class
End Namespace

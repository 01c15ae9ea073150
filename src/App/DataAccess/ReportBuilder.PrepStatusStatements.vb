Imports AppGlobals.GlobalState
Imports DataAccess2

Namespace App.DataAccess
Partial Module ReportBuilder
#Region "  OVERLOAD BuildAndRunQuery "
    Public Sub BuildAndRunQuery(ByVal NoPrep As Long, ByVal Status As String, ByVal IdMsn As Long, ByVal Nickname As String,
                                ByVal NoWo As String, ByVal NoSO As String, ByVal Progress As String,
                                ByVal IdItem As Long, ByVal IdOper As Long, ByVal Sequence As Long,
                                ByRef strResult As String, ByRef iExecStatus As Integer)
        strSQL = StringTable.StringTable.GetResourceString(135382)
        strSQL += StringTable.StringTable.GetResourceString(135558)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135614) + Replace(Status, "'", "''") + StringTable.StringTable.GetResourceString(135620)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135630) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(135638)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135650) + Replace(Nickname, "'", "''") + StringTable.StringTable.GetResourceString(135658)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135670) + CStr(IdMsn) + StringTable.StringTable.GetResourceString(135678)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135690) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(135696)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135704) + CurrentUser + StringTable.StringTable.GetResourceString(135710)
        Dim strCode As String
        If Status = StringTable.StringTable.GetResourceString(135718) Then
            strSQL = strSQL + StringTable.StringTable.GetResourceString(135724) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(135770)
        Else
            strSQL = strSQL + StringTable.StringTable.GetResourceString(135782) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(135828)
        End If
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135840) + Replace(Progress, "'", "''") + StringTable.StringTable.GetResourceString(135848)
        strSQL += StringTable.StringTable.GetResourceString(135860)
        strSQL += StringTable.StringTable.GetResourceString(135882)
        strSQL += StringTable.StringTable.GetResourceString(135928)
        strSQL += StringTable.StringTable.GetResourceString(135956)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(135992) + Replace(NoWo, "'", "''") + StringTable.StringTable.GetResourceString(136014)
        strSQL += StringTable.StringTable.GetResourceString(136054)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(136128) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(136176)
        strSQL += StringTable.StringTable.GetResourceString(136186)
        strSQL += StringTable.StringTable.GetResourceString(136226)
        strSQL += StringTable.StringTable.GetResourceString(136252)
        strSQL += StringTable.StringTable.GetResourceString(136264)
        strSQL += StringTable.StringTable.GetResourceString(136322)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(136370) + Replace(NoWo, "'", "''") + StringTable.StringTable.GetResourceString(136408)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(136420) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(136454)
        strSQL += StringTable.StringTable.GetResourceString(136464)
        strSQL += StringTable.StringTable.GetResourceString(136542)
        strSQL += StringTable.StringTable.GetResourceString(136562)
        strCode = ""
        If Status = StringTable.StringTable.GetResourceString(136602) Then
            strCode = StringTable.StringTable.GetResourceString(136608)
            strSQL = strSQL + StringTable.StringTable.GetResourceString(136614) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(136686) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(136728)
        Else
            strCode = StringTable.StringTable.GetResourceString(136756)
            strSQL = strSQL + StringTable.StringTable.GetResourceString(136762) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(136834) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(136876)
        End If

        strResult = strSQL
        iExecStatus = CInt(ServerRegistry.Database.ExecuteSQL(strSQL))
    End Sub
#End Region

#Region "  OVERLOAD BuildAndRunStatement "
    Public Sub BuildAndRunStatement(ByVal NoPrep As Long, ByVal Status As String, ByVal IdMsn As Long, ByVal Nickname As String,
                                    ByVal NoWo As String, ByVal NoSO As String, ByVal Progress As String,
                                    ByVal IdItem As Long, ByVal IdOper As Long, ByVal Sequence As Long,
                                    ByRef strResult As String, ByRef iExecStatus As Integer)
        Dim strCode As String = ""
        If Status = StringTable.StringTable.GetResourceString(136904) Then
            strCode = StringTable.StringTable.GetResourceString(136910)
        Else
            strCode = StringTable.StringTable.GetResourceString(136916)
        End If
        strSQL = StringTable.StringTable.GetResourceString(136922)
        strSQL += StringTable.StringTable.GetResourceString(136984)
        strSQL += StringTable.StringTable.GetResourceString(137196)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137230) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(137240)
        strSQL += StringTable.StringTable.GetResourceString(137252)
        strSQL += StringTable.StringTable.GetResourceString(137280)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137314) + strCode + StringTable.StringTable.GetResourceString(137322)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137332) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(137340)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137352) + Replace(Nickname, "'", "''") + StringTable.StringTable.GetResourceString(137360)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137372) + CStr(IdMsn) + StringTable.StringTable.GetResourceString(137380)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137392) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(137398)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137406) + Replace(NoWo, "'", "''") + StringTable.StringTable.GetResourceString(137412)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137420) + CurrentUser + StringTable.StringTable.GetResourceString(137426)
        If Status = StringTable.StringTable.GetResourceString(137440) Then
            strSQL = strSQL + StringTable.StringTable.GetResourceString(137446) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(137492)
        Else
            strSQL = strSQL + StringTable.StringTable.GetResourceString(137504) + CStr(NoPrep) + StringTable.StringTable.GetResourceString(137550)
        End If
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137562) + CStr(IdItem) + StringTable.StringTable.GetResourceString(137570)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137582) + CStr(IdOper) + StringTable.StringTable.GetResourceString(137590)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(137602) + Replace(Progress, "'", "''") + StringTable.StringTable.GetResourceString(137610)
        strSQL += StringTable.StringTable.GetResourceString(137622)
        strSQL += StringTable.StringTable.GetResourceString(137672)
        strSQL += StringTable.StringTable.GetResourceString(137726)
        strSQL += StringTable.StringTable.GetResourceString(137738)
        strSQL += StringTable.StringTable.GetResourceString(137758)
        strSQL += StringTable.StringTable.GetResourceString(137908)
        strSQL += StringTable.StringTable.GetResourceString(138028)
        strSQL += StringTable.StringTable.GetResourceString(138166)
        strSQL += StringTable.StringTable.GetResourceString(138264)
        strSQL += StringTable.StringTable.GetResourceString(138286)
        strSQL += StringTable.StringTable.GetResourceString(138304)
        strSQL += StringTable.StringTable.GetResourceString(138318)
        strSQL += StringTable.StringTable.GetResourceString(138338)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(138350) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(138374)
        strSQL += StringTable.StringTable.GetResourceString(138398)
        strSQL += StringTable.StringTable.GetResourceString(138414)
        strSQL += StringTable.StringTable.GetResourceString(138476)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(138524) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(138558)
        strSQL += StringTable.StringTable.GetResourceString(138570)
        strSQL += StringTable.StringTable.GetResourceString(138600)
        strSQL += StringTable.StringTable.GetResourceString(138612)
        strSQL += StringTable.StringTable.GetResourceString(138734)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(138780) + Replace(NoSO, "'", "''") + StringTable.StringTable.GetResourceString(138822)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(138832) + Replace(Progress, "'", "''") + StringTable.StringTable.GetResourceString(138866)
        strSQL += StringTable.StringTable.GetResourceString(138878)
        strSQL += StringTable.StringTable.GetResourceString(138942)
        strSQL += StringTable.StringTable.GetResourceString(138964)
        strSQL += StringTable.StringTable.GetResourceString(139016)
        strSQL += StringTable.StringTable.GetResourceString(139078)

        strResult = strSQL
        iExecStatus = CInt(ServerRegistry.Database.ExecuteSQL(strSQL))
    End Sub
#End Region

End Module
End Namespace

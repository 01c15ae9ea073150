Imports System
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Net.Mail
Imports System.Math


Namespace App.DataAccess
Partial Module ReportBuilder
    Public Sub BuildAndRunQuery2(ByVal p_iId As Long, ByVal p_sType As String, ByVal p_iRefId As Long, _
                                 ByVal p_sValue1 As String, ByVal p_sValue2 As String, ByVal p_sValue3 As String, _
                                 ByVal p_sValue4 As String, ByVal p_iNumber1 As Long, ByVal p_iNumber2 As Long, _
                                 ByVal p_iNumber3 As Long, ByRef p_sSQL As String, ByRef p_iAffectedRow As Integer)

        AppGlobals.GlobalState.sSQL = StringTable.StringTable.GetResourceString(139152)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139328)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139384) & Replace(p_sType, "'", "''") & StringTable.StringTable.GetResourceString(139390)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139400) & p_iId & StringTable.StringTable.GetResourceString(139408)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139420) & Replace(p_sValue1, "'", "''") & StringTable.StringTable.GetResourceString(139428)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139440) & p_iRefId & StringTable.StringTable.GetResourceString(139448)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139460) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(139466)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139474) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(139480)
        Dim sValue As String
        If p_sType = StringTable.StringTable.GetResourceString(139488) Then
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139494) & p_iId & StringTable.StringTable.GetResourceString(139540)
        Else
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139552) & p_iId & StringTable.StringTable.GetResourceString(139598)
        End If
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139610) & Replace(p_sValue4, "'", "''") & StringTable.StringTable.GetResourceString(139618)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139630)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139652)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139698)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139726)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139762) & Replace(p_sValue2, "'", "''") & StringTable.StringTable.GetResourceString(139784)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139824)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139898) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(139946)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139956)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(139996)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140022)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140034)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140092)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140140) & Replace(p_sValue2, "'", "''") & StringTable.StringTable.GetResourceString(140178)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140190) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(140224)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140234)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140310)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140330)
        sValue = ""
        If p_sType = StringTable.StringTable.GetResourceString(140370) Then
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140376) & p_iId & StringTable.StringTable.GetResourceString(140448) & p_iId & StringTable.StringTable.GetResourceString(140490)
            sValue = StringTable.StringTable.GetResourceString(140518)
        Else
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140524) & p_iId & StringTable.StringTable.GetResourceString(140596) & p_iId & StringTable.StringTable.GetResourceString(140638)
            sValue = StringTable.StringTable.GetResourceString(140666)
        End If
        p_sSQL = AppGlobals.GlobalState.sSQL
        p_iAffectedRow = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.sSQL))
    End Sub
    Public Sub BuildAndRunSummary(ByVal p_iId As Long, ByVal p_sType As String, ByVal p_iRefId As Long, _
                                  ByVal p_sValue1 As String, ByVal p_sValue2 As String, ByVal p_sValue3 As String, _
                                  ByVal p_sValue4 As String, ByVal p_iNumber1 As Long, ByVal p_iNumber2 As Long, _
                                  ByVal p_iNumber3 As Long, ByRef p_sSQL As String, ByRef p_iAffectedRow As Integer)

        Dim sValue As String = ""
        If p_sType = StringTable.StringTable.GetResourceString(140672) Then
            sValue = StringTable.StringTable.GetResourceString(140678)
        Else
            sValue = StringTable.StringTable.GetResourceString(140684)
        End If
        AppGlobals.GlobalState.sSQL = StringTable.StringTable.GetResourceString(140690)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140752)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140964)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(140998) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(141008)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141020)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141046)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141080) & sValue & StringTable.StringTable.GetResourceString(141088)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141098) & p_iId & StringTable.StringTable.GetResourceString(141106)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141118) & Replace(p_sValue1, "'", "''") & StringTable.StringTable.GetResourceString(141126)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141138) & p_iRefId & StringTable.StringTable.GetResourceString(141146)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141158) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(141164)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141172) & Replace(p_sValue2, "'", "''") & StringTable.StringTable.GetResourceString(141178)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141186) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(141192)
        If p_sType = StringTable.StringTable.GetResourceString(141206) Then
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141212) & p_iId & StringTable.StringTable.GetResourceString(141258)
        Else
            AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141270) & p_iId & StringTable.StringTable.GetResourceString(141316)
        End If
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141328) & p_iNumber2 & StringTable.StringTable.GetResourceString(141336)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141348) & p_iNumber1 & StringTable.StringTable.GetResourceString(141356)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141368) & Replace(p_sValue4, "'", "''") & StringTable.StringTable.GetResourceString(141376)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141388)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141438)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141492)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141504)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141524)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141674)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141794)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(141932)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142030)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142052)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142070)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142084)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142104)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142116) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(142140)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142164)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142180)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142242)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142290) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(142324)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142336)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142366)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142378)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142500)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142546) & Replace(p_sValue3, "'", "''") & StringTable.StringTable.GetResourceString(142588)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142598) & Replace(p_sValue4, "'", "''") & StringTable.StringTable.GetResourceString(142632)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142644)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142708)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142730)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142782)
        AppGlobals.GlobalState.sSQL = AppGlobals.GlobalState.sSQL & StringTable.StringTable.GetResourceString(142844)
        p_sSQL = AppGlobals.GlobalState.sSQL
        p_iAffectedRow = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.sSQL))
    End Sub
End Module
End Namespace

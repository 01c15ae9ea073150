' Part of the form that posts a delivery-unavailable notice for a shop, mirrors the distance
' grid's rows into the region grid, and receives map callbacks from page script. The notice
' routine assembles one SQL batch from numbered resource fragments, filling in values from its
' parameters and AppGlobals.GlobalState. The grid routine copies rows and then refreshes the
' shop's selected-region display. The nested script object keeps the latest polygon XML in
' sPolygonXmlStore.
Imports System.Data.Odbc
Imports NumberInputControl

Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SQL batch and runs it with a single ExecuteSQL call. The database name goes in
    ''' three times, the shop name and notice text twice each, and the agency option once.
    ''' </summary>
    Public Sub 공지신규전송_배달불가(ByVal s상점명 As String, ByVal s_공지내용 As String)
        Dim ssql As String = ""

        ssql = ""
        ssql += StringTable.StringTable.GetResourceString(920902)
        ssql += StringTable.StringTable.GetResourceString(920952)
        ssql += StringTable.StringTable.GetResourceString(921056)
        Dim s추가옵션 As String = ""
        ' s추가옵션 stays empty unless g_is_emp_대리점 is set, in which case g_emp_dae is inserted where
        ' the agency option belongs.
        If AppGlobals.GlobalState.g_is_emp_대리점 Then s추가옵션 = AppGlobals.GlobalState.g_emp_dae
        ssql += StringTable.StringTable.GetResourceString(921064)
        ssql += StringTable.StringTable.GetResourceString(921098)
        ssql = ssql + StringTable.StringTable.GetResourceString(921126) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(921132)
        ' Single quotes are doubled so that values stay inside their SQL string literals; for
        ' example, Kim's becomes Kim''s. The shop name is trimmed first, but the notice text is
        ' not.
        ssql = ssql + StringTable.StringTable.GetResourceString(921140) + Replace(Trim(s상점명), "'", "''") + StringTable.StringTable.GetResourceString(921146)
        ssql = ssql + StringTable.StringTable.GetResourceString(921154) + Replace(s_공지내용, "'", "''") + StringTable.StringTable.GetResourceString(921160)
        ssql += StringTable.StringTable.GetResourceString(921168)
        ssql += StringTable.StringTable.GetResourceString(921180)
        ssql += StringTable.StringTable.GetResourceString(921194)
        ssql = ssql + StringTable.StringTable.GetResourceString(921208) + s추가옵션 + StringTable.StringTable.GetResourceString(921214)
        ssql = ssql + StringTable.StringTable.GetResourceString(921222) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(921228)
        ssql += StringTable.StringTable.GetResourceString(921234)
        ssql += StringTable.StringTable.GetResourceString(921296)
        ssql += StringTable.StringTable.GetResourceString(921362)
        ssql += StringTable.StringTable.GetResourceString(921406)
        ssql = ssql + StringTable.StringTable.GetResourceString(921466) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(921498)
        ssql = ssql + StringTable.StringTable.GetResourceString(921516) + Replace(Trim(s상점명), "'", "''") + StringTable.StringTable.GetResourceString(921534)
        ssql = ssql + StringTable.StringTable.GetResourceString(921542) + Replace(s_공지내용, "'", "''") + StringTable.StringTable.GetResourceString(921606)


        If DataAccess2.ServerRegistry.Database.ExecuteSQL(ssql) <> -1 Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' When the distance grid has no rows, the region grid is cleared and the display refresh at
    ''' the end is skipped.
    ''' </summary>
    Public Sub 대리점_동검색_상점동명에_복사하기()
        If GetDistanceGrid().RowCount > 0 Then
            ' Resizing first ensures that Rows(i) exists for every index the loop writes.
            RegionGrid().RowCount = GetDistanceGrid().RowCount
        Else
            RegionGrid().Rows.Clear()
            Exit Sub
        End If
        For i As Integer = 0 To GetDistanceGrid().RowCount - 1
            RegionGrid().Rows(i).Cells(0).Value = GetDistanceGrid().Rows(i).Cells(0).Value
            ' Column 0 is copied as-is, while column 1 is converted to text.
            RegionGrid().Rows(i).Cells(1).Value = GetDistanceGrid().Rows(i).Cells(1).Value.ToString

        Next
        상점_배달가능동_선택_표시하기()
    End Sub


    Private Sub HandleDataGridCellEvent(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' ComVisible(True) exposes these public methods through COM, so page script can call them by
    ''' name.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Class ScriptInterface

        Public Sub New()
        End Sub
        Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
        End Sub

        Sub wwwCallBackClickXml(ByVal sXml As String)
            ' Each call replaces the previously stored XML; earlier values are not merged.
            sPolygonXmlStore = sXml

        End Sub
        Sub wwwCallBackClick(ByVal sCenterLat As String, ByVal sCenterLng As String)
        End Sub


        Sub wwwCallBackDragStart()
        End Sub
        Sub wwwCallBackDragEnd()
        End Sub

    End Class

End Class

End Namespace

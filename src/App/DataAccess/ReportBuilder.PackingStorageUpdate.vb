Namespace App.DataAccess
Partial Module ReportBuilder

    Public Sub RunSqlUpdate(
        ByVal objectId As Long,
        ByVal ddlPackType As String,
        ByVal zoneId As Long,
        ByVal DkunHases As String,
        ByVal WIPCode As String,
        ByVal StorCode As String,
        ByVal zdAreaCarton As String,
        ByVal itemId As Long,
        ByVal upperLimit As Long,
        ByVal lowerLimit As Long,
    ByRef DoNeedNoChange1 As String, ByRef affectedRows As Integer)
        DkunHases = QuoteSqlText(DkunHases)
        WIPCode = QuoteSqlText(WIPCode)
        StorCode = QuoteSqlText(StorCode)
        zdAreaCarton = QuoteSqlText(zdAreaCarton)
        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(101632)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101808)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101864) & QuoteSqlText(ddlPackType) & StringTable.StringTable.GetResourceString(101870)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101880) & objectId & StringTable.StringTable.GetResourceString(101888)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101900) & DkunHases & StringTable.StringTable.GetResourceString(101908)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101920) & zoneId & StringTable.StringTable.GetResourceString(101928)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101940) & StorCode & StringTable.StringTable.GetResourceString(101946)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101954) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(101960)
        If ddlPackType = StringTable.StringTable.GetResourceString(101968) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(101974) & objectId & StringTable.StringTable.GetResourceString(102020)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102032) & objectId & StringTable.StringTable.GetResourceString(102078)
        End If
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102090) & zdAreaCarton & StringTable.StringTable.GetResourceString(102098)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102110)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102132)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102178)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102206)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102242) & WIPCode & StringTable.StringTable.GetResourceString(102264)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102304)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102378) & StorCode & StringTable.StringTable.GetResourceString(102426)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102436)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102476)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102502)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102514)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102572)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102620) & WIPCode & StringTable.StringTable.GetResourceString(102658)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102670) & StorCode & StringTable.StringTable.GetResourceString(102704)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102714)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102792)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102812)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102852)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102896)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102906)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(102948)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103028) & WIPCode & StringTable.StringTable.GetResourceString(103058)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103066) & StorCode & StringTable.StringTable.GetResourceString(103096)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103104) & zdAreaCarton & StringTable.StringTable.GetResourceString(103134)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103142)
        If ddlPackType = StringTable.StringTable.GetResourceString(103152) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103158) & objectId & StringTable.StringTable.GetResourceString(103230) & objectId & StringTable.StringTable.GetResourceString(103272)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103300) & objectId & StringTable.StringTable.GetResourceString(103372) & objectId & StringTable.StringTable.GetResourceString(103414)
        End If
        DoNeedNoChange1 = AppGlobals.GlobalState.SqlText
        affectedRows = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText))
    End Sub

End Module
End Namespace

Namespace App.DataAccess
Partial Module ReportBuilder

    Public Sub ExecuteUpdate(iId As Long, iModule As String, iAction_name As Long, iAction As String, iData_model_type As String, iData_model As String, iReference As String, iRefer_object_id As Long, iTarget_id As Long, iStatus As Long, ByRef iVar_sql As String, ByRef iVar_log As Integer)
        iAction = QuoteSqlText(iAction)
        iData_model_type = QuoteSqlText(iData_model_type)
        iData_model = QuoteSqlText(iData_model)
        iReference = QuoteSqlText(iReference)
        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(103442)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(103616)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103672) & QuoteSqlText(iModule) & StringTable.StringTable.GetResourceString(103678)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103688) & iId & StringTable.StringTable.GetResourceString(103696)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103708) & iAction & StringTable.StringTable.GetResourceString(103716)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103728) & iAction_name & StringTable.StringTable.GetResourceString(103736)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103748) & iData_model & StringTable.StringTable.GetResourceString(103754)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103762) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(103768)
        If iModule = StringTable.StringTable.GetResourceString(103776) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103782) & iId & StringTable.StringTable.GetResourceString(103828)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103840) & iId & StringTable.StringTable.GetResourceString(103886)
        End If
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(103898) & iReference & StringTable.StringTable.GetResourceString(103906)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(103918)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(103940)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(103986)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104014)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104050) & iData_model_type & StringTable.StringTable.GetResourceString(104072)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104112)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104186) & iData_model & StringTable.StringTable.GetResourceString(104234)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104244)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104284)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104310)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104322)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104380)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104428) & iData_model_type & StringTable.StringTable.GetResourceString(104466)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104478) & iData_model & StringTable.StringTable.GetResourceString(104512)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104522)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104596)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104616)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104656)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104700)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104710)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104752)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104832) & iData_model_type & StringTable.StringTable.GetResourceString(104862)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104870) & iData_model & StringTable.StringTable.GetResourceString(104900)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104908) & iReference & StringTable.StringTable.GetResourceString(104938)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(104946)
        If iModule = StringTable.StringTable.GetResourceString(104956) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(104962) & iId & StringTable.StringTable.GetResourceString(105034) & iId & StringTable.StringTable.GetResourceString(105076)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(105104) & iId & StringTable.StringTable.GetResourceString(105176) & iId & StringTable.StringTable.GetResourceString(105218)
        End If

        iVar_sql = AppGlobals.GlobalState.SqlText
        iVar_log = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText))
    End Sub

End Module
End Namespace

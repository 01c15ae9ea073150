Imports System.Runtime.InteropServices
Imports CefSharp
Imports CefSharp.WinForms

Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Private StoreName As String

    '퀵심부름호출...
    Public Sub Q_심부름호출하기_20230606()
        Dim nowDateTime As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

        Dim strSQL As String = ""
        Dim iDspcTellPhoneType As Integer = 0
        Dim sPdaCode As String = ""

        sPdaCode = StringTable.StringTable.GetResourceString(1177518) & CallId

        AppGlobals.GlobalState.IsConfirmed2 = False

        strSQL += StringTable.StringTable.GetResourceString(1177540)
        strSQL += StringTable.StringTable.GetResourceString(1177582)
        strSQL += StringTable.StringTable.GetResourceString(1177786)
        strSQL += StringTable.StringTable.GetResourceString(1177802)
        strSQL += StringTable.StringTable.GetResourceString(1177976)
        strSQL += StringTable.StringTable.GetResourceString(1178002) & nowDateTime & StringTable.StringTable.GetResourceString(1178008)
        strSQL += StringTable.StringTable.GetResourceString(1178016) & CustomerName.Replace("'", "''") & StringTable.StringTable.GetResourceString(1178022)
        Dim strShopName As String = StoreName
        If AreaFilter.Trim() <> "" Then strShopName += StringTable.StringTable.GetResourceString(1178030) & AreaFilter.Trim() & StringTable.StringTable.GetResourceString(1178048)
        If DeliveryMemo.Trim() <> "" Then strShopName += StringTable.StringTable.GetResourceString(1178056) & DeliveryMemo.Trim() & StringTable.StringTable.GetResourceString(1178074)
        If ExtraFilterText.Trim() <> "" Then strShopName += ExtraFilterText
        If DetailFilter.Trim() <> "" Then strShopName += DetailFilter

        strSQL += StringTable.StringTable.GetResourceString(1178082) & strShopName & StringTable.StringTable.GetResourceString(1178088)
        strSQL += CallId & StringTable.StringTable.GetResourceString(1178096)
        If IndexValue15 = 0 Then IndexValue15 = 1
        strSQL += StringTable.StringTable.GetResourceString(1178102) & IndexValue15 & StringTable.StringTable.GetResourceString(1178108)
        strSQL += StringTable.StringTable.GetResourceString(1178116) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1178122)
        strSQL += StringTable.StringTable.GetResourceString(1178130) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1178136)
        strSQL += StringTable.StringTable.GetResourceString(1178144)
        strSQL += StringTable.StringTable.GetResourceString(1178160)
        strSQL += StringTable.StringTable.GetResourceString(1178172)
        strSQL += StringTable.StringTable.GetResourceString(1178196) & CallId & StringTable.StringTable.GetResourceString(1178202)
        strSQL += StringTable.StringTable.GetResourceString(1178210) & DestinationLongitude2 & StringTable.StringTable.GetResourceString(1178216)
        strSQL += StringTable.StringTable.GetResourceString(1178226) & ContactPhone & StringTable.StringTable.GetResourceString(1178232)
        strSQL += StringTable.StringTable.GetResourceString(1178242) & sPdaCode & StringTable.StringTable.GetResourceString(1178248)
        strSQL += StringTable.StringTable.GetResourceString(1178258)
        strSQL += StringTable.StringTable.GetResourceString(1178272) & iDspcTellPhoneType & StringTable.StringTable.GetResourceString(1178278)
        strSQL += StringTable.StringTable.GetResourceString(1178284) & AppGlobals.GlobalState.BranchCode & StringTable.StringTable.GetResourceString(1178292)
        strSQL += StringTable.StringTable.GetResourceString(1178300) & AppGlobals.GlobalState.UserCode & StringTable.StringTable.GetResourceString(1178308)
        strSQL += StringTable.StringTable.GetResourceString(1178316) & CallRecordKey & StringTable.StringTable.GetResourceString(1178324)
        strSQL += StringTable.StringTable.GetResourceString(1178332) & RegistrationDate & StringTable.StringTable.GetResourceString(1178352)

        Dim strPickupAddress As String = PickupAddress
        strSQL += StringTable.StringTable.GetResourceString(1178364) & strPickupAddress & StringTable.StringTable.GetResourceString(1178372)
        strSQL += StringTable.StringTable.GetResourceString(1178380) & RegistrationDate & StringTable.StringTable.GetResourceString(1178388)

        strSQL += StringTable.StringTable.GetResourceString(1178396) & ClientName & CargoSize & StringTable.StringTable.GetResourceString(1178404)
        Dim kffCallCenter As String = PaymentNote
        If kffCallCenter = StringTable.StringTable.GetResourceString(1178412) Then
            strSQL += StringTable.StringTable.GetResourceString(1178420) & ChargeAmount & StringTable.StringTable.GetResourceString(1178454) & ChargeAmount & StringTable.StringTable.GetResourceString(1178470)
        ElseIf kffCallCenter = StringTable.StringTable.GetResourceString(1178478) Then
            strSQL += StringTable.StringTable.GetResourceString(1178486) & ChargeAmount & StringTable.StringTable.GetResourceString(1178520) & ChargeAmount & StringTable.StringTable.GetResourceString(1178534)
        ElseIf kffCallCenter = StringTable.StringTable.GetResourceString(1178542) Then
            strSQL += StringTable.StringTable.GetResourceString(1178550) & ChargeAmount & StringTable.StringTable.GetResourceString(1178586) & ChargeAmount & StringTable.StringTable.GetResourceString(1178600)
        ElseIf kffCallCenter = StringTable.StringTable.GetResourceString(1178608) Then
            strSQL += StringTable.StringTable.GetResourceString(1178616) & ChargeAmount & StringTable.StringTable.GetResourceString(1178650) & ChargeAmount & StringTable.StringTable.GetResourceString(1178662)
        ElseIf kffCallCenter = StringTable.StringTable.GetResourceString(1178672) Then
            strSQL += StringTable.StringTable.GetResourceString(1178680) & ChargeAmount & StringTable.StringTable.GetResourceString(1178714) & ChargeAmount & StringTable.StringTable.GetResourceString(1178726)
        Else
            strSQL += StringTable.StringTable.GetResourceString(1178736) & ChargeAmount & StringTable.StringTable.GetResourceString(1178766) & ChargeAmount & StringTable.StringTable.GetResourceString(1178778)
        End If
        strSQL += StringTable.StringTable.GetResourceString(1178788)

        If Not (DataAccess2.ServerRegistry.Database.ExecuteSQL(strSQL) = -1) Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1178794), MsgBoxStyle.Critical)
            Exit Sub
        End If

        DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(1178824))

        Call ItemNotification.ItemNotifier.NotifyItemsWithValue(nowDateTime, CountValue10)

        Dim strSQLScreen As String = StringTable.StringTable.GetResourceString(1178986) & RegistrationDate & StringTable.StringTable.GetResourceString(1179102)
        Dim go44no As Long = Val(DataAccess2.ServerRegistry.Database.GetOneValue(strSQLScreen))
        If go44no > 0 Then
            Dim strSQLScreenUpdate As String = ""
            strSQLScreenUpdate = StringTable.StringTable.GetResourceString(1179110)
            strSQLScreenUpdate += StringTable.StringTable.GetResourceString(1179164) & go44no & StringTable.StringTable.GetResourceString(1179184)
            strSQLScreenUpdate += StringTable.StringTable.GetResourceString(1179192) & RegistrationDate & StringTable.StringTable.GetResourceString(1179228)

            If Not (DataAccess2.ServerRegistry.Database.ExecuteSQL(strSQLScreenUpdate) = -1) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(1179236), MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    <ComVisible(True)>
    Public Class ScriptInterface
        Public Sub wwwCallBackPostDaumResult(sOkFlag01 As String, sXmlResult As String)
            If sOkFlag01 = StringTable.StringTable.GetResourceString(1179276) Then
                AppGlobals.GlobalState.sXmlIs = ""
                AppGlobals.GlobalState.SuccessSearchIss = True
            Else
                AppGlobals.GlobalState.SuccessSearchIss = False
            End If
            AppGlobals.GlobalState.kDaumSearchValChoice = 0
            Application.DoEvents()
            AppGlobals.GlobalState.sXmlIs = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1179282)))
            AppGlobals.GlobalState.sCenterLat = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1179310)))
            AppGlobals.GlobalState.sCenterLng = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1179336)))
            AppGlobals.GlobalState.sZoom = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1179348)))
            AppGlobals.GlobalState.iDefaultZoomLevel = CInt(Val(StringTable.StringTable.GetResourceString(1179366) & ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1179372))))
            Call frm_41_퀵심부름_2023.Q_심부름_직접검색_명칭검색_결과표시하기20160810(AppGlobals.GlobalState.sXmlIs)
        End Sub

        Public Sub wwwCallBackCenterPos(sCenterLat As String, sCenterLng As String, sZoom As String)

        End Sub

        Public Sub wwwCallBackClickXml(sXml As String)
            sPolygonXmlStore = sXml
        End Sub

        Public Sub wwwCallBackClick(sCenterLat As String, sCenterLng As String)

        End Sub

        Public Sub wwwCallBackDragStart()

        End Sub
        Public Sub wwwCallBackDragEnd()

        End Sub
    End Class
End Class
End Namespace

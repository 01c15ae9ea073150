Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits Form

    Public Sub 해당동_예외지역_DB_읽기()
        On Error Resume Next
        Dim sSql As String = ""

        sSql = StringTable.StringTable.GetResourceString(1196308)
        sSql &= " Where  Sang_Bun = '" & _lastDongName & "'   and  ( SaupJang_Code='" & AppGlobals.GlobalState.DatabaseName & "' )  "

        sSql &= " and   (No_Distance = " & 0 & ")  "
        sSql &= " Order by Sang_Name Asc "

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sSql, _exceptionAdapter, _exceptionTable) Then
            MessageBox.Show("해당동 예외지역 자료를 읽는중 문제가 발생했습니다.")
            Exit Sub
        End If

        dgv_BackJang_List_Exception.DataSource = _exceptionTable

    End Sub


    Private Sub SaveFeeSettings(sender As Object, e As EventArgs) Handles btnSave_Distance.Click

        Dim sSql As String
        Dim iSelectIndex As Integer
        Dim sDistanceName As String
        Dim iDistanceCost As Integer
        Dim iDistanceIndex As Integer
        Dim sDescription2 As String


        If _lastRefreshTicks = 0 Then

            If sPolygonXmlStore.Equals("") Then
                MessageBox.Show("변경하실 다각형 구간설정을 위해서 ,지도화면에서 다각형을 구성해주시기 바랍니다.")
                Return
            End If
        Else

        End If


        If _lastRefreshTicks > 0 Then
        Else
            If dgv_SangPooList_Bungi.RowCount < 1 Or _hasChanges = False Then
                iSelectIndex = MainTabs.SelectedIndex
                If iSelectIndex = 0 Then
                    InvokeBrowserScriptThree(GetPreviewBrowser)
                Else
                    InvokeBrowserScriptThree(GetMapBrowser)
                End If

                Return

            End If


        End If
        sDistanceName = ""
        iDistanceCost = 0

        iDistanceIndex = 0
        sDescription2 = ""

        Select Case (MainTabs.SelectedIndex)
            Case 0

                If _lastRefreshTicks = 0 Then
                    _currentRow = _redrawCount - 1
                End If


                If dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196548)).Value Is Nothing Then
                    sDistanceName = ""
                    iDistanceCost = 0
                Else
                    sDistanceName = dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196566)).Value.ToString()
                    iDistanceCost = Val(dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196584)).Value.ToString())
                End If


                If dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196602)).Value.ToString() = "특별시" Then
                    iDistanceIndex = 0
                Else
                    iDistanceIndex = 1
                End If

                If dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196628)).Value Is Nothing Then
                    sDescription2 = ""
                Else
                    sDescription2 = dgv_SangPooList_Bungi.Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(1196648)).Value.ToString().Trim()
                End If


            Case 1


            Case 2

                If dgv_DanGol_Region.Rows(_currentRow).Cells(2).Value Is Nothing Then
                    sDistanceName = ""
                    iDistanceCost = 0
                Else
                    sDistanceName = dgv_DanGol_Region.Rows(_currentRow).Cells(2).Value.ToString


                    iDistanceCost = Val(dgv_DanGol_Region.Rows(_currentRow).Cells(2).Value.ToString)

                End If


        End Select


        If sDistanceName = "" Then
            MsgBox("배송구간설정에서 배송구간(거리제) 구간명을  입력해주시기 바랍니다.", MsgBoxStyle.Critical)
            Select Case (MainTabs.SelectedIndex)
                Case 0
                    dgv_SangPooList_Bungi.CurrentCell = dgv_SangPooList_Bungi.Rows(_currentRow).Cells(3)
                    dgv_SangPooList_Bungi.ReadOnly = False
                    dgv_SangPooList_Bungi.BeginEdit(True)
                Case 1
                Case 2
                    dgv_DanGol_Region.CurrentCell = dgv_DanGol_Region.Rows(_currentRow).Cells(2)
                    dgv_DanGol_Region.ReadOnly = False
                    dgv_DanGol_Region.BeginEdit(True)
            End Select
            Return

        End If

        If iDistanceCost = 0 Then
            MsgBox("배송구간비용은 0원 이상이 되셔야 배송비를 정할수있습니다.", MsgBoxStyle.Critical)
        End If


        If _lastRefreshTicks = 0 Then

            sSql = StringTable.StringTable.GetResourceString(1196778)
            sSql = sSql & StringTable.StringTable.GetResourceString(1196954) & AppGlobals.GlobalState.SiteCode &
                StringTable.StringTable.GetResourceString(1196976) & _lastDongName &
                StringTable.StringTable.GetResourceString(1196988) & AppGlobals.GlobalState.DatabaseName &
                StringTable.StringTable.GetResourceString(1197000) & sPolygonXmlStore.Replace("'", "''") &
                StringTable.StringTable.GetResourceString(1197012) & sDistanceName.Replace("'", "''") &
                StringTable.StringTable.GetResourceString(1197024) & MainTabs.SelectedIndex &
                StringTable.StringTable.GetResourceString(1197038) & _drawStep &
                StringTable.StringTable.GetResourceString(1197050) & iDistanceIndex &
                StringTable.StringTable.GetResourceString(1197058) & sDescription2.Replace("'", "''") &
                StringTable.StringTable.GetResourceString(1197070)
        Else
            sSql = StringTable.StringTable.GetResourceString(1197082)
            sSql = sSql & StringTable.StringTable.GetResourceString(1197134) & sDistanceName.Replace("'", "''") & StringTable.StringTable.GetResourceString(1197148)
            sSql = sSql & StringTable.StringTable.GetResourceString(1197158) & sDescription2.Replace("'", "''") & StringTable.StringTable.GetResourceString(1197180)
            sSql = sSql & StringTable.StringTable.GetResourceString(1197190) & iDistanceIndex & StringTable.StringTable.GetResourceString(1197222)
            sSql &= StringTable.StringTable.GetResourceString(1197232)
            sSql = sSql & StringTable.StringTable.GetResourceString(1197284) & _lastDongName &
                StringTable.StringTable.GetResourceString(1197316) & AppGlobals.GlobalState.DatabaseName &
                StringTable.StringTable.GetResourceString(1197352) & _lastRefreshTicks &
                StringTable.StringTable.GetResourceString(1197390)

        End If

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSql) < 1 Then
            MessageBox.Show("거리요금제에 해당동 DB 저장중 문제가 발생했습니다. 프로그램팀과 문의 하시기 바랍니다.")

        Else
            _hasChanges = False
            System.Windows.Forms.Application.DoEvents()
            예외지역지도다시표시하기()
            iSelectIndex = MainTabs.SelectedIndex
            If iSelectIndex = 0 Then
                InvokeBrowserScriptThree(GetPreviewBrowser)
            Else
                InvokeBrowserScriptThree(GetMapBrowser)
            End If
        End If
    End Sub


    Public Sub 선택동기본내용읽기2021()

        Dim iDistanceIndex As Long

        Dim sSangPoCode_Region_Back_Temp As String
        Dim sSangName_Region_Back_Temp As String
        Dim sSangPoCode_Region_Back As String = ""
        Dim sSangName_Region_Back As String = ""

        sSangPoCode_Region_Back_Temp = RateGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(1197446)).Value.ToString
        sSangName_Region_Back_Temp = RateGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(1197458)).Value.ToString

        sSangPoCode_Region_Back = sSangPoCode_Region_Back_Temp
        sSangName_Region_Back = sSangName_Region_Back_Temp

        Dim sDistanceName As String = RateGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(1197470)).Value.ToString
        Dim sDistanceCost As String = RateGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(1197478)).Value.ToString

        iDistanceIndex = RateGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(1197486)).Value

        If sSangPoCode_Region_Back_Temp = "" And sSangName_Region_Back_Temp = "" Then
            sSangPoCode_Region_Back_Temp = AppGlobals.GlobalState.DefaultStoreCode
            sSangName_Region_Back_Temp = AppGlobals.GlobalState.DefaultStoreName


        End If

    End Sub

    Public Sub 선택동자료읽기()



        _lastDongName = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197496)).Value

        Dim sBungiCode As String = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197504)).Value
        Dim sDongName As String = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197516)).Value
        Dim sDiv As String = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197528)).Value
        Dim sSiGu As String = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197540)).Value
        Dim sDongCode As String = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197552)).Value

        _deliverableDongs = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197564)).Value.ToString

        BaseFeeInput.Text = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197578)).Value
        DistanceFeeInput.Text = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197590)).Value
        SurchargeInput.Text = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197602)).Value
        DiscountInput.Text = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197614)).Value
        ErrorLabel.Text = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197626)).Value
        _currentAreaKey = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1197638)).Value.ToString

        tpSidoName_Region.Text = BaseFeeInput.Text
        tpGuGunName_Region.Text = DistanceFeeInput.Text
        tpDongName_Region.Text = SurchargeInput.Text
        txt_DongDiv.Text = DiscountInput.Text


        문자분리하기()

        _isDirty = True
        구간별요금읽어오기()
        _isDirty = False

        AppGlobals.GlobalState.CommonQuery = ""

        AppGlobals.GlobalState.CommonQuery = StringTable.StringTable.GetResourceString(1197652)
        AppGlobals.GlobalState.CommonQuery = AppGlobals.GlobalState.CommonQuery & StringTable.StringTable.GetResourceString(1197918) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1197952) & _lastDongName & StringTable.StringTable.GetResourceString(1197980)
        AppGlobals.GlobalState.CommonQuery &= StringTable.StringTable.GetResourceString(1197988)


        If Not DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.CommonQuery, _storeAdapter, _storeTable) Then

        End If

        GetRateGrid.DataSource = _storeTable

        If GetRateGrid.RowCount > 0 Then

        Else
            dgv_SangPoList_DetailRegion.Rows.Clear()
            Exit Sub
        End If


        dgv_SangPoList_DetailRegion.Rows.Clear()
        dgv_SangPoList_DetailRegion.Refresh()

        dgv_SangPoList_DetailRegion.RowCount = GetRateGrid.RowCount + 1


        Dim iCnt As Integer
        For iCnt = 0 To GetRateGrid.RowCount - 1

            dgv_SangPoList_DetailRegion.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198038)).Value = GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198054)).Value.ToString

            Dim iCost As Long = Val(GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198066)).Value.ToString)
            Dim sCost_Temp As String = GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198078)).Value.ToString.Replace(",", "")
            If iCost <> 0 Then
                dgv_SangPoList_DetailRegion.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198098)).Value = sCost_Temp & "원"
            Else
                dgv_SangPoList_DetailRegion.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198122)).Value = GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198140)).Value.ToString
            End If

            dgv_SangPoList_DetailRegion.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198154)).Value = GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198170)).Value.ToString
            dgv_SangPoList_DetailRegion.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198182)).Value = GetRateGrid.Rows(iCnt).Cells(StringTable.StringTable.GetResourceString(1198194)).Value.ToString


        Next

        System.Windows.Forms.Application.DoEvents()

        dgv_SangPoList_DetailRegion.Columns(2).DisplayIndex = 1


    End Sub

    Public Sub 문자분리하기()

    End Sub


    Private Sub SearchKeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return
        If e.KeyCode = Keys.ProcessKey Then

        Else
            _lastAreaName = get_SearchBox.Text
        End If


        DBG명단에_자료넣기()

    End Sub


    Public Sub DBG명단에_자료넣기()
        Dim iCnt As Integer
        Dim iDistance_Cnt As Integer
        Dim iRow_Col_Cnt As Integer

        If _lastAreaName = "" Then
            전체읽기()
            Exit Sub
        End If


        RateGrid.RowCount = 0

        iRow_Col_Cnt = 0
        For iCnt = 0 To get_RateGrid.RowCount - 1

            If get_RateGrid.Rows(iCnt).Cells(0).Value.ToString.Trim.IndexOf(_lastAreaName) >= 0 Then

                RateGrid.RowCount = iRow_Col_Cnt + 1

                For iDistance_Cnt = 0 To get_RateGrid.ColumnCount - 1

                    If get_RateGrid.Rows(iCnt).Cells(iDistance_Cnt).Value Is Nothing Then
                        RateGrid.Rows(iRow_Col_Cnt).Cells(iDistance_Cnt).Value = ""
                    Else
                        RateGrid.Rows(iRow_Col_Cnt).Cells(iDistance_Cnt).Value = get_RateGrid.Rows(iCnt).Cells(iDistance_Cnt).Value
                    End If




                Next
                iRow_Col_Cnt = iRow_Col_Cnt + 1
            End If


        Next

        선택된갯수만큼_상점명복사하기()

    End Sub


    Private Sub ClearSearchClick(sender As Object, e As EventArgs) Handles btnInsert_Empty.Click
        get_SearchBox.Text = ""
        _lastAreaName = ""
        전체읽기()
    End Sub

    Public Sub 전체읽기()
        RateGrid.RowCount = get_RateGrid.RowCount
        Dim iCnt As Integer
        Dim iDistance_Col_Cnt As Integer


        For iCnt = 0 To get_RateGrid.RowCount - 1

            For iDistance_Col_Cnt = 0 To get_RateGrid.ColumnCount - 1

                If get_RateGrid.Rows(iCnt).Cells(iDistance_Col_Cnt).Value Is Nothing Then
                    RateGrid.Rows(iCnt).Cells(iDistance_Col_Cnt).Value = ""
                Else
                    RateGrid.Rows(iCnt).Cells(iDistance_Col_Cnt).Value = get_RateGrid.Rows(iCnt).Cells(iDistance_Col_Cnt).Value
                End If

            Next
        Next
        선택된갯수만큼_상점명복사하기()
    End Sub

    Private Sub ResetFeesClick(sender As Object, e As EventArgs) Handles ApplyButton.Click


        구간별요금_기룍하기()


        MsgBox("모든배송구간 비용을 설정완료 했습니다.")
        전체읽기()

    End Sub

    <ComVisible(True)>
    Public Class ScriptInterface
        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
        End Sub

        Public Sub wwwCallBackClickXml(sXml As String)
            sPolygonXmlStore = sXml

        End Sub

        Public Sub wwwCallBackClick(ByVal sCenterLat As String, ByVal sCenterLng As String)
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub
    End Class

End Class
End Namespace

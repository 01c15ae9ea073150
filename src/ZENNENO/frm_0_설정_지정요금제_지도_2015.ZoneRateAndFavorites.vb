Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports AppGlobals
Imports DataAccess2
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    Dim m_PolygonModifyIs As Boolean

    Private Sub OnSaveZoneClick(sender As Object, e As EventArgs)

        If sPolygonXmlStore.Equals("") Then
            MessageBox.Show("폴리곤을 선택해주세요........")
            Exit Sub
        End If

        Dim sName As String = ""
        Dim iSvcDay As Integer = 0

        If GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Value Is Nothing Then
            sName = ""
        Else
            sName = GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Value.ToString
            iSvcDay = Val(GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Value.ToString)
        End If

        If sName = "" Then
            MsgBox("지역명을 정상적으로 입력해주세요........", MsgBoxStyle.Critical)
            GetRatePlanGrid().CurrentCell = GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1)
            GetRatePlanGrid().ReadOnly = False
            GetRatePlanGrid().BeginEdit(True)
            Exit Sub
        End If

        If iSvcDay = 0 Then
            MsgBox("요금을 정상적으로 입력해주세요........", MsgBoxStyle.Critical)
            Exit Sub
        End If

        m_PolygonModifyIs = False
        Dim iField As Integer = 2

        iField = 2
        Dim sSql As String

        sSql = "Insert into _tb_zone_store (svc_day, del_yn, reg_id, reg_dt, xml_ploygon, area, dp_no, dp_no2)" & vbNewLine
        Dim dArea As Double = Val(sName)
        sSql = sSql & "values (" & GlobalState.SlipDate & ", 'N', '" & GlobalState.DatabaseName & "', getdate(), '" & Replace(sPolygonXmlStore, "'", "''") & "', " & dArea.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & iField & ", " & _areaCode & ")"

        If ServerRegistry.Database.ExecuteSQL(sSql) < 1 Then
            MessageBox.Show("급지 생성에 실패하였습니다........")
            Exit Sub
        End If

        Application.DoEvents()
        예외지역지도다시표시하기()

        InvokeThirdMapScript(GetMapBrowser())

        GetFooterPanel().Visible = True

        Application.DoEvents()

        주소즐겨찾기_해당지역_구역다시설정하기()
        해당상점_소속_주소즐겨찾기_2015()
        GetRateGrid().ClearSelection()

        GetFooterPanel().Visible = False

    End Sub

    Private Sub OnAddFavoriteClick(sender As Object, e As EventArgs)


        If Len(Trim(GetTitleLabel().Text)) = 25 And Len(Trim(GetStatusLabel2().Text)) = 25 Then
            _cachedPolygonXml = GetStatusLabel2().Text

            _cachedMapHtml = GetTitleLabel().Text

            If Trim(GetStoreNameBox().Text) = "" Then
                MsgBox("상점명을 입력하셔야합니다........", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        Dim iDistanceSvcID As Long = 2
        Dim iCycleOldSvcID As Long = 0
        Dim iDistance As Long = 0
        Dim iCycleOldDay As Integer = 0
        Dim iCycleNewDay As Integer = 0

        If Not BrowserScriptHelper.LoadRecordFromDatabase(GlobalState.SlipDate, GlobalState.DatabaseName, _cachedPolygonXml, _cachedMapHtml, CInt(iDistanceSvcID), iCycleOldSvcID, iDistance, iCycleOldDay, iCycleNewDay) Then
            iCycleOldSvcID = 0
            iDistance = 0
            iCycleOldDay = 0
        End If

        Dim sLastWorkDay As String = ServerRegistry.Database.GetSqlDateTime()

        If _cachedZoneId > 0 Then

            GlobalState.gSqlTx = ""
            On Error GoTo SaveStoreError
            GlobalState.gSqlTx = ""

            GlobalState.gSqlTx &= StringTable.StringTable.GetResourceString(952240)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952286) & Replace(GetStoreNameBox().Text, "'", "''") & StringTable.StringTable.GetResourceString(952298)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952308) & _cachedPolygonXml & StringTable.StringTable.GetResourceString(952334)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952342) & _cachedMapHtml & StringTable.StringTable.GetResourceString(952368)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952380) & CStr(iCycleOldDay) & StringTable.StringTable.GetResourceString(952398)
            If GlobalState.FareInputMode = 1 Then
                GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952408) & GetNumberInput().TextNoComma & StringTable.StringTable.GetResourceString(952430)
            End If
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952438) & CStr(_cachedZoneId)

            If ServerRegistry.Database.ExecuteSQL(GlobalState.gSqlTx) <> -1 Then
                ServerRegistry.Database.ExecuteSQL("Update _TB_STORE_LOCMAP set b_lat = m_lat, b_lng = m_lng where lat = 0")

            Else
                MsgBox("판매점/고객 좌표등록중 실패하였습니다.....", MsgBoxStyle.Critical)

            End If
        Else

            GlobalState.gSqlTx = ""
            On Error GoTo SaveStoreError
            GlobalState.gSqlTx = ""

            GlobalState.gSqlTx &= StringTable.StringTable.GetResourceString(952710)
            GlobalState.gSqlTx &= StringTable.StringTable.GetResourceString(952764)
            GlobalState.gSqlTx &= StringTable.StringTable.GetResourceString(952864)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952890) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(952896)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952904) & Replace(GetStoreNameBox().Text, "'", "''") & StringTable.StringTable.GetResourceString(952910)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952918) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(952924)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952932) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(952938)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952946) & GetNumberInput().TextNoComma & StringTable.StringTable.GetResourceString(952952)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952962) & _cachedPolygonXml & StringTable.StringTable.GetResourceString(952968)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952976) & _cachedMapHtml & StringTable.StringTable.GetResourceString(952982)
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(952990) & CStr(iCycleOldDay) & StringTable.StringTable.GetResourceString(952996)

            If ServerRegistry.Database.ExecuteSQL(GlobalState.gSqlTx) <> -1 Then
                ServerRegistry.Database.ExecuteSQL("Update _TB_STORE_LOCMAP set b_lat = m_lat, b_lng = m_lng where lat = 0")

            Else
                MsgBox("판매점/고객 좌표등록중 실패하였습니다.....", MsgBoxStyle.Critical)

            End If
        End If
        On Error Resume Next
        GetStatusLabel2().Text = ""
        GetTitleLabel().Text = ""
        GetStoreNameBox().Text = ""
        CType(GetNumberInput(), TextBox).Text = ""

        GetHeaderPanel().Visible = False

        해당상점_소속_주소즐겨찾기_2015()
        GetRateGrid().ClearSelection()
        Exit Sub

SaveStoreError:
        MsgBox("판매점/고객 좌표등록중 실패하였습니다.....", MsgBoxStyle.Critical)

    End Sub

    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        GetHeaderPanel().Visible = False
    End Sub


    Public Sub 해당상점_소속_주소즐겨찾기_2015()

        GlobalState.SlipDate = CStr(GetPageGrid().Rows(_currentRowIndex2).Cells("col_store_no").Value)
        Dim sSql As String

        Dim sMainTable As String = StringTable.StringTable.GetResourceString(953252)
        sMainTable = sMainTable & StringTable.StringTable.GetResourceString(953270) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(953294) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(953326)

        sSql = StringTable.StringTable.GetResourceString(953338)
        sSql &= StringTable.StringTable.GetResourceString(953504)
        sSql = sSql & sMainTable & StringTable.StringTable.GetResourceString(953544)

        If Not ServerRegistry.Database.GetDatatable(sSql, _addressAdapter, _districtTable) Then
            MessageBox.Show("주소즐겨찾기 목록 읽기에 실패하였습니다.....")
            Exit Sub
        End If

        GetRateGrid().DataSource = _districtTable

        GetRateGrid().Columns(0).Width = 134
        GetRateGrid().Columns(1).Width = 36
        GetRateGrid().Columns(2).Width = 36

        GetRateGrid().Columns(2).Visible = False
        GetRateGrid().Columns(3).Visible = False
        GetRateGrid().Columns(4).Visible = False
        GetRateGrid().Columns(6).Visible = False
        GetRateGrid().Columns(7).Visible = False

        GetRateGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GetRateGrid().ClearSelection()

        Dim sg As Object

        For i As Integer = 0 To GetRateGrid().RowCount - 1
            sg = GetRateGrid().Rows(i).Cells(7).Value
            If GetRateGrid().Rows(i).Cells(7).Value > 0 Then
                GetRateGrid().Rows(i).Cells(1).Value = "O"
                GetRateGrid().Rows(i).Cells(2).Value = GetRateGrid().Rows(i).Cells(7).Value & "구역"
                GetRateGrid().Rows(i).Cells(0).Style.BackColor = Color.White

            Else
                If Len(GetRateGrid().Rows(i).Cells(3).Value.ToString.Trim) = 25 Then
                    GetRateGrid().Rows(i).Cells(1).Value = "X"
                    GetRateGrid().Rows(i).Cells(2).Value = ""
                    GetRateGrid().Rows(i).Cells(0).Style.BackColor = Color.FromArgb(255, 192, 192)
                Else
                    GetRateGrid().Rows(i).Cells(1).Value = ""
                    GetRateGrid().Rows(i).Cells(2).Value = ""
                    GetRateGrid().Rows(i).Cells(0).Style.BackColor = Color.FromArgb(255, 192, 192)
                End If
            End If

        Next

    End Sub

    Private Sub OnShowPanelClick(sender As Object, e As EventArgs)
        GetFooterPanel().Visible = True
    End Sub

    Private Sub OnClearSearchClick(sender As Object, e As EventArgs)
        _editingRateId = 0
        GetNameBox().Text = ""
        GetNameBox().Focus()

    End Sub

    Private Sub OnCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ratePlanGrid.CellMouseDown
        If (e.RowIndex = -1) Or (e.ColumnIndex = -1) Then
            Exit Sub
        ElseIf e.Button <> System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim Grid As DataGridViewCell = sender.Rows(e.RowIndex).Cells(e.ColumnIndex)

        GetRatePlanGrid().CurrentCell = Grid
        Dim wp As Point = GetRatePlanGrid().PointToClient(Cursor.Position)
        GetGridContextMenu2().Show(GetRatePlanGrid(), wp)
    End Sub

    Private Sub OnCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ratePlanGrid.CellDoubleClick
        구역요금수정하기()
    End Sub

    Public Sub 구역요금수정하기()

        GlobalState.SelectedFare = CLng(GetRatePlanGrid().Rows(_clickedRowIndex).Cells(1).Value)
        GlobalState.SelectedZoneNo = CLng(GetRatePlanGrid().Rows(_clickedRowIndex).Cells(3).Value)
        GlobalState.AreaMode = 1

        GlobalState.PolygonModified = False
        Frm_구역요금_변경.ShowDialog()

        If GlobalState.PolygonModified Then

            GlobalState.gSqlTx = "Update _tb_zone_store"
            GlobalState.gSqlTx = GlobalState.gSqlTx & StringTable.StringTable.GetResourceString(953728) & CStr(GlobalState.SelectedFare) & StringTable.StringTable.GetResourceString(953744)
            GlobalState.gSqlTx = GlobalState.gSqlTx & vbNewLine & "where zsno = " & CStr(_fareId)

            If ServerRegistry.Database.ExecuteSQL(GlobalState.gSqlTx) < 1 Then
                MessageBox.Show("급지 변경에 실패하였습니다........")
                Exit Sub
            End If

            GetRatePlanGrid().Rows(_clickedRowIndex).Cells(1).Value = GlobalState.SelectedFare

            InvokeFirstMapScript(GetMapBrowser())
            예외지역지도다시표시하기()

        End If
    End Sub

    Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnEditMenuClick(sender As Object, e As EventArgs) Handles settingsMenuItem.Click

        구역요금수정하기()

    End Sub

    Private Sub OnHighlightClick(sender As Object, e As EventArgs)
        GetRegionBox().BackColor = Color.Red
        GetToolPanel().BackColor = Color.Red

    End Sub

    Private Sub OnFormLoad2(sender As Object, e As EventArgs) Handles MyBase.Load
        설정하기()
        GetRefreshTimer().Start()
        GetPageGrid().ClearSelection()
        GetRatePlanGrid().ClearSelection()
        GetChargeGrid().ClearSelection()
        GetRateGrid().ClearSelection()
    End Sub

    Private Sub OnCopyAddressClick(sender As Object, e As EventArgs)
        주소_즐겨찾기_만_복사()
        GetRefreshTimer().Start()
        GetPageGrid().ClearSelection()
        GetRatePlanGrid().ClearSelection()
        GetChargeGrid().ClearSelection()
        GetRateGrid().ClearSelection()
    End Sub

End Class
End Namespace

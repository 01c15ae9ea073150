' Drives the store management screen: on load, global sales flags decide which branch and agency
' selectors show and how the store combo is filled, role-locked combos are set, and the GPRS/SIM
' switches are mirrored into fields and indicator images. The store combo's code then drives a
' query whose table is bound to the grid through _storeBindingSource. After loading, the filter is
' applied, the grid is sized, the rows are striped, and internal columns are hidden. Search text
' and category changes reapply the filter over the loaded rows. A branch combo change reloads the
' store combo unless SetComboTextSilently has raised the suppression flag. A grid click can toggle
' the row's checkbox and then loads the chosen store's data.
Imports System.Data.SqlClient
Imports System.Text
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports ServerLauncher

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

#Region " 전역변수 선언 "

    '==============================================
    '==============================================
    ' << 상점관리 업무 전용 변수 >>
    '==============================================
    '==============================================

    Private m_ComGType As String
    ''' <summary>
    ''' Filled by GetDatatable with the active rows of the chosen store. It then becomes the
    ''' DataSource of _storeBindingSource, so the search filter works on these rows without another
    ''' query.
    ''' </summary>
    Private m_dt상점관리 As DataTable
    ''' <summary>
    ''' Adapter filled by the same GetDatatable call as m_dt상점관리 and kept alongside it.
    ''' </summary>
    Private m_da상점관리 As SqlDataAdapter
    ''' <summary>
    ''' True only while SetComboTextSilently writes the branch combo text. OnStoreSelectionChanged
    ''' returns early while it is set, so a text change made by code does not reload the store
    ''' combo.
    ''' </summary>
    Private m_is콤보그룹명표시중 As Boolean

#End Region

#Region " 상점 격자 마우스 클릭시 해당 일 선택 "

    '=====================================================
    '=====================================================
    '   << 상점 격자 마우스 클릭시 해당 일 선택 >>
    '=====================================================
    '=====================================================
    Private Sub ToggleSeatColor(sender As Object, e As System.EventArgs)
        Dim nColNo As Integer

        ' Characters 2–3 of the sender's name give a 1-based cell number. For example, a label
        ' named "L05" gives Val("05") = 5, which is index 4 in ColorCells.
        nColNo = Val(Mid(CType(sender.Name, String), 2, 2)) - 1

        ' Toggles between white and light green (192,255,192). Any colour other than white is
        ' treated as selected and turns back to white.
        If ColorCells(nColNo).BackColor = Color.White Then
            ColorCells(nColNo).BackColor = Color.FromArgb(192, 255, 192)
        Else
            ColorCells(nColNo).BackColor = Color.White
        End If
    End Sub

#End Region

#Region " 이달의 날의 수만금 배경색 변경(클릭 버튼 눌림효과) "

    '=====================================================
    '=====================================================
    '   << 이달의 날의 수만금 배경색 변경(클릭 버튼 눌림효과) >>
    '=====================================================
    '=====================================================
    Private Sub ResetColorCells(sender As Object, e As System.EventArgs)
        Dim nCount As Integer

        ' The range 0 to 17 covers all 18 labels that InitializeStoreScreen puts into ColorCells,
        ' so the array must be built before this handler runs.
        For nCount = 0 To 17
            ColorCells(nCount).BackColor = Color.White
        Next
    End Sub

    '=====================================================
    '=====================================================
    '   << 이달의 날의 수만금 배경색 변경(클릭 버튼 눌림효과) >>
    '=====================================================
    '=====================================================
    Private Sub SelectAllColorCells(sender As Object, e As System.EventArgs)
        Dim nCount As Integer

        For nCount = 0 To 17
            ColorCells(nCount).BackColor = Color.FromArgb(192, 255, 192)
        Next
    End Sub

#End Region

#Region " S 상점관리 초기화 및 그룹,상점 정보 읽기 "

    '=====================================================
    '=====================================================
    '   << S 상점관리 초기화 및 그룹,상점 정보 읽기 >>
    '=====================================================
    '=====================================================
    Private Sub InitializeStoreScreen(sender As Object, e As System.EventArgs)
        Dim strSplit_상점관리() As String
        Dim strComp_상점관리 As String
        Dim strSalesCode As String
        Dim strSalesName As String

        Dim blsw As Boolean
        ' And binds tighter than Or, so this reads as (G2 = 1 And sales code not empty) Or group
        ' switch = 1. For example, G2 = 0 with group switch 1 still shows the branch panel.
        If GlobalState.g_str_Sales_Class_G2 = 1 And GlobalState.g_str_sales_code <> "" Or
           GlobalState.g_Group_Sales_sw = 1 Then
            blsw = True
        Else
            blsw = False
        End If

        If blsw = True Then
            BranchSelectPanel.Visible = True
            GetBranchComboBox.Items.Clear()
            RecordLoader.FillComboFromQuery(GetBranchComboBox, GlobalState.g_str_sales_code)
        Else
            BranchSelectPanel.Visible = False
        End If

        ' The current database name is the default store code. In non-agency mode it is the only
        ' item in the store combo.
        StoreCode = GlobalState.DatabaseName

        '============================================
        '   상점 콤보
        '============================================
        blsw = ReportBuilder.FailedCount = 1 Or GlobalState.g_str_Sales_Class_G2 = 1

        If blsw = True Then
            RecordLoader.FillComboFromGrid(GetStoreCombo, My.Forms.frm_0_0대리점관리자용.StoreGrid)
            GetStoreCombo.Text = StoreCode
            AgencySelectPanel.Visible = True
        Else
            AgencySelectPanel.Visible = False
            GetStoreCombo.Items.Clear()
            GetStoreCombo.Items.Add(StoreCode)
            GetStoreCombo.SelectedIndex = 0
        End If

        Call InitializeComboBoxes()

        OptionalPanel.Visible = False
        GetMainTabControl.Controls.Remove(GetMainTabControl.TabPages("tbp5264"))
        GetMainTabControl.Controls.Remove(GetMainTabControl.TabPages("tabPage4"))

        ' Roles 2 and 3 lock both combos to the same fixed values. Every other role can edit them.
        Select Case GlobalState.Role
            Case 3
                CategoryCombo.Text = "특가단말 사용"
                CategoryCombo.Enabled = False
                GetThirdComboBox.Text = "특가단말 SET"
                GetThirdComboBox.Enabled = False
            Case 2
                CategoryCombo.Text = "특가단말 사용"
                CategoryCombo.Enabled = False
                GetThirdComboBox.Text = "특가단말 SET"
                GetThirdComboBox.Enabled = False
            Case Else
                CategoryCombo.Enabled = True
                GetThirdComboBox.Enabled = True
        End Select

        NameBox.Enabled = False

        상점_기본폼을초기화시키기()

        ' _checkSixState mirrors the GPRS switch and _dayCount mirrors the SIM switch as 1 or 0;
        ' UsedImageLabel's image marks on and UnusedImageLabel's marks off.
        If GlobalState.g_sales_Sw_GPRS = 1 Then
            _checkSixState = 1
            SurchargeAreaStoreViewLabel.Image = UsedImageLabel.Image
        Else
            _checkSixState = 0
            SurchargeAreaStoreViewLabel.Image = UnusedImageLabel.Image
        End If

        If GlobalState.g_sales_Sw_SIM = 1 Then
            _dayCount = 1
            PackingDoneLabel.Image = UsedImageLabel.Image
        Else
            _dayCount = 0
            PackingDoneLabel.Image = UnusedImageLabel.Image
        End If

        ' The order of this list fixes each label's index, which ToggleSeatColor derives from the
        ' sender's name. New Label(17) makes 18 slots.
        ColorCells = New Label(17) {GetActionLabel2, GetFooterLabel2, GetReasonLabel, GetWarningLabel,
      GetCodeHintLabel, GetTaxLabel2, GetUnitLabel, GetLabel08, GetCodeLabel2, GetStockLabel4,
      GetPriceLabel, GetNameLabel3, GetFifteenthLabel, GetFourteenthLabel, GetThirteenthLabel,
      GetTwelfthLabel, GetEleventhLabel, DistanceFareOptionLabel}

        '==============================
        '   상점설정 표시 
        '==============================
        Call 상점_PGM_배정대기표시()
        ' Lets the pending-assignment display paint before the reads below, which may take time.
        System.Windows.Forms.Application.DoEvents()

        MainTabs.Visible = True

        Call 상점_기본자료읽기()         '상점정보
        Call 상점그룹읽기()
        Call SPC브랜드종류_기록하기20200526()
        Call 대리점_VAN등록종류정보_읽어오기()

        ' If either info string is empty, both are rebuilt from the first entry of the group list
        ' and saved to tb_sales_basic for this store.
        If GlobalState.g_str_sales_Input_info = "" Or GlobalState.g_str_sales_code_name_info = "" Then
            strSplit_상점관리 = Trim(GlobalState.g_str_Sales_Group_concat2).Split(",")
            strSalesCode = ""
            strSalesName = ""
            strComp_상점관리 = ""

            ' Trim returns an empty string for Nothing, and Split on that string gives one empty
            ' element, so index 0 always exists.
            strComp_상점관리 = strSplit_상점관리(0)
            Call RecordLoader.ParseResponseFields(strSalesName, strSalesCode, strComp_상점관리, 0)

            GlobalState.g_str_sales_code_name_info = strSalesName
            GlobalState.g_str_sales_Input_info = strSalesCode

            GlobalState.g_str_SQL = "update tb_sales_basic "
            ' Stored as name(code). For example, name "A" and code "B" give "A(B)". Single quotes
            ' are doubled so they stay inside the SQL literal.
            GlobalState.g_str_SQL = GlobalState.g_str_SQL & "set sales_SignName_temp = '" & Replace(GlobalState.g_str_sales_code_name_info, "'", "''") & "("
            GlobalState.g_str_SQL = GlobalState.g_str_SQL & Replace(GlobalState.g_str_sales_Input_info, "'", "''") & ")' "
            GlobalState.g_str_SQL = GlobalState.g_str_SQL & " where sales_code = '" & Replace(StoreCode, "'", "''") & "' "
            If ServerRegistry.Database.ExecuteSQL(GlobalState.g_str_SQL) <> -1 Then
            Else
            End If
        End If
    End Sub

#End Region

#Region " 상점 이름 변경 "

    '=====================================================
    '=====================================================
    '   << 상점 이름 변경 >>
    '=====================================================
    '=====================================================
    Private Sub OnStoreComboChanged(sender As Object, e As System.EventArgs)
        Dim cmb상점_이름 As String

        cmb상점_이름 = GetStoreCombo.Text

        ' Re-queries only when the text differs from the last name seen, so repeated change events
        ' with the same text do not reload the grid.
        If cmb상점_이름 = _previousStoreName Then
        Else
            _previousStoreName = cmb상점_이름
            StoreCode = cmb상점_이름

            Call 상점_기본자료읽기()
        End If
    End Sub

    '=====================================================
    '=====================================================
    '   << 상점 이름 변경 >>
    '=====================================================
    '=====================================================
    Public Sub 상점_기본자료읽기()

        ' With an empty combo, nothing is queried and the grid keeps its previous data source.
        If GetStoreCombo.Text.Trim = "" Then Exit Sub

        Dim sSql As StringBuilder
        Dim strSalesSelect_start As String

        sSql = New StringBuilder()

        strSalesSelect_start = ""
        ' The SELECT column list is filled through the ByRef argument.
        Call 상점_SQL_항목_20170424(strSalesSelect_start)

        sSql.AppendLine("SELECT " + strSalesSelect_start)
        sSql.AppendLine("FROM tb_sales_basic")
        ' Only rows for the trimmed code whose sales_status is '1' are read. Quotes in the code
        ' are doubled.
        sSql.AppendLine("WHERE sales_code = '" & GetStoreCombo.Text.Trim.Replace("'", "''") & "' ")
        sSql.AppendLine("AND sales_status = '1'")

        If ServerRegistry.Database.GetDatatable(sSql.ToString, m_da상점관리, m_dt상점관리) = False Then
            MessageBox.Show("자료 조회중 오류입니다.")
        Else
            ' Binding through _storeBindingSource is what lets 상점_필터적용 narrow the grid. The filter
            ' is reapplied before colouring, so the stripes follow the rows that stay visible.
            _storeBindingSource.DataSource = m_dt상점관리
            GetStoreGrid.DataSource = _storeBindingSource
            Call 상점_필터적용()

            Call 상점_dbg상점관리size조정()
            Call 상점_그리드색상설정()
            Call 상점_숨김컬럼처리()
        End If

    End Sub

    Public Sub 상점_필터적용()
        Dim appName As String
        Dim appValue As String

        appName = CategoryComboBox.Text.Trim()
        ' Wildcard and bracket characters in the search text are matched literally. If either the
        ' column name or the search text is empty, the filter is cleared.
        appValue = SearchTextBox.Text.Trim()

        If appValue = "" OrElse appName = "" Then
            _storeBindingSource.Filter = ""
        Else
            ' Brackets and wildcards are escaped first, then quotes are doubled. For example,
            ' column sales_name with text "50%" gives sales_name like '%50[%]%'.
            _storeBindingSource.Filter = appName & " like '%" & 상점_LIKE문자처리(appValue).Replace("'", "''") & "%'"
        End If
    End Sub

    ''' <summary>
    ''' Wraps each of [ ] * % in brackets so the DataView LIKE treats it as a literal character. For
    ''' example, "a*b" becomes "a[*]b" and "[" becomes "[[]".
    ''' </summary>
    Private Function 상점_LIKE문자처리(value As String) As String
        Dim sb As New StringBuilder()
        For Each ch As Char In value
            If ch = "["c OrElse ch = "]"c OrElse ch = "*"c OrElse ch = "%"c Then
                sb.Append("[").Append(ch).Append("]")
            Else
                sb.Append(ch)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Search text changes reapply the filter over the rows already loaded, without a new query.
    ''' </summary>
    Private Sub OnFilterTextChanged(sender As Object, e As System.EventArgs)
        상점_필터적용()
    End Sub

    ''' <summary>
    ''' Category changes also reapply the filter, using the new column name.
    ''' </summary>
    Private Sub OnFilterChanged(sender As Object, e As System.EventArgs)
        상점_필터적용()
    End Sub

    '=====================================================
    '=====================================================
    '   << 선택 영역 색상 적용 >>
    '=====================================================
    '=====================================================
    Public Sub 상점_그리드색상설정()
        Dim nNo As Integer
        Dim strWork_No As String
        Dim nRowCount As Integer

        Dim xRow As System.Windows.Forms.DataGridViewRow
        Dim strCode As String
        Dim rowStyle As System.Drawing.Color
        Dim nCount2 As Integer

        ' An empty grid has nothing to colour.
        If GetStoreGrid.RowCount = 0 Then
            Exit Sub
        End If

        nNo = 1
        strWork_No = ""
        For nRowCount = 0 To (GetStoreGrid.RowCount - 1)
            xRow = GetStoreGrid.Rows(nRowCount)

            strCode = xRow.Cells("sales_code").Value.ToString.Trim

            ' nNo flips sign whenever sales_code differs from the previous row, so consecutive
            ' rows with the same code share a shade. Codes A, A, B give -1, -1, 1, which colours
            ' them white, white, near-white (250).
            If strCode <> strWork_No Then
                nNo = nNo * (-1)
                strWork_No = strCode
            End If

            rowStyle = If(nNo > 0, Color.FromArgb(250, 250, 250), Color.White)

            ' Only the first 22 cells are striped, or fewer if the row is shorter.
            For nCount2 = 0 To Math.Min(21, xRow.Cells.Count - 1)
                xRow.Cells(nCount2).Style.BackColor = rowStyle
            Next

            ' yes_no_cnt is coloured separately and only if it exists, since it may lie past cell
            ' 21.
            If GetStoreGrid.Columns.Contains("yes_no_cnt") = True Then
                xRow.Cells("yes_no_cnt").Style.BackColor = rowStyle
            End If

            ' A saup_name_code of 1 turns saup_name pink, overriding the stripe. An empty value
            ' converts to 0 and leaves the stripe as it is.
            If Val(xRow.Cells("saup_name_code").Value.ToString) = 1 Then
                xRow.Cells("saup_name").Style.BackColor = Color.LightPink
            End If

        Next

    End Sub

    Public Sub 상점_숨김컬럼처리()
        ' Names in this list that are not columns of the current query are skipped by the Contains
        ' check below.
        Dim fields As String() = {
            "sales_seq",
            "sales_VestWorkNum1",
            "sales_VestWorkNum2",
            "sales_ManagerNum",
            "sales_saleId",
            "sales_manageId",
            "sales_RptManageId",
            "sales_License",
            "sales_Owner",
            "sales_OwnerTel",
            "sales_Age",
            "sales_Sex",
            "sales_Secure",
            "sales_Manager"}

        Dim field As String
        For Each field In fields
            If GetStoreGrid.Columns.Contains(field) = True Then
                GetStoreGrid.Columns(field).Visible = False
            End If
        Next

        ' Forces this column visible at display position 1, next to the checkbox column.
        If GetStoreGrid.Columns.Contains("nDisplay_sales_name") Then
            With GetStoreGrid.Columns("nDisplay_sales_name")
                .Visible = True
                .DisplayIndex = 1
            End With
        End If

        ' Column 0 is the checkbox column that OnGridCellMouseDown toggles. It is sized to the
        ' refresh button and centred.
        With GetStoreGrid.Columns(0)
            .Width = GetRefreshButton.Width
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        ' Clears selection so no row appears chosen right after a reload.
        GetStoreGrid.ClearSelection()

    End Sub

#End Region

    '=====================================================
    '=====================================================
    '   << 상점관리 >>
    '=====================================================
    '=====================================================
    Private Sub OnStoreNameChanged(sender As Object, e As System.EventArgs)
        ' Acts only when the server combo differs from the stored choice. It records the new
        ' choice, reconfigures, and writes the choice back to the combo before refilling the
        ' branch list.
        If GetStoreServerComboBox.Text = GlobalState.분할선택 Then
        Else
            GlobalState.분할선택 = GetStoreServerComboBox.Text
            ServerSetup.Configure()
            GetStoreServerComboBox.Text = GlobalState.분할선택
            GetBranchComboBox.Items.Clear()
            Call RecordLoader.FillComboFromQuery(GetBranchComboBox, GlobalState.g_str_sales_code)
        End If
    End Sub

#Region " 상점 이름 변경 "

    '=====================================================
    '=====================================================
    '   << 상점 이름 변경 >>
    '=====================================================
    '=====================================================
    Private Sub OnStoreSelectionChanged(sender As Object, e As System.EventArgs)
        ' Skips the reload while SetComboTextSilently is setting the text.
        If m_is콤보그룹명표시중 = True Then Exit Sub

        StoreCode = GetBranchComboBox.Text

        ' Same condition as on load, so the agency panel is shown or hidden consistently.
        If ReportBuilder.FailedCount = 1 Or GlobalState.g_str_Sales_Class_G2 = 1 Then
            Call RecordLoader.FillComboFromSecondaryQuery(GetStoreCombo, StoreCode)
            GetStoreCombo.Text = StoreCode
            AgencySelectPanel.Visible = True
        Else
            AgencySelectPanel.Visible = False
        End If
    End Sub

    '=====================================================
    '=====================================================
    '   << 선택 콤보 상점에 다시 변경 >>
    '=====================================================
    '=====================================================
    Private Sub SetComboTextSilently(범위ID As String)
        ' Finally resets the flag even if a handler triggered by the Text change throws.
        Try
            m_is콤보그룹명표시중 = True
            GetBranchComboBox.Text = 범위ID
        Finally
            m_is콤보그룹명표시중 = False
        End Try
    End Sub

#End Region

#Region " 상점 이름 변경 "

    '=====================================================
    '=====================================================
    '   << 상점 이름 변경 >>
    '=====================================================
    '=====================================================
    Private Sub cellclick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub OnGridCellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Clicks on the column header row (RowIndex -1) or the row header (ColumnIndex -1) are
        ' ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        ' The content panel stays hidden while the supplier combo shows its "사업자선택" prompt.
        If SupplierCombo.Text = "사업자선택" Then
            ContentPanel.Visible = False
        Else
            ContentPanel.Visible = True
        End If

        Dim nRow As Integer
        GetStoreGrid.CurrentCell = GetStoreGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        nRow = e.RowIndex

        ' A click in column 0 toggles the checkbox. The helper then returns a row through
        ' nCurrentRow, and if it stays -1 the click ends without loading any store data.
        If e.ColumnIndex = 0 Then
            If GetStoreGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True Then
                GetStoreGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                GetStoreGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
            Dim nCurrentRow As Integer

            nCurrentRow = -1
            Call 상점_상점선택된_CHECK_표시후_select_영역_표시하기20160706(nCurrentRow)

            If nCurrentRow >= 0 Then
                nRow = nCurrentRow
            Else
                Exit Sub
            End If
        End If

        ' Selection state is reset before the chosen row is processed.
        m_ComGType = ""
        _allSelected2 = False
        _allSelected = True

        ' The current cell is moved to column 0 of nRow, which may differ from the clicked row
        ' after a checkbox click.
        GetStoreGrid.CurrentCell = GetStoreGrid.Rows(nRow).Cells(0)

        상점_전체선택_또는_전체취소_20160706(nRow)
        GetCodeLabel3.Enabled = True
        DiscountCheckBox.Enabled = True

        상점_선택된_상점자료_읽어오기()

        ' Re-selects the clicked column in nRow, so the highlight lands on the row that was
        ' actually loaded.
        GetStoreGrid.Rows(nRow).Cells(e.ColumnIndex).Selected = True

        ' Lets the grid repaint the new selection immediately.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub OnCloseConfirm(sender As System.Object, e As System.EventArgs)
        ' The cancel button is hidden before the notice appears, whatever the answer.
        CancelButton.Visible = False

        If MsgBox("지급보장수수료의 보낼때 100% 터미날 기준으로 보내고 있습니다." & vbCrLf &
               "POSHA 포스는 1:1 매칭이 아니므로 지급보장시" & vbCrLf &
               "발생되는 CD건에서 제외 처리가 필요합니다" & vbCrLf &
               "그러므로 포스를 사용하는 상점은" & vbCrLf &
               "지급보장서비스를 받을 수 없습니다." & vbCrLf &
               "아래와 같이 카드조회시에 제한됨을" & vbCrLf &
               "반드시 유념해 주시기 바랍니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If
    End Sub

#End Region

End Class
End Namespace

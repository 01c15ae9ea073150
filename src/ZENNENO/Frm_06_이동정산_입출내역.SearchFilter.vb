Imports System.Text
Imports DataAccess2
Imports System.Windows.Forms.ListView
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports ZENNENO.clsConst

Namespace ZENNENO
Partial Public Class Frm_06_이동정산_입출내역
    Inherits Form

    Private MS_ADAPTER As System.Data.SqlClient.SqlDataAdapter

    Public Sub 이동정산_검색내역_옮기기()
        DealerSearchPanel().Visible = True
        Application.DoEvents()

        GetSelectionGrid().SuspendLayout()

        Dim sCriteria = ""
        Dim iCriteria = ""

        If GetProductCodeBox().Text.Trim = "" And
            GetRecipientBox().Text.Trim = "" And
            GetDeliveryDriverBox().Text.Trim = "" And
            GetCodeBox().Text.Trim = "" Then

            sCriteria = ""
        Else


            If GetProductCodeBox().Text.Trim <> "" Then
                sCriteria += iCriteria + " ([DH_단품코드] like " + ControlChars.Quote + "%" + GetProductCodeBox().Text.Trim + "%" + ControlChars.Quote + ") "
                iCriteria = " and "
            Else

            End If
            If GetRecipientBox().Text.Trim <> "" Then
                sCriteria += iCriteria + " ([DH_수취인] like " + ControlChars.Quote + "%" + GetRecipientBox().Text.Trim + "%" + ControlChars.Quote + ") "
                iCriteria = " and "
            Else

            End If
            If GetDeliveryDriverBox().Text.Trim <> "" Then
                sCriteria += iCriteria + " ([DH_배송기사] like " + ControlChars.Quote + "%" + GetDeliveryDriverBox().Text.Trim + "%" + ControlChars.Quote + ") "
                iCriteria = " and "
            Else

            End If
            If GetCodeBox().Text.Trim <> "" Then
                sCriteria += iCriteria + " ([DH_수하인명] like " + ControlChars.Quote + "%" + GetCodeBox().Text.Trim + "%" + ControlChars.Quote + ") "
                iCriteria = " and "
            Else

            End If

        End If


        Try

            _bindingSource.Filter = sCriteria

            ' '데이터바인드 타입 설정
            GetSelectionGrid().DataSource = _bindingSource

        Catch ex As Exception
            MsgBox("오류 " & sCriteria, vbCritical)
            '예외 상황 발생시 실행되는 예외처리구문
        End Try
        GetSelectionGrid().ResumeLayout()


        DealerSearchPanel().Visible = False

    End Sub

    Private Sub OnNameSearchKeyDown(sender As Object, e As KeyEventArgs) Handles RecipientBox.KeyDown
        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        If e.KeyCode = Keys.Enter Then
            _itemName = GetRecipientBox().Text.Trim

            이동정산_검색내역_옮기기()
        Else

            If GetRecipientBox().Text.Length > 1 Then

                If _isExporting Or e.KeyCode = Keys.Enter Then
                    If _itemName <> GetRecipientBox().Text.Trim Then
                        _itemName = GetRecipientBox().Text.Trim
                        이동정산_검색내역_옮기기()
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub OnSearchTextKeyUp(sender As Object, e As KeyEventArgs) Handles CodeBox.KeyUp

        _lastKeyName = CStr(sender.Name)


        '엔터중복방지 2024-12-07 중복방지 방법을 변경
        _isExporting = False


        '2024-11-21
        '기존방식은 textchanged할때마다 계속...'이벤트가 실행되므로
        '타이머를 걸어서 해결해보자
        GetRefreshTimer().Stop()
        GetRefreshTimer().Start()


    End Sub

    Private Sub OnSearchTimerTick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick


        _isExporting = True

        GetRefreshTimer().Stop()

        Select Case _lastKeyName
            Case "Txt_단품코드"
                If GetCodeBox().Text.Length > 1 Then
                    If _isExporting Then
                        '기존값과 다르다면 
                        If _itemCode <> GetCodeBox().Text.Trim Then
                            _itemCode = GetCodeBox().Text.Trim
                            이동정산_검색내역_옮기기()
                        End If
                    End If
                End If
        End Select


    End Sub
    Private Sub OnSecondSearchKeyDown(sender As Object, e As KeyEventArgs) Handles CodeBox.KeyDown
        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        If e.KeyCode = Keys.Enter Then
            _itemCode = GetCodeBox().Text.Trim

            이동정산_검색내역_옮기기()
        Else


            If GetCodeBox().Text.Length > 1 Then

                If _isExporting Or e.KeyCode = Keys.Enter Then
                    If _itemCode <> GetCodeBox().Text.Trim Then
                        _itemCode = GetCodeBox().Text.Trim
                        이동정산_검색내역_옮기기()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub OnEventIgnored(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnEventIgnoredSecond(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnClearFiltersClick(sender As Object, e As EventArgs) Handles ClearFiltersButton.Click
        GetProductCodeBox().Text = ""
        GetRecipientBox().Text = ""
        GetDeliveryDriverBox().Text = ""
        GetCodeBox().Text = ""
        _isLoading = False

        이동정산_검색내역_옮기기()
    End Sub

    Private Sub OnGridCellEventIgnored(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


    Private Sub OnGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles SelectionGrid.CellMouseClick

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then

        Else
            Dim sDateInd = GetSelectionGrid().Rows(e.RowIndex).Cells("Column_날짜").Value.ToString
            Dim sDtime = GetSelectionGrid().Rows(e.RowIndex).Cells("Column_시간").Value.ToString
            Dim sLoginID = GetSelectionGrid().Rows(e.RowIndex).Cells("Column_로그인ID").Value.ToString
            Dim sAct = GetSelectionGrid().Rows(e.RowIndex).Cells("Column_작업").Value.ToString
            Dim m_sMemo = GetSelectionGrid().Rows(e.RowIndex).Cells("Column_정산사유").Value.ToString


            이동정산상세내역보기(sDateInd, sDtime, sLoginID, sAct, m_sMemo)
        End If
    End Sub

    '설정데이터
    '여러군데에서 동시처리 하므로 공통함수로 작성처리
    Public Sub 이동정산_설정내역_읽어오기()

        On Error GoTo ErrHandler


        Dim se1StartDate = CDate(GetStartMaskBox().Text)
        Dim se1EndDate As Date
        se1EndDate = CDate(GetEndMaskBox().Text)

        If DateDiff(DateInterval.Day, se1StartDate, se1EndDate) > 366 Then
            MsgBox("조회일자는 최대 1년입니다.기본1개월로 조회합니다.", vbCritical)
            se1EndDate = DateAdd(DateInterval.Month, 1, se1StartDate)
        End If


        Dim sStartDatediv As String = ""
        Dim sEndDateDiv As String = ""


        Call App.Configuration.RecordLoader.BuildSuffixedPair(CStr(se1StartDate), CStr(se1EndDate), sStartDatediv, sEndDateDiv)

        If AppSettings.Defaults.RetryCount = 1 Then

            LoadDataToGrid_대리점_20250806(GetStartMaskBox(),
                                  GetEndMaskBox(),
                                  GetSelectionGrid(),
                                  _bindingSource,
                                  MS_ADAPTER,
                                  _resultTable,
                                  _agencyName)


            GetSelectionGrid().VirtualMode = True

            Call EnableDoubleBuffering(GetSelectionGrid())

            GetSelectionGrid().SuspendLayout()

            If GetSelectionGrid().Columns.Contains("대리점명") Then GetSelectionGrid().Columns("대리점명").Visible = False
            If GetSelectionGrid().Columns.Contains("대리점계정아이디") Then GetSelectionGrid().Columns("대리점계정아이디").Visible = False


            If GetSelectionGrid().RowCount > 0 Then
            Else
                GetSelectionGrid().ResumeLayout()
                Exit Sub
            End If
        Else
        End If


        '금액들 포맷
        If GetSelectionGrid().Columns.Contains("실차감") Then
            GetSelectionGrid().Columns("실차감").DefaultCellStyle.Format = "#,##0"
        End If

        GetSelectionGrid().ClearSelection()
        GetSelectionGrid().ResumeLayout()
        Exit Sub

ErrHandler:
        GetSelectionGrid().ResumeLayout()
        MsgBox("오류 " & Err.Description, vbCritical)

    End Sub


    ''' <summary>
    ''' 그리드에 데이터바인딩 설정하기
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="BindingSrc">바인딩소스</param>
    Public Sub LoadDataToGrid_대리점_20250806(시작일자컨트롤 As Windows.Forms.MaskedTextBox, 종료일자컨트롤 As Windows.Forms.MaskedTextBox, Grid As Windows.Forms.DataGridView, BindingSrc As BindingSource,
                                              oAdpt As SqlClient.SqlDataAdapter, oDt As DataTable, 대리점명 As String)

        On Error GoTo ErrHandler

        Dim SD As Date = CDate(시작일자컨트롤.Text)
        Dim ED As Date = CDate(종료일자컨트롤.Text)
        Dim inter As Integer = DateDiff(DateInterval.Day, SD, ED)

        If inter > 366 Then
            MsgBox("조회일자는 최대 1년입니다.기본1개월로 조회합니다.", vbCritical)
            ED = DateAdd(DateInterval.Month, 1, SD)
        End If


        Dim strDate1 As String = CStr(SD) & " 00:00:00.000"
        Dim strDate2 As String = CStr(ED) & " 23:59:59.000"
        Dim s대리점명 As String = Replace(대리점명, "'", "''")
        Dim sSqlstr As New StringBuilder

        sSqlstr.AppendLine("Select B.* ")
        sSqlstr.AppendLine("from ")
        sSqlstr.AppendLine("(")
        sSqlstr.AppendLine("SELECT")
        sSqlstr.AppendLine("	로그인ID,")
        sSqlstr.AppendLine("	(SELECT 이름 FROM tbl_User WHERE 로그인ID = tbl_User_대리점.pCode) AS 이름,")
        sSqlstr.AppendLine("	사업자명,")
        sSqlstr.AppendLine("	사업자번호,")
        sSqlstr.AppendLine("	대리점명,")
        sSqlstr.AppendLine("	pCode,")
        sSqlstr.AppendLine("	계좌은행,")
        sSqlstr.AppendLine("	계좌번호,")
        sSqlstr.AppendLine("	계좌성명,")
        sSqlstr.AppendLine("	수수료 ")
        sSqlstr.AppendLine("FROM")
        sSqlstr.AppendLine("	tbl_User_대리점 ")
        sSqlstr.AppendLine(") AS A")
        sSqlstr.AppendLine("inner join(")
        sSqlstr.AppendLine("	SELECT")
        sSqlstr.AppendLine("		대리점명,")
        sSqlstr.AppendLine("		수주일자,")
        sSqlstr.AppendLine("		수하인명,")
        sSqlstr.AppendLine("		품명,")
        sSqlstr.AppendLine("		박스,")
        sSqlstr.AppendLine("		제외,")
        sSqlstr.AppendLine("		실차감,")
        sSqlstr.AppendLine("		정산일,")
        sSqlstr.AppendLine("		업체,")
        sSqlstr.AppendLine("		수량,")
        sSqlstr.AppendLine("		운임,")
        sSqlstr.AppendLine("		운송장번호,")
        sSqlstr.AppendLine("		배송기사,")
        sSqlstr.AppendLine("		연락처,")
        sSqlstr.AppendLine("		주소,")
        sSqlstr.AppendLine("		적요,")
        sSqlstr.AppendLine("		단품코드,")
        sSqlstr.AppendLine("		description,")
        sSqlstr.AppendLine("		fee,")
        sSqlstr.AppendLine("		stock,")
        sSqlstr.AppendLine("		xulseok")
        sSqlstr.AppendLine("	from ")

        sSqlstr.AppendLine("	(SELECT")
        sSqlstr.AppendLine("	대리점명,")
        sSqlstr.AppendLine("	수주일자,")
        sSqlstr.AppendLine("	수하인명,")
        sSqlstr.AppendLine("	품명,")
        sSqlstr.AppendLine("	박스,")
        sSqlstr.AppendLine("	제외,")
        sSqlstr.AppendLine("	실차감,")
        sSqlstr.AppendLine("	정산일,")
        sSqlstr.AppendLine("	업체,")
        sSqlstr.AppendLine("	수량,")
        sSqlstr.AppendLine("	운임,")
        sSqlstr.AppendLine("	운송장번호,")
        sSqlstr.AppendLine("	배송기사,")
        sSqlstr.AppendLine("	연락처,")
        sSqlstr.AppendLine("	주소,")
        sSqlstr.AppendLine("	적요,")
        sSqlstr.AppendLine("	단품코드,")
        sSqlstr.AppendLine("	pCode,")
        sSqlstr.AppendLine("	description,")
        sSqlstr.AppendLine("	fee,")
        sSqlstr.AppendLine("	stock")
        sSqlstr.AppendLine("FROM ")
        sSqlstr.AppendLine("	(SELECT")
        sSqlstr.AppendLine("	대리점명,")
        sSqlstr.AppendLine("	수주일자,")
        sSqlstr.AppendLine("	수하인명,")
        sSqlstr.AppendLine("	품명,")
        sSqlstr.AppendLine("	박스,")
        sSqlstr.AppendLine("	제외,")
        sSqlstr.AppendLine("	실차감,")
        sSqlstr.AppendLine("	정산일,")
        sSqlstr.AppendLine("	업체,")
        sSqlstr.AppendLine("	수량,")
        sSqlstr.AppendLine("	운임,")
        sSqlstr.AppendLine("	운송장번호,")
        sSqlstr.AppendLine("	배송기사,")
        sSqlstr.AppendLine("	연락처,")
        sSqlstr.AppendLine("	주소,")
        sSqlstr.AppendLine("	적요,")
        sSqlstr.AppendLine("	단품코드,")
        sSqlstr.AppendLine("	pCode")
        sSqlstr.AppendLine("FROM")
        sSqlstr.AppendLine("	[dbo].[tbl_Order_Export_대리점]")
        sSqlstr.AppendLine("WHERE 대리점명 = '" & s대리점명 & "' and 수주일자 < '" & strDate2 & "'")
        sSqlstr.AppendLine("UNION ALL")
        sSqlstr.AppendLine("SELECT")
        sSqlstr.AppendLine("	대리점명,")
        sSqlstr.AppendLine("	수주일자,")
        sSqlstr.AppendLine("	'' as 수하인명,")
        sSqlstr.AppendLine("	품명,")
        sSqlstr.AppendLine("	박스,")
        sSqlstr.AppendLine("	제외,")
        sSqlstr.AppendLine("	실차감,")
        sSqlstr.AppendLine("	정산일,")
        sSqlstr.AppendLine("	업체,")
        sSqlstr.AppendLine("	수량,")
        sSqlstr.AppendLine("	운임,")
        sSqlstr.AppendLine("	'' as 운송장번호,")
        sSqlstr.AppendLine("	'' as 배송기사,")
        sSqlstr.AppendLine("	'' 연락처,")
        sSqlstr.AppendLine("	'' as 주소,")
        sSqlstr.AppendLine("	적요,")
        sSqlstr.AppendLine("	단품코드,")
        sSqlstr.AppendLine("	pCode")
        sSqlstr.AppendLine("FROM")
        sSqlstr.AppendLine("	[dbo].[tbl_Order_Used_대리점]")
        sSqlstr.AppendLine("WHERE 대리점명 = '" & s대리점명 & "' and 수주일자 < '" & strDate2 & "'")
        sSqlstr.AppendLine(") as A")
        sSqlstr.AppendLine("LEFT OUTER JOIN")
        sSqlstr.AppendLine("	(SELECT")
        sSqlstr.AppendLine("		[단품코드] as code,")
        sSqlstr.AppendLine("		[단품명] as description,")
        sSqlstr.AppendLine("		[등록일자],")
        sSqlstr.AppendLine("		[단가] as fee,")
        sSqlstr.AppendLine("		[재고] as stock")
        sSqlstr.AppendLine("	FROM [dbo].[tbl_Product]")
        sSqlstr.AppendLine("	) as B ON A.단품코드 = B.code")
        sSqlstr.AppendLine(")as A")
        sSqlstr.AppendLine("LEFT OUTER JOIN")
        sSqlstr.AppendLine("	(SELECT")
        sSqlstr.AppendLine("		[수주번호] as xulseok,")
        sSqlstr.AppendLine("		[매출분류]")
        sSqlstr.AppendLine("	FROM [dbo].[tbl_Order_Export]")
        sSqlstr.AppendLine("	) as B ON A.수주일자 = B.xulseok")
        sSqlstr.AppendLine(") as B ON A.대리점명 = B.대리점명")

        sSqlstr.AppendLine("where B.대리점명 = '" & s대리점명 & "' and 정산일 = '' and 수주일자 between '" & strDate1 & "' and '" & strDate2 & "'")

        sSqlstr.AppendLine("ORDER BY 정산일,수주일자")

        _dealerKeyword = sSqlstr.ToString()

        DBconnection_대리점()

        Dim cntError As Integer = 0
        Do
            'SQL 실행구문 from 공통2
            If ServerRegistry.AgencyDatabase.GetOneValue(func_Tbl_Config("Name_지입")) = "OK" Then
                _readyWaitCount = cntError
                Exit Do
            End If
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
            cntError += 1
        Loop While cntError <= 15


        Call EnableDoubleBuffering(Grid)

        Grid.SuspendLayout()

        If ServerRegistry.AgencyDatabase.GetDatatable(sSqlstr.ToString, oAdpt, oDt) = False Then
            MsgBox("데이터가 없습니다.", vbCritical)
            Grid.ResumeLayout()
            Exit Sub
        End If
        BindingSrc.DataSource = oDt
        BindingSrc.Filter = ""
        Grid.DataSource = BindingSrc

        If Grid.Columns.Contains("실차감") Then
            Grid.Columns("실차감").DefaultCellStyle.Format = "#,##0"
        End If

        Grid.ResumeLayout()
        Exit Sub

ErrHandler:
        Grid.ResumeLayout()
        MsgBox("오류 " & Err.Description, vbCritical)
    End Sub

    Private Sub OnPrimaryFilterKeyDown(sender As Object, e As KeyEventArgs) Handles ProductCodeBox.KeyDown

        Dim 조건목록 As New Dictionary(Of TextBox, String)
        조건목록.Add(GetCodeBox(), "[DH_단품코드]")
        조건목록.Add(GetRecipientBox(), "[DH_수취인]")
        조건목록.Add(GetProductCodeBox(), "[DH_배송기사]")

        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        If e.KeyCode = Keys.Enter OrElse GetProductCodeBox().Text.Length > 1 Then
            FilterGrid_MultiTextbox_20250806(GetSelectionGrid(),
                     _bindingSource,
                     조건목록, 2)
        End If
    End Sub
    Private Sub OnSecondaryFilterKeyDown(sender As Object, e As KeyEventArgs)


        Dim 조건목록 As New Dictionary(Of TextBox, String)
        조건목록.Add(GetCodeBox(), "[단품코드]")
        조건목록.Add(GetRecipientBox(), "[업체]")
        조건목록.Add(GetProductCodeBox(), "[배송기사]")


        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If

        If e.KeyCode = Keys.Enter OrElse GetCodeBox().Text.Length > 1 Then
            FilterGrid_MultiTextbox_20250806(GetSelectionGrid(),
                     _bindingSource,
                     조건목록, 2)
        End If



    End Sub

    ''' <summary>
    ''' 여러개의 그리드 컬럼들을 대상으로 검색할 수 있게 작업한다.
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="BindingSrc"></param>
    ''' <param name="조건목록"></param>
    ''' <param name="최소글자수">필요한 경우 오버라이드 할 수 있는 글자길이 조건있음</param>
    Public Sub FilterGrid_MultiTextbox_20250806(Grid As Windows.Forms.DataGridView, BindingSrc As BindingSource, 조건목록 As Dictionary(Of TextBox, String), Optional 최소글자수 As Integer = 2)
        Try
            ' 조건을 담을 StringBuilder 생성
            Dim sb As New System.Text.StringBuilder()
            Dim separator As String = ""

            For Each kvp As KeyValuePair(Of TextBox, String) In 조건목록
                Dim box As TextBox = kvp.Key
                Dim columnName As String = kvp.Value

                If box.Text.Trim.Length >= 최소글자수 Then
                    sb.Append(separator)
                    sb.AppendFormat("{0} LIKE '%{1}%'", columnName, box.Text.Trim.Replace("'", "''"))
                    separator = " AND "
                End If
            Next

            BindingSrc.Filter = sb.ToString()
            Grid.DataSource = BindingSrc
        Catch ex As Exception
            MsgBox("오류 발생: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub 해당일자_차감내역읽어오기()
        이동정산상세내역보기("", "", "", "", 0)
    End Sub

End Class
End Namespace

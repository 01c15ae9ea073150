' Loads settlement withdrawal records from the view vw_출금내역 into two grids, and lets the user
' restore an unsettled row's amount. 이동정산상세내역보기 filters one record by direction, type, recno, date
' range and the current agency, then binds it to GetSummaryGrid. The refresh button calls
' 이동정산_설정내역_읽어오기 and then 이동정산_미차감내역내역보기, which fills UnsettledGrid. Pressing a mouse button on a
' row of that grid copies that row's name, type path, count and corrected amount into form fields.
' The context-menu item reads those fields, submits the amount and reloads the unsettled grid, so
' a row must be pressed before the menu item is used.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text

Namespace ZENNENO
Partial Public Class Frm_06_이동정산_입출내역
    Inherits System.Windows.Forms.Form


    Public Sub 이동정산상세내역보기(S_선택기사명 As String, S_선택상점 As String, s_출금방향 As String, S_출금종류 As String, S_recno As String)

        Call EnableDoubleBuffering(GetSummaryGrid)

        Me.Cursor = Cursors.WaitCursor


        Dim StartDate As Date
        Dim EndDate As Date

        ' Assigning mask-box text to a Date converts it implicitly, and invalid text throws. The
        ' cursor is reset before leaving so it does not stay on wait.
        Try
            StartDate = GetStartMaskBox.Text
            EndDate = GetEndMaskBox.Text
        Catch ex As Exception

            MsgBox("조회기간을 유효한 날짜로 입력하세요", vbCritical)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' A custom format with a literal "-" turns 5 March 2024 into "2024-03-05" whatever the
        ' display culture, which keeps the SQL literal unambiguous.
        Dim dt1 As String = StartDate.ToString("yyyy-MM-dd")
        Dim dt2 As String = EndDate.ToString("yyyy-MM-dd")

        Dim sb_Sql As StringBuilder
        sb_Sql = New StringBuilder


        Dim S_SQL As String
        Dim S_이동정산_조건 As String = ""
        Dim S_loginwhere As String = ""

        ' Only the first character decides, so "출금" and "출" both take the first branch. Each
        ' branch chooses the amount column for the IN clause and the extra agency filters, and
        ' doubles single quotes in every embedded value.
        Dim S_방향 As String = Mid(s_출금방향, 1, 1)

        If S_방향 = "출" Then
            S_이동정산_조건 = "출금금액"
            S_loginwhere = " AND 출금자 =N'" & Replace(_agencyName, "'", "''") & "'"
        ElseIf S_방향 = "입" Then
            S_이동정산_조건 = "입금금액"
            S_loginwhere = " AND 상점명 =N'" & Replace(S_선택상점, "'", "''") & "' AND 입금자 =N'" & Replace(_agencyName, "'", "''") & "'"

        ElseIf S_방향 = "이" Then
            S_이동정산_조건 = "이동금액"
            S_loginwhere = " AND 기사명 =N'" & Replace(S_선택기사명, "'", "''") & "' AND 출금자 =N'" & Replace(_agencyName, "'", "''") & "'"
        Else
            MsgBox("선택된 자료방향이 유효하지 않습니다.", vbExclamation)

            Me.Cursor = Cursors.Default
            Exit Sub

        End If





        sb_Sql.AppendLine("select * from vw_출금내역 a with(Nolock) where 1=1 ")
        sb_Sql.AppendLine("   and 전송여부 in (" & S_이동정산_조건 & ")")
        sb_Sql.AppendLine("   and 출금종류 = '" & Replace(S_출금종류, "'", "''") & "' ")
        sb_Sql.AppendLine("   " & S_loginwhere)
        sb_Sql.AppendLine("   and recno= '" & Replace(S_recno, "'", "''") & "' ")


        ' BETWEEN includes both ends of the range typed in the mask boxes.
        sb_Sql.AppendLine("   and 출금등록일자 between '" & dt1 & "' and '" & dt2 & "' ")

        S_SQL = sb_Sql.ToString

        ' If the load fails, the cursor is restored and the grid keeps its previous data source.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sb_Sql.ToString, _settlementAdapter, _settlementTable) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        GetSummaryGrid.DataSource = _settlementTable

        ' Column names are looked up by string, and a name that the view does not return yields
        ' Nothing, so setting a property on it throws. Each direction hides its own set of
        ' columns.
        If S_방향 = "출" Then

            GetSummaryGrid.Columns("출금금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기

            GetSummaryGrid.Columns("출금파일명").Visible = False
            GetSummaryGrid.Columns("전송row").Visible = False

            GetSummaryGrid.Columns("계좌번호").Visible = False
            '23-12-31
            GetSummaryGrid.Columns("예금주").Visible = False
            GetSummaryGrid.Columns("출금자").Visible = False
            GetSummaryGrid.Columns("출금은행").Visible = False
            GetSummaryGrid.Columns("비고1").Visible = False
            GetSummaryGrid.Columns("비고2").Visible = False

        ElseIf S_방향 = "입" Then

            GetSummaryGrid.Columns("입금금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기

            GetSummaryGrid.Columns("입금파일명").Visible = False
            GetSummaryGrid.Columns("전송row").Visible = False

            GetSummaryGrid.Columns("계좌번호").Visible = False

            '23-12-31
            GetSummaryGrid.Columns("예금주").Visible = False

            GetSummaryGrid.Columns("출금자").Visible = False
            GetSummaryGrid.Columns("출금은행").Visible = False
            GetSummaryGrid.Columns("비고1").Visible = False
            GetSummaryGrid.Columns("비고2").Visible = False

        ElseIf S_방향 = "이" Then

            GetSummaryGrid.Columns("이동금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기

            GetSummaryGrid.Columns("상점명").Visible = False
            GetSummaryGrid.Columns("등록자").Visible = False

            GetSummaryGrid.Columns("계좌번호").Visible = False

            '23-12-31
            GetSummaryGrid.Columns("예금주").Visible = False

            GetSummaryGrid.Columns("출금자").Visible = False
            GetSummaryGrid.Columns("출금은행").Visible = False
            GetSummaryGrid.Columns("비고1").Visible = False
            GetSummaryGrid.Columns("비고2").Visible = False

        Else

        End If


        ' Clears the default first-row selection after binding, so no row appears chosen.
        GetSummaryGrid.ClearSelection()


        Me.Cursor = Cursors.Default
    End Sub
    Public Sub 이동정산_미차감내역내역보기()

        ' Runs without the wait cursor, and on failure returns without a message, leaving the grid
        ' as it was.
        Call EnableDoubleBuffering(UnsettledGrid)

        Dim StartDate As Date
        Dim EndDate As Date

        Try
            StartDate = GetStartMaskBox.Text
            EndDate = GetEndMaskBox.Text
        Catch ex As Exception

            MsgBox("조회기간을 유효한 날짜로 입력하세요", vbCritical)
            Exit Sub
        End Try

        Dim dt1 As String = StartDate.ToString("yyyy-MM-dd")
        Dim dt2 As String = EndDate.ToString("yyyy-MM-dd")

        Dim sb_Sql As StringBuilder
        sb_Sql = New StringBuilder


        Dim S_SQL As String
        Dim S_이동정산_조건 As String = ""
        Dim S_loginwhere As String = ""

        ' Adds two computed columns: 사업장명[사업장ID] joins the trimmed shop name and ID, for example
        ' "가게 " and "12" give "가게[12]", and 미차감횟수 is 비고 converted to INT. The mouse-down handler
        ' reads both.
        sb_Sql.AppendLine("select * ,(rtrim(상점명)+'['+상점ID+']') as '사업장명[사업장ID]'   ,convert(INT, 비고) AS '미차감횟수' from vw_출금내역 a with(Nolock) ")
        sb_Sql.AppendLine(" where 1=1 ")
        sb_Sql.AppendLine("   and 전송여부 in (정산금액)")
        '23-09-22 추가
        sb_Sql.AppendLine(" and isnull(출금수정금액,0) <>0 ")
        sb_Sql.AppendLine(" AND 출금자 =N'" & _agencyName.Replace("'", "''") & "'")


        ' Oldest registrations are listed first.
        sb_Sql.AppendLine(" order by 출금등록일자 Asc ")

        S_SQL = sb_Sql.ToString

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sb_Sql.ToString, _detailAdapter, _detailTable) Then
            Exit Sub
        End If

        UnsettledGrid.DataSource = _detailTable

        UnsettledGrid.Columns("출금예정금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기
        UnsettledGrid.Columns("출금금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기
        UnsettledGrid.Columns("출금수정금액").DefaultCellStyle.Format = "#,##0"    '금액 3자리 콤마 찍기


        UnsettledGrid.ClearSelection()


    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs) Handles SearchButton.Click

        ' DoEvents lets the label and panel repaint before the two synchronous loads block the UI
        ' thread.
        SummaryLabel.Text = "Waiting..."
        DealerSearchPanel.Visible = True
        Application.DoEvents()

        이동정산_설정내역_읽어오기()
        이동정산_미차감내역내역보기()

        DealerSearchPanel.Visible = False


    End Sub
    Private Sub OnGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles UnsettledGrid.CellMouseDown
        ' Header cells report index -1 and carry no row data.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim s_출금순번 As String = UnsettledGrid.Rows(e.RowIndex).Cells("RECNO").Value.ToString
        Dim s_방향 As String = UnsettledGrid.Rows(e.RowIndex).Cells("방향").Value.ToString
        Dim s_출금종류 As String = UnsettledGrid.Rows(e.RowIndex).Cells("출금종류").Value.ToString

        ' These fields are reset first, so a direction or type that matches no case leaves them
        ' empty or zero instead of keeping the previous row's values.
        _exportFileName = ""
        _exportPath = ""
        _selectedAmount = 0
        _balance = 0

        ' The direction selects the column that supplies the displayed name; for example, "이"
        ' takes 상점명.
        Select Case s_방향
            Case "출"
                _exportFileName = UnsettledGrid.Rows(e.RowIndex).Cells("출금자").Value.ToString

                Exit Select
            Case "입"
                _exportFileName = UnsettledGrid.Rows(e.RowIndex).Cells("입금자").Value.ToString

                Exit Select
            Case "이"
                _exportFileName = UnsettledGrid.Rows(e.RowIndex).Cells("상점명").Value.ToString

                Exit Select
        End Select

        ' SP, ET and ST store the type code itself, while IT, GN and OP store the row's 방향 text.
        ' Any other type leaves the path empty.
        Select Case s_출금종류
            Case "SP"
                _exportPath = "SP"
                Exit Select

            Case "ET"
                _exportPath = "ET"
                Exit Select

            Case "ST"
                _exportPath = "ST"
                Exit Select

            Case "IT"
                _exportPath = UnsettledGrid.Rows(e.RowIndex).Cells("방향").Value.ToString
                Exit Select


            Case "GN"
                _exportPath = UnsettledGrid.Rows(e.RowIndex).Cells("방향").Value.ToString
                Exit Select

            Case "OP"
                _exportPath = UnsettledGrid.Rows(e.RowIndex).Cells("방향").Value.ToString
                Exit Select


        End Select

        ' These values are read later by the delete handler, and the menu's confirmation text
        ' shows _balance.
        _selectedAmount = CInt(UnsettledGrid.Rows(e.RowIndex).Cells("미차감횟수").Value)
        _balance = UnsettledGrid.Rows(e.RowIndex).Cells("출금수정금액").Value


    End Sub



    ''' <summary>
    ''' A right-click on a row selects only that row and opens the menu at the pointer, and
    ''' CellMouseDown has already captured the row. A right-click elsewhere, or any other button,
    ''' hides the menu.
    ''' </summary>
    Private Sub OnGridMouseUp(sender As Object, e As MouseEventArgs) Handles UnsettledGrid.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            Dim HTI As DataGridView.HitTestInfo = UnsettledGrid.HitTest(e.X, e.Y)

            If HTI.RowIndex >= 0 Then
                UnsettledGrid.ClearSelection()
                UnsettledGrid.Rows(HTI.RowIndex).Selected = True

                ReceivableContextMenu.Show(UnsettledGrid, New Point(e.X, e.Y))
            Else
                ReceivableContextMenu.Hide()
            End If
        Else

            ReceivableContextMenu.Hide()

        End If


    End Sub

    Private Sub OnDeleteClick(sender As Object, e As EventArgs) Handles DepositMenuItem.Click


        Dim S_메세지 As String
        '23-09-01
        If _balance < 0 Then
            Exit Sub
        End If


        ' _balance holds the row's 출금수정금액, shown with separators, so 1234 appears as
        ' "1,234".
        If MsgBox(_exportFileName & vbCrLf & _exportPath & " - " & Format(_balance, "#,##0") & " 금액으로 복원하시겠습니까?", vbYesNo) = vbYes Then
            ' The amount is passed as text, and whatever message the service returns is shown to
            ' the user.
            S_메세지 = Submissions.SubmissionService.SubmitAndLog(CStr(_balance))
            MsgBox(S_메세지, vbCritical)
            ' After a submission the balance is zeroed, so choosing the item again without
            ' pressing a row asks about 0.
            _balance = 0
        Else
            Exit Sub
        End If

        이동정산_미차감내역내역보기()


    End Sub

    Private Sub OnContextMenuOpening(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub


End Class
End Namespace

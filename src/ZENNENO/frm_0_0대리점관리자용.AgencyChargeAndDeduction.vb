' Lets an agency manager reorder drivers in a grid, keep a three-flag option value in step with
' its bit-packed Priority number, match row selection to a checkbox column, open charge or history
' dialogs, list virtual-account payouts, and record deductions. Defaults.RetryCount = 1 picks the
' integrated virtual-account path throughout; any other value takes the shop-charge or driver
' path. GlobalState.str_sql is a shared scratch buffer that each routine overwrites before running
' its statement. Reordering writes CODE values to the grid and the database, then re-sorts and
' reloads the assignments.
Option Explicit On

Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    '-------------------------------------------------------------기사배정 관련

    Public Sub 선택기사_위로이동()

        ' An index of 0 has no row above it, and a negative index means nothing is selected, so
        ' either case returns without changes.
        If _selectedRowIndex3 <= 0 Then Exit Sub
        DealerGrid3.ClearSelection()

        ' The selected row takes its index minus one as CODE, and the row above takes the old
        ' index, so the two CODEs swap. For example, moving row 3 gives it CODE 2 and gives row 2
        ' CODE 3.
        DealerGrid3.Rows(_selectedRowIndex3).Cells("CODE").Value = _selectedRowIndex3 - 1

        '-------------------------현재 선택한row, 위에 row 바뀐 코드값 넣어주기
        If GlobalState.logQueries Then
            GlobalState.str_sql = "update dbo.BIT연산기사관리 set "
            GlobalState.str_sql &= "CODE = " & DealerGrid3.Rows(_selectedRowIndex3).Cells("CODE").Value & " where FC코드 = " & DealerGrid3.Rows(_selectedRowIndex3).Cells("FC코드").Value
            ' A -1 result from ExecuteSQL only shows a message; the grid values are already
            ' changed and the swap goes on.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_sql) = -1 Then
                MsgBox("잘못된 SQL", MsgBoxStyle.Critical)
            End If
            ' Completes the swap. The second UPDATE reads this new value back from the cell, so
            ' this assignment must come before it.
            DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("CODE").Value = _selectedRowIndex3

            GlobalState.str_sql = "update dbo.BIT연산기사관리 set "
            GlobalState.str_sql &= "CODE = " & DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("CODE").Value & " where FC코드 = " & DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("FC코드").Value
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_sql) = -1 Then
                MsgBox("잘못된 SQL", MsgBoxStyle.Critical)
            End If
        Else
            GlobalState.str_sql = "update dbo.BIT연산기사관리 set "
            GlobalState.str_sql &= "CODE = " & DealerGrid3.Rows(_selectedRowIndex3).Cells("CODE").Value & " where FC코드 = " & DealerGrid3.Rows(_selectedRowIndex3).Cells("FC코드").Value
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_sql) = -1 Then
                MsgBox("잘못된 SQL", MsgBoxStyle.Critical)
            End If
            DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("CODE").Value = _selectedRowIndex3

            GlobalState.str_sql = "update dbo.BIT연산기사관리 set "
            GlobalState.str_sql &= "CODE = " & DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("CODE").Value & " where FC코드 = " & DealerGrid3.Rows(_selectedRowIndex3 - 1).Cells("FC코드").Value
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_sql) = -1 Then
                MsgBox("잘못된 SQL", MsgBoxStyle.Critical)
            End If
        End If

        ' Sorting by CODE puts the two swapped rows in their new display order.
        DealerGrid3.Sort(DealerGrid3.Columns("CODE"), System.ComponentModel.ListSortDirection.Ascending)
        ' The index follows the moved driver, so repeated calls keep moving the same row upward.
        _selectedRowIndex3 -= 1
        DealerGrid3.Rows(_selectedRowIndex3).Selected = True
        기사배정읽어오기()

    End Sub

    Public Sub BIT_연산하기_해당추가옵션_값_구하기_20180820()

        ' Bit 0 of Priority maps to OptionOneFlag, bit 1 to OptionTwoFlag and bit 2 to
        ' OptionThreeFlag. For example, Priority 5 (binary 101) gives flags 1, 0, 1.
        OptionOneFlag = Priority And 1
        If (Priority And 2) = 2 Then
            OptionTwoFlag = 1
        Else
            OptionTwoFlag = 0
        End If
        If (Priority And 4) = 4 Then
            OptionThreeFlag = 1
        Else
            OptionThreeFlag = 0
        End If

    End Sub

    Public Sub BIT_연산하기_저장_합산구하기_20180820()
        ' Rebuilds Priority from the flags with weights 1, 2 and 4. Flags 1, 1, 0 give 3. Only 1
        ' counts for the first flag, but the other two are multiplied as they are, so values other
        ' than 0 or 1 would spill into other bits.
        Priority = 0
        If OptionOneFlag = 1 Then
            Priority = 1
        Else
            Priority = 0
        End If
        Priority += OptionTwoFlag * 2
        Priority += OptionThreeFlag * 4
    End Sub


    Private Sub HandleFormLoad2(sender As Object, e As EventArgs)

    End Sub

    Public Sub 기사_선택영역점검하기20141103()

        GetGridResults.SuspendLayout()
        _hasSelectedDriver = False

        ' Rows whose first cell holds True become selected and all other rows are deselected. This
        ' leaves the grid selection matching the checkbox column.
        For i1 As Integer = 0 To GetGridResults.RowCount - 1
            If GetGridResults.Rows(i1).Cells(0).Value = True Then
                GetGridResults.Rows(i1).Selected = True
                _hasSelectedDriver = True
            Else
                GetGridResults.Rows(i1).Selected = False
            End If
        Next

        ' With any checked row, the edit path clears the other items. With none, the inputs are
        ' cleared and the panels re-enabled for a new entry.
        If _hasSelectedDriver = True Then
            기사_선택수정일경우다른항목지우기()
        Else
            기사_입력항목을clear하기()
            FooterPanel.Enabled = True
            Panel12.Enabled = True
            MainPanel.Enabled = True
            GetSecondPictureBox.Enabled = True
            StoreComboBox.Enabled = True
            _hasSelectedDriver = False
        End If

        GetGridResults.ResumeLayout()

    End Sub

    Private Sub OnChargeButtonClick(sender As Object, e As EventArgs)
        ' With RetryCount 1, the integrated virtual-account dialog opens modally and is disposed
        ' after it closes. Otherwise, the shop-charge dialog opens and is not disposed.
        If Defaults.RetryCount = 1 Then
            Call frm_통합가상계좌_입출내역보기2018.ShowDialog()
            Call frm_통합가상계좌_입출내역보기2018.Dispose()
        Else
            Call Frm_상점충전하기.ShowDialog()
        End If

    End Sub

    Private Sub OnHistoryButtonClick(sender As Object, e As EventArgs)

        If Defaults.RetryCount = 1 Then
            Call frm_통합가상계좌_입출내역보기2018.ShowDialog()
            Call frm_통합가상계좌_입출내역보기2018.Dispose()
        Else
            ' A _selectedDriverId2 of 0 means no member record is loaded, so the user is told to
            ' log in again.
            If _selectedDriverId2 = 0 Then
                MsgBox("회원님의 정보를 찾지못하였습니다." & vbCrLf & vbCrLf & "처음부터 다시 로그인하세요", vbOKOnly)
                Exit Sub
            End If
            Call 기사_기본자료읽기()
        End If
    End Sub

    Public Sub 대리점충전내역보기()
        If Defaults.RetryCount = 1 Then
            Call 대리점_통합가상계좌_충전내역보기201810()
        End If
    End Sub

    Public Sub 대리점_통합가상계좌_충전내역보기201810()
        ' Any runtime error is skipped and execution carries on. Date text is checked before
        ' conversion, so an unparsable date stops the search with a message.
        On Error Resume Next
        Dim i1 As Integer
        Dim i2 As Integer
        Dim S_시작일자 As String
        Dim S_종료일자 As String
        Dim str_from_to As String
        Dim date_from As Date
        Dim date_to As Date
        Dim date_diff As Integer

        ' An empty DatabaseName leaves no agency to filter by, so the search does not run.
        If GlobalState.DatabaseName = "" Then Exit Sub
        If Not IsDate(FourthMaskedTextBox.Text) Or Not IsDate(FifthMaskedTextBox.Text) Then
            MsgBox("검색기간의 날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        date_from = CDate(FourthMaskedTextBox.Text)
        date_to = CDate(FifthMaskedTextBox.Text)

        ' A span over 31 days resets the end date to one day after the start, shows it in the box,
        ' and still runs the search on that one-day range.
        date_diff = DateDiff(DateInterval.Day, date_from, date_to)
        If date_diff > 31 Then
            MsgBox("검색기간은 한달을 초과할 수 없습니다." & vbCrLf & vbCrLf & "한달만 가능합니다.", MsgBoxStyle.Critical)
            date_to = DateAdd("D", 1, date_from)
            FifthMaskedTextBox.Text = date_to
        End If
        S_시작일자 = CStr(date_from)
        S_종료일자 = CStr(date_from)
        Call RecordLoader.BuildSuffixedPair(CStr(date_from), CStr(date_to), S_시작일자, S_종료일자)

        str_from_to = ""
        ' Single quotes are doubled so the date text stays inside its quoted literal.
        str_from_to = " and SaleTime >= " & Chr(39) & Replace(S_시작일자, "'", "''") & Chr(39) & " and SaleTime <= " & Chr(39) & Replace(S_종료일자, "'", "''") & Chr(39)

        GlobalState.str_sql = ""
        ' WHERE 1=1 lets each later filter be appended with a leading "and".
        GlobalState.str_sql = "SELECT ItemA,Shop,SaleTime,IsWhat,Saleprice,escrowstatus,silvertoken,fromcode,actor,trxid,filler3,filler4 from dbo.bitcoincoinokcashbaggage  where 1=1  and ActionCode = 'OutcashOut'"
        GlobalState.str_sql = GlobalState.str_sql & " and fromcode = " & Chr(39) & Replace(GlobalState.DatabaseName, "'", "''") & Chr(39)
        GlobalState.str_sql = GlobalState.str_sql & " " & str_from_to

        GlobalState.str_sql = GlobalState.str_sql & " order by saletime asc "

        ' On a load failure, the SQL text is logged and the grid is left as it was.
        If ServerRegistry.Server01.GetDatatable(GlobalState.str_sql, _dataAdapter2, _chargeHistoryTable) = False Then
            Call RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "SQL=" & GlobalState.str_sql)
            Exit Sub
        End If

        GetDealerGrid6.DataSource = _chargeHistoryTable
        ' The row count goes to the status label. An empty result stops here, before the styling
        ' below, which indexes columns by position.
        i1 = GetDealerGrid6.RowCount
        GetStatusLabel10.Text = "기사수= " & CStr(i1)
        If i1 < 1 Then
            Exit Sub
        End If
        ' Positions follow the SELECT list order, so reordering the query changes which column
        ' each alignment, format and width applies to.
        GetDealerGrid6.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6.Columns(3).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss"

        GetDealerGrid6.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6.Columns(4).DefaultCellStyle.Format = "##,##0"
        GetDealerGrid6.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6.Columns(7).DefaultCellStyle.Format = "##,##0"
        GetDealerGrid6.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6.Columns(9).DefaultCellStyle.Format = "##,##0"
        GetDealerGrid6.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6.Columns(10).DefaultCellStyle.Format = "##,##0"
        GetDealerGrid6.Columns("Saleprice").Width = 100
        GetDealerGrid6.Columns(1).Width = 180
        GetDealerGrid6.Columns(2).Width = 80
        GetDealerGrid6.Columns(3).Width = 80
        GetDealerGrid6.Columns(4).Width = 80
        GetDealerGrid6.Columns("escrowstatus").Width = 400
        GetDealerGrid6.Columns("escrowstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GetDealerGrid6.Columns(6).Width = 100
        GetDealerGrid6.Columns(7).Width = 80
        GetDealerGrid6.Columns(8).Width = 80
        GetDealerGrid6.Columns(9).Width = 80
        GetDealerGrid6.Columns(10).Width = 80
        GetDealerGrid6.Columns(11).Width = 80
        ' The query filters fromcode to this agency's DatabaseName, so the column repeats one
        ' value on every row and is hidden.
        GetDealerGrid6.Columns("fromcode").Visible = False
        For i1 = 0 To GetDealerGrid6.RowCount - 1
            ' Rows with a nonzero silvertoken get their first seven cells, ItemA through
            ' silvertoken, shaded yellow.
            If GetDealerGrid6.Rows(i1).Cells("silvertoken").Value <> 0 Then
                For i2 = 0 To 6
                    GetDealerGrid6.Rows(i1).Cells(i2).Style.BackColor = Color.Yellow
                Next
            End If
        Next

    End Sub

    Private Sub HandleUnusedEvent2(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Mouse-click version of the charge button, with the same RetryCount routing.
    ''' </summary>
    Private Sub OnMouseChargeClick(sender As Object, e As MouseEventArgs)
        If Defaults.RetryCount = 1 Then
            Call frm_통합가상계좌_입출내역보기2018.ShowDialog()
            Call frm_통합가상계좌_입출내역보기2018.Dispose()
        Else
            Call Frm_상점충전하기.ShowDialog()
        End If
    End Sub

    Public Sub 대리점차감하기_입출(s현재시간 As String, S_입출 As String, S_상태 As String)
        Dim str_코멘트 As String

        ' Deductions are recorded only off the integrated virtual-account path.
        If Defaults.RetryCount = 1 Then Exit Sub

        str_코멘트 = ""
        ' Only the status "가상계좌입출계좌" adds the virtual-account suffix to the comment. Any other
        ' status is blanked and adds nothing.
        If S_상태 = "가상계좌입출계좌" Then
            str_코멘트 = ",대리점가상계좌에서로"
        Else
            S_상태 = ""
        End If

        ' The comment joins a fixed prefix, the branch name, _rowValues(6), _rowValues(8) and the
        ' optional suffix, separated by commas.
        str_코멘트 = "관리자번호-" & GlobalState.branchName & "," & _rowValues(6) & "," & _rowValues(8) & str_코멘트
        ' LoadRecord runs when the filter combo reads "예" or query logging is on.
        If GetFilterCombo.Text = "예" Or GlobalState.logQueries = True Then
            Call RecordLoader.LoadRecord(GlobalState.DatabaseName, GlobalState.AgencyCode)
        End If

        ' With a branch number of 0, no detail entry is written.
        If GlobalState.m_지사고유번호 = 0 Then Exit Sub
        Call ReportBuilder.LogDetailStub(GlobalState.m_지사고유번호, S_입출, _slipNumber, str_코멘트, GlobalState.DatabaseName, GlobalState.DatabaseName, GlobalState.n3Key)

    End Sub


End Class
End Namespace

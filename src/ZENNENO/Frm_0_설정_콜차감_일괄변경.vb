' Reads every driver record from the driver table and lets the user apply one per-call deduction,
' daily deduction and deduction type to many drivers at once. Load binds the query result to
' OriginalDriverGrid and copies name, amount, type and Recno into DriverGrid row by row, so both
' grids share the same row indexes. Clicking a row fills the inputs from that row. The change
' button confirms, then, for each chosen row, logs before and after text and runs one UPDATE keyed
' on Recno.
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
Public Class Frm_0_설정_콜차감_일괄변경

    ''' <summary>
    ''' Holds the driver query result and stays bound to OriginalDriverGrid for the life of the
    ''' form.
    ''' </summary>
    Private temp_DTable As DataTable
    Private SQLAdapter As SqlDataAdapter

    ''' <summary>
    ''' Value written into every checkbox on the next select-all click, then inverted.
    ''' </summary>
    Dim bSelectAll As Boolean = False    '전체선택, 전체해제 관련

    Private Sub FRM_E10_적용_일괄보험사갱신_Load(sender As Object, e As EventArgs) Handles Me.Load

        기사_읽어오기()

        ' Default deduction type shown until a row click replaces it.
        DeductionTypeCombo.Text = "00 : 콜비1"

    End Sub

    ''' <summary>
    ''' Rebuilds DriverGrid from scratch; its column 0 is the checkbox, 1 to 4 are copied text, and
    ''' RECNO carries the key used later by the update.
    ''' </summary>
    Public Sub 기사_읽어오기()

        GlobalState.SqlCmd = "SELECT 본사,그룹명,대리점명,"
        GlobalState.SqlCmd = GlobalState.SqlCmd & " Recno,대리점코드,기사_성명,기사_실소속사,기사_콜비계산유형,기사_콜비자동차감금액" 'sql문을 작성하는 곳
        GlobalState.SqlCmd = GlobalState.SqlCmd & " FROM " & GlobalState.DatabaseName & ".dbo.기사정보"
        GlobalState.SqlCmd = GlobalState.SqlCmd & " ORDER BY 기사_성명"

        ' On a failed read the method returns before touching either grid.
        If ServerRegistry.Database.GetDatatable(GlobalState.SqlCmd, SQLAdapter, temp_DTable) = False Then Exit Sub

        OriginalDriverGrid.DataSource = temp_DTable

        Dim nRecCnt, n As Integer

        nRecCnt = OriginalDriverGrid.RowCount

        '체크
        If nRecCnt < 1 Then Exit Sub

        ' Sizing DriverGrid first lets the loop address rows by the same index as the source grid.
        DriverGrid.RowCount = OriginalDriverGrid.RowCount

        For n = 0 To OriginalDriverGrid.RowCount - 1

            DriverGrid.Rows.Item(n).Cells(1).Value = OriginalDriverGrid.Rows.Item(n).Cells("기사_성명").Value.ToString.Trim()
            DriverGrid.Rows.Item(n).Cells(2).Value = OriginalDriverGrid.Rows.Item(n).Cells("기사_콜비자동차감금액").Value.ToString.Trim()

            DriverGrid.Rows.Item(n).Cells(3).Value = OriginalDriverGrid.Rows.Item(n).Cells("기사_콜비계산유형").Value.ToString.Trim()

            If OriginalDriverGrid.Rows.Item(n).Cells("기사_콜비계산유형").Value.ToString.Trim() = "" Then
                DriverGrid.Rows.Item(n).Cells(4).Value = "00 : 콜비1"
            Else
                DriverGrid.Rows.Item(n).Cells(4).Value = "00 : 콜비1"
            End If

            ' Recno is the only link back to the database row; the UPDATE and the log both use it.
            DriverGrid.Rows.Item(n).Cells("RECNO").Value = OriginalDriverGrid.Rows.Item(n).Cells("RECNO").Value
            DriverGrid.Rows.Item(n).Cells(0).Value = False

        Next

        DriverGrid.ClearSelection()

        Application.DoEvents()

    End Sub

    Private Sub dbg_기사_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverGrid.CellClick

        ' Header and row-header clicks report -1 and carry no row data to copy.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex < 0 Then
            Exit Sub
        End If

        PerCallDeductionInput.Text = DriverGrid.Rows(e.RowIndex).Cells(2).Value.ToString()
        DailyDeductionInput.Text = DriverGrid.Rows(e.RowIndex).Cells(3).Value.ToString()

        ' Only the exact text "01 : 콜비2" selects combo item 1; any other value, blank included,
        ' selects item 0.
        If DriverGrid.Rows(e.RowIndex).Cells(4).Value.ToString() = "01 : 콜비2" Then
            DeductionTypeCombo.Text = DeductionTypeCombo.Items(1).ToString()
        Else
            DeductionTypeCombo.Text = DeductionTypeCombo.Items(0).ToString()
        End If

    End Sub

    Private Sub dbg_기사_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverGrid.CellContentClick

    End Sub

    Private Sub btn_변경_Click(sender As Object, e As EventArgs) Handles ChangeButton.Click

        ' Anything but Yes leaves every driver unchanged.
        If MsgBox( _
            "콜 차감금액을 일괄변경 합니다." & vbCrLf & _
            "콜당차감 : " & PerCallDeductionInput.Text & vbCrLf & _
            "일차감금액 : " & DailyDeductionInput.Text & vbCrLf & _
            "차감유형 : " & DeductionTypeCombo.Text & vbCrLf & _
            "", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        Dim nRow As Integer

        For nRow = 0 To DriverGrid.RowCount - 1

            ' A row counts as chosen if it is highlighted or its checkbox is ticked, so both
            ' selection styles combine.
            If DriverGrid.Rows.Item(nRow).Selected = True Or DriverGrid.Rows.Item(nRow).Cells(0).Value = True Then

                Dim 기사명 As String

                Dim 기존콜차감 As Integer
                Dim 기존일차감금액 As Integer

                Dim 변경된일차감금액 As Integer
                Dim 기존콜비계산유형 As Integer = 0
                Dim 변경된콜비계산유형 As Integer = 0

                Dim 차감기사코드 As Long

                Dim 변경전내용 As String
                Dim 변경후내용 As String

                기사명 = DriverGrid.Rows(nRow).Cells(0).Value.ToString()

                기존콜차감 = DriverGrid.Rows(nRow).Cells("콜당차감").Value
                기존일차감금액 = DriverGrid.Rows(nRow).Cells("일차감금액").Value

                변경된일차감금액 = DailyDeductionInput.TextNoComma '입력된값

                ' Maps the grid's type text to a number, "01 : 콜비2" to 1 and anything else to 0,
                ' so old and new types compare in the log.
                If DriverGrid.Rows.Item(nRow).Cells(4).Value.ToString() = "01 : 콜비2" Then
                    기존콜비계산유형 = 1
                Else
                    기존콜비계산유형 = 0
                End If

                차감기사코드 = DriverGrid.Rows(nRow).Cells("RECNO").Value

                변경전내용 = "콜당차감(" & 기존콜차감 & ") 일차감금액(" & 기존일차감금액 & ") 차감유형(" & 기존콜비계산유형 & ")"

                If DeductionTypeCombo.Text = "01 : 콜비2" Then
                    변경된콜비계산유형 = 1
                Else
                    변경된콜비계산유형 = 0
                End If

                변경후내용 = "콜당차감(" & PerCallDeductionInput.Text & ") 일차감금액(" & DailyDeductionInput.Text & ") 차감유형(" & 변경된콜비계산유형 & ")"

                ' The log entry is written before the UPDATE, so it is recorded for each chosen
                ' row.
                Call RecordLoader.InsertLogEntry(기사명, 변경전내용, 변경후내용, "콜차감 일괄변경", _
                                       차감기사코드, "기사정보")

                Dim SqlCmd As String

                SqlCmd = ""
                SqlCmd = "Update 기사정보 Set "
                ' Val reads leading digits, so "300원" gives 300 and non-numeric text gives 0.
                SqlCmd = SqlCmd & " 기사_콜비자동차감금액 =" & Val(PerCallDeductionInput.TextNoComma) & "," '여기서 전체로
                SqlCmd = SqlCmd & " 기사_콜비계산유형 = " & 변경된콜비계산유형 & ","
                SqlCmd = SqlCmd & " 기사_일차감금액 = " & 변경된일차감금액 & ""
                ' The WHERE clause on Recno limits each statement to exactly one driver.
                SqlCmd = SqlCmd & " where Recno = " & 차감기사코드

                If ServerRegistry.Database.ExecuteSQL(SqlCmd) = -1 Then

                Else

                End If

                ' Marks that shared administrator data changed, so other code can react once this
                ' form closes.
                GlobalState.gb공통관리자변경정보 = True
            End If

        Next

        MsgBox("콜 차감금액 일괄변경 완료 하였습니다.", MsgBoxStyle.OkOnly)

        Me.Close()

    End Sub

    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles ExitButton.Click

        Me.Close()

    End Sub

    Private Sub btn_전체선택_Click(sender As Object, e As EventArgs) Handles SelectAllButton.Click

        Dim nRow As Integer
        ' Each click writes the current flag into every row, so the first click clears all boxes
        ' and the next ticks them.
        For nRow = 0 To DriverGrid.RowCount - 1
            DriverGrid.Rows.Item(nRow).Cells(0).Value = bSelectAll
        Next
        If bSelectAll = True Then
            bSelectAll = False
        Else
            bSelectAll = True
        End If
    End Sub

End Class
End Namespace

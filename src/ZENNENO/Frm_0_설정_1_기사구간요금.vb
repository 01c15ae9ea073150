' Loads each driver's fare-band values for the current business number into a bound grid, copies
' them into an editable unbound grid, and writes the values typed into six inputs back to every
' chosen driver. Loading runs on form load: the query result binds to SourceGrid, and DriverGrid
' mirrors it row for row, which the save relies on when it reads the vehicle number from
' SourceGrid at the same index. Clicking a row fills the inputs, and Change updates each
' highlighted or ticked row, then inserts one log row per update.
Namespace ZENNENO
Public Class Frm_0_설정_1_기사구간요금

    Dim 테이블_기사구간폐지요금 As DataTable
    Dim 자료_기사구간폐지요금 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Value the next Select All click writes into every checkbox before it is flipped.
    ''' </summary>
    Dim 선택상태 As Boolean = False

    ''' <summary>
    ''' These strings are scratch space shared by the load and save routines: the load loop parks
    ''' each trimmed driver name in 변경후내용, and the save loop builds its before and after log text in
    ''' the same fields.
    ''' </summary>
    Dim 변경전내용 As String = ""
    Dim 변경후내용 As String = ""
    Dim 기사구간1 As String = ""
    Dim 기사구간2 As String = ""
    Dim 폐지구간시작1 As String = ""
    Dim 폐지구간종료1 As String = ""
    Dim 금액차감1 As String = ""
    Dim 폐지구간시작2 As String = ""
    Dim 선택성명 As String = ""


    Private Sub Frm_0_설정_1_기사구간폐지요금_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        기사_읽어오기()

    End Sub
    Public Sub 기사_읽어오기()

        Dim Query As String = ""

        Query = "SELECT 기사_성명, 기사구간요금1, 기사구간요금2, 폐지구간시작1, 폐지구간종료1, 폐지구간요금1, "
        Query &= "폐지구간시작2, 폐지구간종료2, 폐지구간요금2, 기사_차량번호, 기사_입사일 "
        Query = Query & "FROM TB_0005_Driver_info where 기사_사업자번호 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        Query &= " order by  기사_차량번호 asc  "

        ' GetDatatable reports failure as False, and the grids are then left as they were.
        If DataAccess2.ServerRegistry.Database.GetDatatable(Query, 자료_기사구간폐지요금, 테이블_기사구간폐지요금) = False Then

            Exit Sub

        End If

        SourceGrid.DataSource = 테이블_기사구간폐지요금

        ' An empty result returns before DriverGrid is resized, so rows from an earlier load stay
        ' on screen.
        If SourceGrid.RowCount < 1 Then Exit Sub

        ' DriverGrid is unbound and sized to match, so index i names the same driver in both
        ' grids.
        DriverGrid.RowCount = SourceGrid.RowCount

        '선택기사별 요금 표시
        DriverGrid.Columns(2).DefaultCellStyle.Format = "#,##0"
        DriverGrid.Columns(3).DefaultCellStyle.Format = "#,##0"
        DriverGrid.Columns(4).DefaultCellStyle.Format = "#,##0"
        DriverGrid.Columns(5).DefaultCellStyle.Format = "#,##0"
        DriverGrid.Columns(6).DefaultCellStyle.Format = "#,##0"
        DriverGrid.Columns(7).DefaultCellStyle.Format = "#,##0"

        For i = 0 To SourceGrid.RowCount - 1

            변경후내용 = ""
            변경후내용 = SourceGrid.Rows(i).Cells("기사_성명").Value.ToString.Trim

            기사구간1 = ""
            기사구간2 = ""
            폐지구간시작1 = ""
            폐지구간종료1 = ""
            금액차감1 = ""
            폐지구간시작2 = ""

            ' A row with a blank name keeps all six fare cells empty, even if the table holds
            ' values for it.
            If 변경후내용.Trim = "" Then
            Else
                기사구간1 = SourceGrid.Rows(i).Cells("기사구간요금1").Value.ToString.Trim
                기사구간2 = SourceGrid.Rows(i).Cells("기사구간요금2").Value.ToString.Trim
                폐지구간시작1 = SourceGrid.Rows(i).Cells("폐지구간시작1").Value.ToString.Trim
                폐지구간종료1 = SourceGrid.Rows(i).Cells("폐지구간종료1").Value.ToString.Trim
                금액차감1 = SourceGrid.Rows(i).Cells("폐지구간요금1").Value.ToString.Trim
                폐지구간시작2 = SourceGrid.Rows(i).Cells("폐지구간시작2").Value.ToString.Trim
            End If


            DriverGrid.Rows(i).Cells(1).Value = SourceGrid.Rows(i).Cells("기사_성명").Value.ToString.Trim
            DriverGrid.Rows(i).Cells(2).Value = 기사구간1
            DriverGrid.Rows(i).Cells(3).Value = 기사구간2
            DriverGrid.Rows(i).Cells(4).Value = 폐지구간시작1
            DriverGrid.Rows(i).Cells(5).Value = 폐지구간종료1
            DriverGrid.Rows(i).Cells(6).Value = 금액차감1
            DriverGrid.Rows(i).Cells(7).Value = 폐지구간시작2
            ' Column 0 is the tick box read by Select All and by the save loop, and every load
            ' clears it.
            DriverGrid.Rows(i).Cells(0).Value = False
        Next

        DriverGrid.ClearSelection()

        ' Lets pending paint messages run so the refilled grid shows at once.
        Application.DoEvents()

    End Sub

    Private Sub btn_종료_Click(sender As Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub btn_전체선택_Click(sender As Object, e As System.EventArgs) Handles SelectAllButton.Click
        SelectedDriverLabel.Text = "전체"

        ' Writes the current flag value and then flips it, so clicks alternate; because the flag
        ' starts False, the first click clears every tick and the second ticks them all.
        For i = 0 To DriverGrid.RowCount - 1
            DriverGrid.Rows(i).Cells(0).Value = 선택상태
        Next

        If 선택상태 Then
            선택상태 = False

        Else
            선택상태 = True
        End If
    End Sub

    Private Sub dbg_기사_CellMouseUp(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DriverGrid.CellMouseUp
        ' Header clicks report index -1 and carry no driver row.
        If (e.RowIndex < 0) Or (e.ColumnIndex < 0) Then Exit Sub

        선택성명 = DriverGrid.Rows(e.RowIndex).Cells("기사_성명").Value.ToString.Trim

        SelectedDriverLabel.Text = 선택성명

        ' The inputs start from the clicked row's current values, so a save changes only what the
        ' user edits.
        Start1Input.Text = DriverGrid.Rows(e.RowIndex).Cells("요금시작1").Value.ToString.Trim
        End1Input.Text = DriverGrid.Rows(e.RowIndex).Cells("요금종료1").Value.ToString.Trim
        Deduct1Input.Text = DriverGrid.Rows(e.RowIndex).Cells("금액차감1").Value.ToString.Trim
        Start2Input.Text = DriverGrid.Rows(e.RowIndex).Cells("요금시작2").Value.ToString.Trim
        End2Input.Text = DriverGrid.Rows(e.RowIndex).Cells("요금종료2").Value.ToString.Trim
        Deduct2Input.Text = DriverGrid.Rows(e.RowIndex).Cells("요금차감2").Value.ToString.Trim

    End Sub

    Private Sub btn_변경_Click(sender As Object, e As System.EventArgs) Handles ChangeButton.Click
        선택내용_변경하기()
    End Sub

    Public Sub 선택내용_변경하기()
        Dim Send_Query As String = ""

        For i = 0 To DriverGrid.RowCount - 1
            ' A row counts as chosen when it is highlighted or its column 0 tick box is set.
            If DriverGrid.Rows(i).Selected = True Or (DriverGrid.Rows(i).Cells(0).Value = True) Then
                선택성명 = DriverGrid.Rows(i).Cells("기사_성명").Value.ToString.Trim

                변경전내용 = "기사구간요금1 = '" & DriverGrid.Rows(i).Cells("요금시작1").Value & "', 기사구간요금2 = '" & DriverGrid.Rows(i).Cells("요금종료1").Value & "', " & _
                               "폐지구간시작1 = '" & DriverGrid.Rows(i).Cells("금액차감1").Value & "', "

                변경전내용 &= "폐지구간종료1 = '" & DriverGrid.Rows(i).Cells("요금시작2").Value & "', 폐지구간요금1 = '" & DriverGrid.Rows(i).Cells("요금종료2").Value & "', " & _
                               "폐지구간시작2 = '" & DriverGrid.Rows(i).Cells("요금차감2").Value & "', "

                변경후내용 = "기사구간요금1=" & Start1Input.TextNoComma & "×" & End1Input.TextNoComma & "×" & Deduct1Input.TextNoComma & "×"
                변경후내용 = 변경후내용 & "기사구간요금2=" & Start2Input.TextNoComma & "◁" & End2Input.TextNoComma & "◁" & Deduct2Input.TextNoComma & "◁"

                ' The two texts use different layouts, for example "기사구간요금1 = '" against
                ' "기사구간요금1=", so they never compare equal and every chosen row is updated and
                ' logged.
                If 변경전내용 <> 변경후내용 Then

                    '5. 로그 기록 남기기------------------------------------
                    Send_Query = "UPDATE TB_0005_Driver_info SET "

                    ' Every chosen row receives the same six input values, mapped in order: Start1
                    ' to 기사구간요금1, End1 to 기사구간요금2, Deduct1 to 폐지구간시작1, Start2 to 폐지구간종료1, End2 to
                    ' 폐지구간요금1 and Deduct2 to 폐지구간시작2. Single quotes are doubled to keep the SQL
                    ' literals intact.
                    Send_Query &= "기사구간요금1 = '" & Replace(Start1Input.TextNoComma, "'", "''") & "', 기사구간요금2 = '" & Replace(End1Input.TextNoComma, "'", "''") & "', "
                    Send_Query &= "폐지구간시작1 = '" & Replace(Deduct1Input.TextNoComma, "'", "''") & "', 폐지구간종료1 = '" & Replace(Start2Input.TextNoComma, "'", "''") & "', "
                    Send_Query &= "폐지구간요금1 = '" & Replace(End2Input.TextNoComma, "'", "''") & "', 폐지구간시작2 = '" & Replace(Deduct2Input.TextNoComma, "'", "''") & "', "

                    Send_Query &= "회원_수정시간 = GETDATE() "

                    ' The match is on business number and name, not on vehicle number, so every
                    ' row sharing the chosen name is rewritten.
                    Send_Query = Send_Query & "where 기사_사업자번호 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 기사_성명 = '" & Replace(선택성명, "'", "''") & "'"

                    Send_Query &= " and 기사_성명 <> ''"

                    ' A failed update stops here, before the log insert, the next driver and the
                    ' closing message.
                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(Send_Query) <> -1 Then

                        '성공
                    Else
                        MsgBox("데이타 수정시 문제가 발생하였습니다." & vbNewLine & "프로그램을 종료후 다시 처리바랍니다", vbCritical)
                        Exit Sub
                    End If
                    Send_Query = ""
                    Send_Query = "INSERT INTO TB_0006_Driver_info_log("
                    Send_Query &= "기사_사업자번호,기사_차량번호,"
                    Send_Query &= "변경전내용,회원_수정시간,"
                    Send_Query &= "변경후내용,회원_수정자)"
                    Send_Query = Send_Query & "VALUES('" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "',"
                    ' The vehicle number comes from SourceGrid at the same index, which only lines
                    ' up while both grids keep the order set at load.
                    Send_Query = Send_Query & "'" & Replace(SourceGrid.Rows(i).Cells("기사_차량번호").Value.ToString.Trim, "'", "''") & "',"
                    Send_Query = Send_Query & "'" & Replace(변경전내용, "'", "''") & "',"
                    Send_Query &= "GETDATE(),"
                    Send_Query = Send_Query & "'" & Replace(변경후내용, "'", "''") & "',"
                    Send_Query = Send_Query & "'" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "'"
                    Send_Query &= ")"

                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(Send_Query) <> -1 Then
                        '성공
                    Else
                        ' A failed log insert only warns; the loop goes on and the completion
                        ' message still appears.
                        MsgBox("데이타 수정시 문제가 발생하였습니다." & vbNewLine & "프로그램을 종료후 다시 처리바랍니다", vbCritical)
                    End If

                    '------------------------------------------------------
                End If

            End If
        Next

        ' Also shown when no row was chosen and nothing changed.
        MsgBox("수정처리를 완료 하였습니다")

    End Sub

End Class
End Namespace

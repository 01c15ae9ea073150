' Lists the active stores of the current company from CD_TBL_STORE and lets the user change three
' settings on many stores at once: the VAT flag (CD_VAL1), the VAT method (CD_VAL2) and the
' withholding flag (CD_VAL3). On load, the query result is bound to DBG_상점원본. Each row's name and
' three values are then copied into the unbound grid dbg_상점, whose column 0 is a tick box.
' Clicking a row puts its values into the checkbox and combo controls. The change button writes
' those control values to every highlighted or ticked row, matched by store name, logs each update
' and then reloads both grids.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class Frm_0_설정_콜당월차감_부가세일괄설정

    '부가세 적립방법
    Dim DT_부가세 As DataTable : Dim DA_부가세 As SqlDataAdapter

    ''' <summary>
    ''' Select-all toggle state, kept between clicks and flipped after each one.
    ''' </summary>
    Dim CHK_Value As Boolean = True
    Dim MSG_상점명 As String = "", MSG_부가세적립여부 As String = "", MSG_부가세적립방법 As String = ""
    Dim MSG_원천징수적용 As String = "", MSG_상점ID As String = ""

    Dim MSG_콜비수정여부 As String = "", MSG_수정값_부가세적립여부 As String = "", MSG_수정값_부가세적립방법 As String = ""
    Dim MSG_수정값_원천징수적용여부 As String = "", MSG_선택기사 As String = ""

    Dim I_월차감체크 As Integer = 0, I_일차감체크 As Integer = 0

    Dim I_변경할항목_금액 As Integer = 0, I_변경할항목_부가세여부 As Integer = 0

    Private Sub Frm_0_설정_콜당월차감_부가세일괄설정_Load(sender As Object, e As EventArgs) Handles Me.Load
        상점_읽어오기()
    End Sub

    ''' <summary>
    ''' Row R of dbg_상점 is filled from row R of DBG_상점원본, so both grids share one row order; the
    ''' update step depends on that when it reads names by index.
    ''' </summary>
    Public Sub 상점_읽어오기()

        Dim SQL々 As String = ""

        SQL々 = "SELECT  CD_ID NUM ,CD_NM NAME ,CD_VAL1 ,CD_VAL2 ,CD_VAL3 "
        SQL々 = SQL々 & "FROM CD_TBL_STORE "
        SQL々 = SQL々 & "WHERE CD_USE = 1 AND CD_COMPANY = " & AppGlobals.GlobalState.DatabaseName & " "
        SQL々 = SQL々 & "ORDER BY CD_NM ASC"


        ' If the query fails, both grids keep whatever they showed before.
        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL々, DA_부가세, DT_부가세) = False Then
            Exit Sub
        Else
            DBG_상점원본.DataSource = DT_부가세
        End If

        Dim iRow As Integer = Nothing
        iRow = DBG_상점원본.RowCount

        If iRow < 1 Then
            Exit Sub
        Else
            ' The unbound grid must be sized before the loop writes to rows by index.
            dbg_상점.RowCount = DBG_상점원본.RowCount
        End If

        For R = 0 To DBG_상점원본.RowCount - 1
            MSG_상점명 = DBG_상점원본.Rows(R).Cells("NAME").Value.ToString.Trim
            MSG_부가세적립여부 = DBG_상점원본.Rows(R).Cells("CD_VAL1").Value.ToString.Trim
            MSG_부가세적립방법 = DBG_상점원본.Rows(R).Cells("CD_VAL2").Value.ToString.Trim
            MSG_원천징수적용 = DBG_상점원본.Rows(R).Cells("CD_VAL3").Value.ToString.Trim

            dbg_상점.Rows(R).Cells(1).Value = MSG_상점명
            dbg_상점.Rows(R).Cells(2).Value = MSG_부가세적립여부
            dbg_상점.Rows(R).Cells(3).Value = MSG_부가세적립방법
            dbg_상점.Rows(R).Cells(4).Value = MSG_원천징수적용

            ' Every reload clears all ticks, including those made before a change.
            dbg_상점.Rows(R).Cells(0).Value = False

        Next

        dbg_상점.ClearSelection()

        Application.DoEvents()

    End Sub

    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub

    Private Sub btn_전체선택_Click(sender As Object, e As EventArgs) Handles btn_전체선택.Click
        Lab_선택기사.Text = "전체선택"

        For R = 0 To dbg_상점.RowCount - 1
            ' CHK_Value starts True, so the first click sets every tick and the next one clears
            ' them all.
            dbg_상점.Rows(R).Cells(0).Value = CHK_Value
        Next

        If CHK_Value = True Then
            CHK_Value = False
        Else
            CHK_Value = True
        End If

    End Sub

    Private Sub 상점리스트_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_상점.CellMouseUp

        ' Header and row-header clicks give an index of -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        End If

        MSG_상점명 = dbg_상점.Rows(e.RowIndex).Cells("부가세_상점명").Value.ToString.Trim
        Lab_선택기사.Text = MSG_상점명

        MSG_상점명 = dbg_상점.Rows(e.RowIndex).Cells(1).Value.ToString
        MSG_부가세적립여부 = dbg_상점.Rows(e.RowIndex).Cells(2).Value.ToString
        MSG_부가세적립방법 = dbg_상점.Rows(e.RowIndex).Cells(3).Value.ToString
        MSG_원천징수적용 = dbg_상점.Rows(e.RowIndex).Cells(4).Value.ToString

        ' Val turns non-numeric or empty text into 0, so only a nonzero number ticks the box.
        If Val(MSG_부가세적립여부) <> 0 Then
            CHK_부가세적립여부.Checked = True
        Else
            CHK_부가세적립여부.Checked = False
        End If

        ' Only 포함 and 별도 are shown as they are; any other stored value, including empty, is shown
        ' as 상점설정.
        Select Case MSG_부가세적립방법
            Case "포함", "별도"
                Me.CMB_상점_부가세적립.Text = MSG_부가세적립방법
            Case Else
                Me.CMB_상점_부가세적립.Text = "상점설정"
        End Select

        If Val(MSG_원천징수적용) <> 0 Then
            CHK_원천징수적용.Checked = True
        Else
            CHK_원천징수적용.Checked = False
        End If

    End Sub

    Private Sub btn_변경_Click(sender As Object, e As EventArgs) Handles btn_변경.Click

        선택내용_변경하기()

    End Sub

    Public Sub 선택내용_변경하기()

        Dim SQL々 As String = ""
        Dim SQL As String
        Dim B_실패 As Boolean = False

        If CHK_부가세적립여부.Checked = True Then
            MSG_부가세적립여부 = "1"
        Else
            MSG_부가세적립여부 = "0"
        End If

        ' This is the reverse of the mapping on row click: 상점설정 or any other text is saved as an
        ' empty string.
        Select Case Me.CMB_상점_부가세적립.Text
            Case "포함", "별도"
                MSG_부가세적립방법 = CMB_상점_부가세적립.Text
            Case Else
                MSG_부가세적립방법 = ""
        End Select

        If CHK_원천징수적용.Checked = True Then
            MSG_원천징수적용 = "1"
        Else
            MSG_원천징수적용 = "0"
        End If
        ' This text is only passed to the log entries and is never executed.
        SQL々 = "CD_VAL1 = " & MSG_부가세적립여부 & ", CD_VAL2 = " & MSG_부가세적립방법 & ", CD_VAL3 = " & MSG_원천징수적용

        For I = 0 To dbg_상점.RowCount - 1
            ' A row that is both highlighted and ticked is still updated only once.
            If dbg_상점.Rows(I).Selected = True Or dbg_상점.Rows(I).Cells(0).Value = True Then

                ' The name comes from the bound grid at the same index, which relies on the shared
                ' row order.
                MSG_상점명 = DBG_상점원본.Rows(I).Cells("NAME").Value.ToString.Trim

                SQL = ""
                SQL = "UPDATE CD_TBL_STORE SET "
                SQL = SQL & "CD_VAL2 = '" & MSG_부가세적립방법 & "', "
                SQL = SQL & "CD_VAL1 = '" & MSG_부가세적립여부 & "', "
                SQL = SQL & "CD_VAL3 = '" & MSG_원천징수적용 & "' "
                ' Single quotes in the name are doubled so a name such as O'Neil still matches;
                ' every store of the company with that name is updated.
                SQL = SQL & "WHERE CD_COMPANY = " & AppGlobals.GlobalState.DatabaseName & " AND CD_NM = '" & Replace(MSG_상점명, "'", "''") & "'"

                ' The log entries below are written only when the update succeeds.
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(SQL) = -1 Then
                    B_실패 = True
                Else
                    Call App.Configuration.RecordLoader.InsertLogEntry(Me.Name, MSG_상점명, "", AppGlobals.GlobalState.DatabaseName, 0, SQL々)
                    Call 해당상점_부가세차감_내용기록(I)
                End If

            Else

            End If
        Next

        ' The summary entry is written once after the loop, even when no row was targeted or some
        ' updates failed.
        Call App.Configuration.RecordLoader.InsertLogEntry(Me.Name, "[부가세/원천징수 일괄변경] " & "전체 상점", "", AppGlobals.GlobalState.DatabaseName, 0, SQL々)

        상점_읽어오기()

        If B_실패 = True Then
            MsgBox("일부 상점의 부가세차감 설정 변경에 실패하였습니다.")
        Else
            MsgBox("해당상점의 부가세차감 설정을 일괄변경하였습니다.")
        End If

    End Sub

    Public Sub 해당상점_부가세차감_내용기록(ByVal I_상점 As Integer)

    End Sub
End Class
End Namespace

' Shows and edits, per store, the packaging and pickup usage flags kept in the 셋팅단말_포장완료 table.
' Loading binds the query result to DBG_상점원본, then copies each row into dbg_상점 together with "BK"
' columns that keep the values as loaded. The toggle-all buttons and the row context menu only
' change checkbox cells in dbg_상점. Saving compares each row's checkboxes with its BK values,
' updates only the changed rows by recno, logs each successful update, and then reloads so the BK
' columns match the database again.
Namespace ZENNENO
Public Class Frm_0_설정_2포장완료_상점별설정

    ''' <summary>
    ''' Passed to GetDatatable on each load; the result table is bound to DBG_상점원본.
    ''' </summary>
    Dim dt As DataTable
    Dim da As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Remembered toggle states for the two "all" buttons, so each click flips every row to the
    ''' opposite of the last click.
    ''' </summary>
    Dim Checked_Yn As Boolean = False
    Dim Checked_Yn_Pack As Boolean = False


    Dim Select_Pos As String = ""
    Dim Select_Name As String = ""
    Dim Select_Store As String = ""
    Dim Select_Recno As Long = 0
    Dim SelectedRowIndex As Integer = 0

    Private Sub Frm_0_설정_2포장완료_상점별설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        상점_읽어오기()


    End Sub
    Sub 상점_읽어오기()


        AppGlobals.GlobalState.sSql = "SELECT 업체명, 포장사용, 픽업사용 ,  recno, 업체코드 "
        AppGlobals.GlobalState.sSql = AppGlobals.GlobalState.sSql & " From 셋팅단말_포장완료"
        AppGlobals.GlobalState.sSql = AppGlobals.GlobalState.sSql & "" & AppGlobals.GlobalState.DatabaseName & ""
        AppGlobals.GlobalState.sSql = AppGlobals.GlobalState.sSql & ""


        If DataAccess2.ServerRegistry.Server01.GetDatatable(AppGlobals.GlobalState.sSql, da, dt) = False Then Exit Sub


        ' DBG_상점원본 serves only as the source that rows are read back from by index.
        DBG_상점원본.DataSource = dt


        Dim Row As Integer
        Row = DBG_상점원본.RowCount
        ' With no rows, dbg_상점 is not cleared, so rows from an earlier load stay in place.
        If Row < 1 Then Exit Sub

        ' dbg_상점 is sized to match the source, and its cells are then filled row by row using the
        ' same index.
        dbg_상점.RowCount = DBG_상점원본.RowCount
        Application.DoEvents()

        For i As Integer = 0 To DBG_상점원본.RowCount - 1
            dbg_상점.Rows(i).Cells("포장_상호").Value = DBG_상점원본.Rows(i).Cells("업체명").Value.ToString.Trim
            Dim store As String = DBG_상점원본.Rows(i).Cells("업체코드").Value.ToString.Trim
            ' Any non-zero stored value counts as enabled. The BK column keeps it as 0 or 1 so the
            ' save step can compare against it.
            Dim 포장사용 As Integer = DBG_상점원본.Rows(i).Cells("포장사용").Value
            Dim 픽업사용 As Integer = DBG_상점원본.Rows(i).Cells("픽업사용").Value

            If 포장사용 = 0 Then
                dbg_상점.Rows(i).Cells("포장_사용BK").Value = 0
                dbg_상점.Rows(i).Cells("포장_사용").Value = False
            Else
                dbg_상점.Rows(i).Cells("포장_사용BK").Value = 1
                dbg_상점.Rows(i).Cells("포장_사용").Value = True
            End If

            If 픽업사용 = 0 Then
                dbg_상점.Rows(i).Cells("픽업_사용BK").Value = 0
                dbg_상점.Rows(i).Cells("픽업_사용").Value = False
            Else
                dbg_상점.Rows(i).Cells("픽업_사용BK").Value = 1
                dbg_상점.Rows(i).Cells("픽업_사용").Value = True
            End If

            dbg_상점.Rows(i).Cells("recno").Value = DBG_상점원본.Rows(i).Cells("recno").Value

        Next

    End Sub


    Private Sub dbg_상점_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_상점.CellMouseEnter
        On Error Resume Next
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex < 0 Then
            Exit Sub
        End If

        If dbg_상점.RowCount < 1 Then Exit Sub

    End Sub

    Private Sub dbg_상점_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_상점.CellMouseUp

        Select_Recno = 0
        ' Keeps the clicked row index and passes the grid and the Mnu_포장사용여부 menu to the shared
        ' helper that shows the row menu.
        SelectedRowIndex = e.RowIndex
        GridContextMenus.GridContextMenuHelper.ShowRowContextMenu(sender, e, dbg_상점, Mnu_포장사용여부)



    End Sub

    Private Sub 선택업체_포장사용_Click(sender As Object, e As EventArgs) Handles 선택업체_포장사용.Click
        For i As Integer = 0 To dbg_상점.RowCount - 1
            If dbg_상점.Rows(i).Selected Then
                ' Sets only the first column of every selected row; no database change happens
                ' until 변경저장 is clicked.
                dbg_상점.Rows(i).Cells(0).Value = True
            End If
        Next

    End Sub


    Private Sub 선택업체_포장_사용안함_Click(sender As Object, e As EventArgs) Handles 선택업체_포장_사용안함.Click
        For i As Integer = 0 To dbg_상점.RowCount - 1
            If dbg_상점.Rows(i).Selected Then
                dbg_상점.Rows(i).Cells(0).Value = False
            End If
        Next
    End Sub


    Private Sub 취소_Click(sender As Object, e As EventArgs)
        Dim bCancel As Boolean = False
    End Sub


    Private Sub Btn_나가기_Click(sender As Object, e As EventArgs) Handles Btn_나가기.Click
        Me.Close()
    End Sub


    Private Sub Btn_변경저장_Click(sender As Object, e As EventArgs) Handles Btn_변경저장.Click

        For i As Integer = 0 To dbg_상점.RowCount - 1
            Dim Y1 As Integer = 0
            Dim Y2 As Integer = 0
            ' The cell may hold a Boolean from the checkbox or an Integer, so both True and 1
            ' count as enabled.
            If dbg_상점.Rows(i).Cells("포장_사용").Value = True Or dbg_상점.Rows(i).Cells("포장_사용").Value = 1 Then
                Y1 = 1
            Else
                Y1 = 0
            End If
            If dbg_상점.Rows(i).Cells("픽업_사용").Value = True Or dbg_상점.Rows(i).Cells("픽업_사용").Value = 1 Then
                Y2 = 1
            Else
                Y2 = 0
            End If

            Dim sSql As String = ""

            Dim iRecno As Long = 0
            Dim sNAME As String = dbg_상점.Rows(i).Cells("포장_상호").Value.ToString.Trim
            Dim Check1 As Boolean = False
            Dim Check2 As Boolean = False
            ' Only rows that differ from the loaded state are written. For example, BK = 1 with
            ' the box now unchecked gives Y1 = 0, so the row is updated.
            If Y1 <> dbg_상점.Rows(i).Cells("포장_사용BK").Value Then Check1 = True
            If Y2 <> dbg_상점.Rows(i).Cells("픽업_사용BK").Value Then Check2 = True

            If Check1 Or Check2 Then

                iRecno = dbg_상점.Rows(i).Cells("RECNO").Value

                sNAME = dbg_상점.Rows(i).Cells("포장_상호").Value.ToString.Trim
                sSql = "UPDATE 셋팅단말_포장완료 "
                sSql = sSql & " SET 포장사용 = " & Y1 & ""
                sSql = sSql & " ,픽업사용 = " & Y2 & ""
                sSql = sSql & " WHERE RECNO = " & iRecno
                ' A return value of -1 is treated as failure. Continue For skips the log entry for
                ' that store and moves on to the next row.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sSql) = -1 Then
                    '실패시.
                    MessageBox.Show("저장하지 못했습니다: " & sNAME)
                    Continue For
                Else
                    '성공시.

                End If

                Dim 코드 As String = "처리"
                ' Str puts a leading space before positive numbers, and Trim removes it. Y1 = 1
                ' and Y2 = 0 give the log text "10".
                Dim 내용 As String = Str(Y1).Trim & Str(Y2).Trim
                Dim 작업자 As String = "포장/픽업 사용유무"
                Dim 비고 As String = sNAME
                Dim Recno As Long = 0
                Dim contact As String = ""
                App.Configuration.RecordLoader.InsertLogEntry(코드, 내용, 작업자, 비고, Recno, contact)

            End If

        Next

        상점_읽어오기()

    End Sub

    Private Sub btn_포장사용전체_Click(sender As Object, e As EventArgs) Handles btn_포장사용전체.Click
        ' The first click checks every row. The next click unchecks every row, no matter how
        ' individual rows were changed in between.
        If Not Checked_Yn_Pack Then
            Checked_Yn_Pack = True
        Else
            Checked_Yn_Pack = False
        End If

        For i As Integer = 0 To dbg_상점.RowCount - 1
            dbg_상점.Rows(i).Cells("포장_사용").Value = Checked_Yn_Pack
        Next
    End Sub

    Private Sub btn_픽업사용_Click(sender As Object, e As EventArgs) Handles btn_픽업사용.Click
        If Not Checked_Yn Then
            Checked_Yn = True
        Else
            Checked_Yn = False
        End If

        For i As Integer = 0 To dbg_상점.RowCount - 1
            dbg_상점.Rows(i).Cells("픽업_사용").Value = Checked_Yn
        Next
    End Sub

    Private Sub Mnu_포장사용여부_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Mnu_포장사용여부.Opening

    End Sub

    Private Sub dbg_상점_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_상점.CellContentClick

    End Sub


End Class


End Namespace

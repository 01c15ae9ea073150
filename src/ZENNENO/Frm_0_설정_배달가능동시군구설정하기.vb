' Maintains a list of 동 and 시군구 name pairs in table ods_배달가능동시군구. Loading shows only rows whose
' use_yn is 'y'. Clicking a grid row copies its values and key into the text boxes and remembers
' the original values. Saving inserts a new row when the key g_번호 is zero; otherwise it marks the
' old row 'N' and inserts a replacement. Deleting only sets use_yn to 'N'. The grid reloads after
' each delete and after each save that succeeds.
Imports System.Data.SqlClient
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Namespace ZENNENO
Public Class Frm_0_설정_배달가능동시군구설정하기
    Dim dt As DataTable
    Dim da As SqlDataAdapter
    ''' <summary>
    ''' Key of the row being edited. Zero means the fields describe a new row, so saving inserts a
    ''' row instead of replacing one.
    ''' </summary>
    Dim g_번호 As Long
    Private tt동 As String = ""
    Private tt시군구 As String = ""
    ''' <summary>
    ''' Values as loaded from the clicked row. They are compared with tt동 and tt시군구 to find which
    ''' fields were edited.
    ''' </summary>
    Private org_동 As String = ""
    Private org_시군구 As String = ""
    Private Sub Frm_실시간서비스로그_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        시작()
    End Sub
    Public Sub 시작()
        Me.Show()
        기본자료읽기()
    End Sub

    Private Sub Frm_0_설정_배달가능동시군구설정하기_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then System.Windows.Forms.SendKeys.Send("{TAB}")
    End Sub
    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub
    Public Sub 기본자료읽기()
        Dim Sqlstr As String = ""
        ' Resets the form to new-entry mode before each reload, so the next save inserts a row
        ' unless a grid row is clicked again.
        Call 동_설정초기화()
        Sqlstr = "SELECT no AS '번호',ODE_동,ODE_법정_시군구   "
        Sqlstr = Sqlstr & " FROM " & GlobalState.DatabaseName & ".dbo.ods_배달가능동시군구 Where use_yn ='y'  "
        ' On a failed read the method returns before the grid is rebound.
        If ServerRegistry.Server01.GetDatatable(Sqlstr, da, dt) = False Then Exit Sub

        dbg_동설정.DataSource = Me.dt
        ' The key column stays in the table for the click handler but is hidden from the user.
        dbg_동설정.Columns("번호").Visible = False

        dbg_동설정.ClearSelection()
        dbg_동설정.Columns(1).Width = 200
        dbg_동설정.Columns(2).Width = 200
    End Sub
    ''' <summary>
    ''' If neither field differs from the loaded values, no SQL runs and the Boolean default False
    ''' is returned, so the caller skips the reload.
    ''' </summary>
    Public Function 동설정_내용변경() As Boolean
        '내용확인
        Dim iCNT As Integer = 0
        GlobalState.gstrSQL = ""
        '추가목록 찾기
        Dim AdeText As String = ""
        If tt동 <> org_동 Then
            iCNT = iCNT + 1
            AdeText = AdeText & "   ," & tt동 & " (ODE_동)"
            ' Each changed field is logged before the SQL runs, so the log entry is written even
            ' if the later update fails.
            Call RecordLoader.InsertLogEntry("ods_배달가능동시군구", org_동, tt동, "update", g_번호, "DB:" & GlobalState.DatabaseName)
        End If
        If tt시군구 <> org_시군구 Then
            iCNT = iCNT + 1
            If AdeText <> "" Then AdeText = AdeText & ", "
            AdeText = AdeText & "   ," & tt시군구 & " (ODE_법정_시군구)"
            Call RecordLoader.InsertLogEntry("ods_배달가능동시군구", org_시군구, tt시군구, "update", g_번호, "DB:" & GlobalState.DatabaseName)
        End If

        If iCNT = 0 Then
            Exit Function
        End If

        ' This retires the old row rather than editing it, and inserts a new row with the edited
        ' values in the same batch. With both fields changed, Sinsa and Gangnam-gu give "
        ' ,Sinsa (ODE_동),    ,Gangnam-gu (ODE_법정_시군구)".
        GlobalState.gstrSQL = "UPDate ods_배달가능동시군구 Set use_yn = 'N',comment = '" & Replace(AdeText, "'", "''") & "'   where no=" & g_번호
        GlobalState.gstrSQL = GlobalState.gstrSQL & " INSERT INTO " & GlobalState.DatabaseName & ".dbo.ods_배달가능동시군구 (ODE_동,ODE_법정_시군구) values ('" & Replace(tt동, "'", "''") & "','" & Replace(tt시군구, "'", "''") & "')"
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gstrSQL) <> -1 Then
            Return True
        Else
            MsgBox("변경작업에서 오류가 생겼습니다!", MsgBoxStyle.Critical)
            Return False
        End If
    End Function
    Public Function 동설정_신규가입() As Boolean
        '추가목록 찾기
        Dim DATE_TIME As String = ServerRegistry.Server01.GetSqlDateTime()
        GlobalState.gstrSQL = ""
        ' The counter increment in cls_관리번호 and the insert are sent together as one batch in a
        ' single ExecuteSQL call.
        Dim tt As String = "UPDate cls_관리번호 Set no = no + 1"
        tt = tt & ",값=값       From cls_관리번호 Where 구분= 'COD_청구구분'"
        tt = tt & " INSERT INTO " & GlobalState.DatabaseName & ".dbo.ods_배달가능동시군구 (ODE_동,ODE_법정_시군구"
        tt = tt & ") values ('" & Replace(tt동, "'", "''") & "'"
        tt = tt & ",'" & Replace(tt시군구, "'", "''") & "')"
        GlobalState.gstrSQL = tt
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gstrSQL) <> -1 Then
            Return True
        Else
            MsgBox("신규가입에 문제가 있습니다.!", MsgBoxStyle.Critical)
            Return False
        End If

    End Function
    Private Sub btn_변경저장_Click(sender As Object, e As EventArgs) Handles btn_변경저장.Click
        Dim msg As Boolean
        tt동 = txt_동명.Text.Trim
        tt시군구 = TXT_시군구설정.Text.Trim
        ' Trim runs first, so input made only of spaces counts as empty.
        If tt동 = "" Or tt시군구 = "" Then
            MsgBox("변경사항 중 빈 칸이 있습니다. 확인 요망", MsgBoxStyle.Critical)
            Exit Sub
        End If
        '내용이 변경되었는지 확인
        If g_번호 = 0 Then
            msg = 동설정_신규가입()
            If msg = True Then
                g_번호 = 0
                기본자료읽기()
            Else : Exit Sub
            End If
        Else
            msg = 동설정_내용변경()
            If msg = True Then 기본자료읽기() Else Exit Sub
        End If

    End Sub
    Private Sub Btn_삭제_Click(sender As Object, e As EventArgs) Handles Btn_삭제.Click
        ' Any answer other than Yes cancels before the SQL is built.
        If MsgBox("해당행을 삭제하시려면 ‘예’를 선택해 주세요!", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        GlobalState.gstrSQL = ""
        Dim tt As String = "UPDate ods_배달가능동시군구 Set use_yn ='N' "
        GlobalState.gstrSQL = tt & " Where no=" & g_번호
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gstrSQL) <> -1 Then
        Else
            MsgBox("삭제에 문제가 있습니다.!", MsgBoxStyle.Critical)
        End If
        기본자료읽기()
    End Sub
    Private Sub Btn_신규등록_Click(sender As Object, e As EventArgs) Handles Btn_신규등록.Click
        동_설정초기화()
    End Sub
    Public Sub 동_설정초기화()
        TXT_시군구설정.Text = ""
        txt_동명.Text = ""
        g_번호 = 0
    End Sub

    Private Sub dbg_동설정_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_동설정.CellMouseUp
        If (e.RowIndex < 0) Then Exit Sub
        ' These cell names come from the SELECT column names, so 번호 here holds the no column.
        tt동 = dbg_동설정.Rows(e.RowIndex).Cells("ODE_동").Value
        tt시군구 = dbg_동설정.Rows(e.RowIndex).Cells("ODE_법정_시군구").Value
        g_번호 = dbg_동설정.Rows(e.RowIndex).Cells("번호").Value
        ' Making the originals equal to the displayed values means a save without edits runs no
        ' SQL in 동설정_내용변경.
        org_동 = tt동
        org_시군구 = tt시군구
        txt_동명.Text = tt동
        TXT_시군구설정.Text = tt시군구
    End Sub

End Class
End Namespace

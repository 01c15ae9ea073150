Imports System.Data.SqlClient
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class FRM_0_설정_대리점권한설정
    ''' <summary>
    ''' Holds the user-protection rows for the current agency code, filled through da대리점권한 by 기본자료읽기
    ''' and bound to dbg사용자관리 as the grid's data source.
    ''' </summary>
    Dim dtConn대리점권한 As DataTable
    Dim da대리점권한 As SqlDataAdapter

    ''' <summary>
    ''' Key of the grid row being edited. Zero means no row is selected, so the save button inserts
    ''' a new row instead of updating one; 권한_설정초기화 resets it to zero and the grid's CellMouseUp
    ''' sets it.
    ''' </summary>
    Dim d_일련번호 As Long
    ''' <summary>
    ''' Counts wrong administrator passwords for the life of this form instance. It is never reset,
    ''' so failures add up across attempts.
    ''' </summary>
    Dim g_SIGN_Count As Integer = 0
    ''' <summary>
    ''' The *_StS fields hold the values currently being edited: 1 or 0 per check box, plus the
    ''' trimmed ID and password. The *_유지그리드 fields below hold the same values as they were loaded
    ''' from the selected grid row. 사용권한내용변경 compares each pair to decide which columns to update.
    ''' The mapping is: chk1 상점관리, chk2 기사관리, chk3 충전소주차관리, chk4 통계관리, chk5 암호연속사용, chk6 공유설정사용유무,
    ''' chk7 접수대기접속.
    ''' </summary>
    Dim gn_chk1_StS As Integer = 0
    Dim gn_chk2_StS As Integer = 0
    Dim gn_chk3_StS As Integer = 0
    Dim gn_chk4_StS As Integer = 0
    Dim gn_chk6_StS As Integer = 0
    Dim gn_chk7_StS As Integer = 0
    Dim gn_chk5_StS As Integer = 0
    Dim gn_chkID_StS As String = ""
    Dim gn_chkPS_StS As String = ""
    Dim gn_chk1_유지그리드 As Integer = 0
    Dim gn_chk2_유지그리드 As Integer = 0
    Dim gn_chk3_유지그리드 As Integer = 0
    Dim gn_chk4_유지그리드 As Integer = 0
    Dim gn_chk6_유지그리드 As Integer = 0
    Dim gn_chk7_유지그리드 As Integer = 0
    Dim gn_chk5_유지그리드 As Integer = 0
    Dim gn_chkID_유지그리드 As String = ""
    Dim gn_chkPS_유지그리드 As String = ""

    Private Sub FRM_0_설정_대리점권한설정_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape (character 27) sends Alt+F4 to the form, which closes it the same way the system
        ' menu does.
        If e.KeyChar = Chr(27) Then
            SendKeys.Send("%{F4}")
        End If
    End Sub

    ''' <summary>
    ''' The form opens with only the password panel visible. The settings panel stays hidden until
    ''' Btn_암호입력_Click accepts the administrator password.
    ''' </summary>
    Private Sub FRM_0_설정_대리점권한설정_Load(sender As Object, e As EventArgs) Handles Me.Load
        P_관리자암호_확인.Visible = True
        Txt_대리점관리암호.Text = ""
        P_설정내용.Visible = False
        ' The sharing check box is offered only when ReportBuilder.FailedCount equals 1. The same
        ' test controls the 상점관리권한 grid column in 기본자료읽기.
        If ReportBuilder.FailedCount = 1 Then
            CHK_공유설정.Visible = True
        Else
            CHK_공유설정.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the edit controls and d_일련번호, then reloads every row for the current agency code
    ''' except the administrator row. The administrator row is excluded here so that it cannot be
    ''' selected or edited in the grid.
    ''' </summary>
    Public Sub 기본자료읽기()
        Dim str_SQL_P_D As String = ""

        Call 권한_설정초기화()

        Dim strsql As String = ""
        ' Rows with a NULL MCODE_ID are named explicitly, because NULL <> '...' is not true in SQL
        ' and those rows would otherwise be dropped.
        strsql = "SELECT * From TALMETRA_DB.DBO.TALMETRA_SYS_대리점별사용자보호2  Where (MCODE_ID <> '계통전체  관리자' or MCODE_ID IS NULL)"
        strsql = strsql + " and 대리점코드 = '" + Replace(GlobalState.DatabaseName, "'", "''") + "'"

        If Not ServerRegistry.Server01.GetDatatable(strsql, da대리점권한, dtConn대리점권한) Then
        Else

            dbg사용자관리.DataSource = dtConn대리점권한

            ' The same query runs a second time with the same adapter and table. Only the second
            ' run's failure shows the no-data message and skips the column setup.
            If Not ServerRegistry.Server01.GetDatatable(strsql, da대리점권한, dtConn대리점권한) Then
                MessageBox.Show("저토찬 사용자 관리 자료가 없습니다.")
            Else

                dbg사용자관리.DataSource = dtConn대리점권한

                ' Hides IPSECOND3 and the agency code column. The other columns, including 사용자암호
                ' and 일련번호, stay visible because CellMouseUp reads them by name.
                dbg사용자관리.Columns("IPSECOND3").Visible = False
                dbg사용자관리.Columns("대리점코드").Visible = False

                dbg사용자관리.ClearSelection()
                If ReportBuilder.FailedCount = 1 Then
                    dbg사용자관리.Columns("상점관리권한").Visible = True
                Else
                    dbg사용자관리.Columns("상점관리권한").Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds an UPDATE containing only the columns whose edited value differs from the value
    ''' loaded from the grid, and writes one log entry per changed column. If nothing changed, cnt
    ''' stays 0 and the function returns the Boolean default False, so the caller does not reload
    ''' the grid.
    ''' </summary>
    Public Function 사용권한내용변경() As Boolean
        Dim cnt As Integer = 0

        GlobalState.HttpStringData = ""

        Dim str_SQL_UPDATE As String = ""

        ' Each block adds " , " only when str_SQL_UPDATE already has text. For example, if only
        ' 기사관리 (0 to 1) and the ID changed on row 12, the statement becomes "SET 기사관리권한 = 1 ,
        ' MCODE_ID = 'x' WHERE 일련번호 = 12".
        If gn_chk1_StS = gn_chk1_유지그리드 Then
        Else
            cnt = cnt + 1

            str_SQL_UPDATE = str_SQL_UPDATE + " 상점관리권한 = " + CStr(gn_chk1_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK1", CStr(gn_chk1_유지그리드), CStr(gn_chk1_StS), "상점관리권한", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk2_StS = gn_chk2_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 기사관리권한 = " + CStr(gn_chk2_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK2", CStr(gn_chk2_유지그리드), CStr(gn_chk2_StS), "기사관리권한", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk5_StS = gn_chk5_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 암호연속사용 = " + CStr(gn_chk5_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK5", CStr(gn_chk5_유지그리드), CStr(gn_chk5_StS), "암호연속사용", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk3_StS = gn_chk3_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 충전소주차관리 = " + CStr(gn_chk3_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK3", CStr(gn_chk3_유지그리드), CStr(gn_chk3_StS), "충전소주차관리", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk6_StS = gn_chk6_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 공유설정사용유무 = " + CStr(gn_chk6_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK6", CStr(gn_chk6_유지그리드), CStr(gn_chk6_StS), "공유설정사용유무", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk7_StS = gn_chk7_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 접수대기접속 = " + CStr(gn_chk7_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK7", CStr(gn_chk7_유지그리드), CStr(gn_chk7_StS), "접수대기접속", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chk4_StS = gn_chk4_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 통계관리권한 = " + CStr(gn_chk4_StS) + " "

            Call RecordLoader.InsertLogEntry("iCHK4", CStr(gn_chk4_유지그리드), CStr(gn_chk4_StS), "통계관리권한", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chkID_StS = gn_chkID_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            ' Doubling single quotes keeps an apostrophe in the ID inside the SQL string literal.
            str_SQL_UPDATE = str_SQL_UPDATE + " MCODE_ID = '" + Replace(gn_chkID_StS, "'", "''") + "' "

            Call RecordLoader.InsertLogEntry("iID", gn_chkID_유지그리드, gn_chkID_StS, "MCODE_ID", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If gn_chkPS_StS = gn_chkPS_유지그리드 Then
        Else
            cnt = cnt + 1

            If str_SQL_UPDATE <> "" Then
                str_SQL_UPDATE = str_SQL_UPDATE + " , "
            End If

            str_SQL_UPDATE = str_SQL_UPDATE + " 사용자암호 = '" + Replace(gn_chkPS_StS, "'", "''") + "' "

            ' The password change is logged with "****" for both the old and new values, so the
            ' actual passwords never reach the log.
            Call RecordLoader.InsertLogEntry("iPASS", "****", "****", "사용자암호", d_일련번호, "대리점코드 : " + GlobalState.DatabaseName)
        End If

        If cnt = 0 Then
        Else
            ' The row is targeted only by d_일련번호, which CellMouseUp set from the selected row.
            ' ExecuteSQL returning -1 is treated as the failure signal.
            GlobalState.HttpStringData = " UPDATE TALMETRA_DB.DBO.TALMETRA_SYS_대리점별사용자보호2 SET " + str_SQL_UPDATE + " WHERE 일련번호 = " + CStr(d_일련번호)

            If ServerRegistry.Server01.ExecuteSQL(GlobalState.HttpStringData) <> -1 Then
                사용권한내용변경 = True
            Else
                MsgBox("부가정보 등록중 에러가 발생", MsgBoxStyle.Critical)
                사용권한내용변경 = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Inserts one new protection row for the current agency code from the check-box state in the
    ''' *_StS fields. The INSERT column list and the VALUES list must stay in the same order.
    ''' </summary>
    Public Function 사용권한신규가입() As Boolean

        Dim NowTime = ServerRegistry.Server01.GetSqlDateTime()
        GlobalState.HttpStringData = ""

        Dim strsql_역사로그 As String
        ' Columns are listed as chk1, chk2, chk3, chk4, chk7, chk6, chk5. The values below follow
        ' exactly that order, not numeric order, so any reordering must change both lists
        ' together.
        Dim str_SQL_P_D As String = " INSERT INTO TALMETRA_DB.DBO.TALMETRA_SYS_대리점별사용자보호2" & " (대리점코드, 상점관리권한, 기사관리권한, 충전소주차관리, 통계관리권한, 접수대기접속, 공유설정사용유무, 암호연속사용, MCODE_ID, 사용자암호 ) "

        str_SQL_P_D = str_SQL_P_D + "  VALUES "
        strsql_역사로그 = " ( '" + Replace(GlobalState.DatabaseName, "'", "''") + "', "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk1_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk2_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk3_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk4_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk7_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk6_StS) + "' , "
        strsql_역사로그 = strsql_역사로그 + " '" + CStr(gn_chk5_StS) + "' , "
        ' The ID and password are taken directly from the text boxes, not from the trimmed copies
        ' that txt_내용을_변수로 stores.
        strsql_역사로그 = strsql_역사로그 + " '" + Replace(TXT_ID.Text, "'", "''") + "' ,  "
        strsql_역사로그 = strsql_역사로그 + " '" + Replace(TXT_PASS.Text, "'", "''") + "' ) "

        GlobalState.HttpStringData = str_SQL_P_D + strsql_역사로그

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.HttpStringData) <> -1 Then
            Return True
        Else
            MsgBox("설정사항 등록중 에러가 발생", MsgBoxStyle.Critical)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Copies the form controls into the *_StS fields: each check box becomes 1 or 0, and the ID
    ''' and password are trimmed. This must run before 사용권한신규가입 or 사용권한내용변경 reads those fields.
    ''' </summary>
    Public Sub txt_내용을_변수로()

        If Me.CHK_상점관리.Checked Then
            gn_chk1_StS = 1
        Else
            gn_chk1_StS = 0
        End If

        If Me.CHK_기사관리.Checked Then
            gn_chk2_StS = 1
        Else
            gn_chk2_StS = 0
        End If

        If Me.CHK_암호연속사용.Checked Then
            gn_chk5_StS = 1
        Else
            gn_chk5_StS = 0
        End If

        If Me.CHK_충전관리.Checked Then
            gn_chk3_StS = 1
        Else
            gn_chk3_StS = 0
        End If

        If Me.CHK_통계관리.Checked Then
            gn_chk4_StS = 1
        Else
            gn_chk4_StS = 0
        End If

        If Me.CHK_접수대기접속.Checked Then
            gn_chk7_StS = 1
        Else
            gn_chk7_StS = 0
        End If

        If Me.CHK_공유설정.Checked Then
            gn_chk6_StS = 1
        Else
            gn_chk6_StS = 0
        End If

        gn_chkID_StS = Me.TXT_ID.Text.Trim
        gn_chkPS_StS = Me.TXT_PASS.Text.Trim
    End Sub

    ''' <summary>
    ''' Runs when the save button is clicked. A zero d_일련번호 means insert; otherwise the changed
    ''' columns of the selected row are updated. The grid is reloaded only after success.
    ''' </summary>
    Private Sub Btn_신규등록_Click(sender As Object, e As EventArgs) Handles btn_변경저장.Click
        Call txt_내용을_변수로()

        If d_일련번호 = 0 Then
            If 사용권한신규가입() Then
                ' 기본자료읽기 also resets d_일련번호 through 권한_설정초기화, so after a save the next click
                ' starts as a new entry until a row is selected again.
                d_일련번호 = 0
                Call 기본자료읽기()
            Else
            End If
        Else
            '### 변경사항 체크###
            If 사용권한내용변경() Then
                Call 기본자료읽기()
            Else
                '2014년2월27일 대리점관리자가 처리하는 사항이 없음.
            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes the row whose key is d_일련번호. If no row is selected, that key is 0. The grid is
    ''' reloaded whether or not the delete succeeded.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles Btn_삭제.Click
        Dim strsql As String

        If MsgBox("선택한 사용자 권한을 삭제 하시겠습니까?", vbYesNo) = vbYes Then
            GlobalState.HttpStringData = ""

            strsql = "DELETE FROM TALMETRA_DB.DBO.TALMETRA_SYS_대리점별사용자보호2"
            GlobalState.HttpStringData = strsql + " WHERE 일련번호 = " + CStr(d_일련번호)

            If ServerRegistry.Server01.ExecuteSQL(GlobalState.HttpStringData) <> -1 Then
            Else
                MsgBox("정보 삭제중 에러가 발생", MsgBoxStyle.Critical)
            End If

            Call 기본자료읽기()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the 신규등록 button is clicked. It clears the controls and d_일련번호, so the next save
    ''' inserts a new row instead of updating the last selected one.
    ''' </summary>
    Private Sub Btn_취소_Click(sender As Object, e As EventArgs) Handles Btn_신규등록.Click
        Call 권한_설정초기화()
    End Sub

    ''' <summary>
    ''' Only the controls and d_일련번호 are reset. The *_StS and *_유지그리드 fields keep their old values
    ''' until the next row click or save.
    ''' </summary>
    Public Sub 권한_설정초기화()
        Me.CHK_기사관리.Checked = False
        Me.CHK_상점관리.Checked = False
        Me.CHK_암호연속사용.Checked = False
        Me.CHK_충전관리.Checked = False
        Me.CHK_통계관리.Checked = False
        Me.CHK_접수대기접속.Checked = False
        Me.CHK_공유설정.Checked = False
        Me.TXT_ID.Text = ""
        Me.TXT_PASS.Text = ""
        d_일련번호 = 0
    End Sub

    ''' <summary>
    ''' Checks the typed password against the 사용자암호 of this agency's administrator row. On a match,
    ''' it loads the grid and swaps the password panel for the settings panel. The third mismatch
    ''' closes the form.
    ''' </summary>
    Private Sub Btn_암호입력_Click(sender As Object, e As EventArgs) Handles Btn_암호입력.Click
        '로그인에치리 한것을 없앰.
        Dim strsql_t As String = ""
        Dim dc_Count As Integer

        dc_Count = 0

        ' Blank input returns early. Because of this, a missing administrator row (which leaves
        ' strsql_t empty) can never match a typed password.
        If Me.Txt_대리점관리암호.Text.Trim = "" Then
            Exit Sub
        Else

            Dim dr대리점권한 As SqlDataReader = Nothing

            Dim dCmd As New SqlConnection

            Dim dStrSql As String = ""

            dStrSql = "SELECT * FROM TALMETRA_DB.DBO.TALMETRA_SYS_대리점별사용자보호2  WHERE  MCODE_ID = '계통전체  관리자'"
            dStrSql = dStrSql & " and  대리점코드 = '" & Replace(GlobalState.DatabaseName, "'", "''") & "'"

            ' With errors suppressed, a failing read leaves strsql_t and dc_Count at their
            ' defaults. Err.Number is captured before CloseReader so that the close cannot
            ' overwrite the read's error code.
            On Error Resume Next
            Err.Clear()
            ServerRegistry.Server01.GetReader(dCmd, dStrSql, dr대리점권한)
            If dr대리점권한.Read Then
                strsql_t = CStr(dr대리점권한("사용자암호"))
                dc_Count = Val("" & dr대리점권한("일련번호"))
            Else
            End If

            Dim dReadErr As Integer = Err.Number

            ServerRegistry.Server01.CloseReader(dCmd, dr대리점권한)

            If dReadErr <> 0 Then
                MsgBox("관리자 정보 조회중 에러가 발생", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If strsql_t = Me.Txt_대리점관리암호.Text.Trim Then
                Call 기본자료읽기()
                P_설정내용.Visible = True
                ' Lets the settings panel paint before the password panel is hidden.
                Application.DoEvents()
                P_관리자암호_확인.Visible = False
            Else
                MsgBox("암호가 틀렸습니다", MsgBoxStyle.Critical)
                g_SIGN_Count = g_SIGN_Count + 1
                Txt_대리점관리암호.Text = ""
                ' g_SIGN_Count reaches 3 on the third wrong entry, which is the first value above
                ' 2, and the form then closes.
                If g_SIGN_Count > 2 Then
                    MsgBox("암호 입력 회수 초과 입니다", MsgBoxStyle.Critical)
                    P_관리자암호_확인.Visible = False
                    Close()
                End If
            End If
        End If
    End Sub

    Private Sub btn_변경저장_Click(sender As Object, e As EventArgs) Handles btn_변경저장.Click
    End Sub

    Private Sub Btn_닫기_Click(sender As Object, e As EventArgs) Handles btn_종료.Click
        Close()
    End Sub

    Private Sub P_설정내용_Paint(sender As Object, e As PaintEventArgs) Handles P_설정내용.Paint

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    Private Sub dbg사용자관리_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg사용자관리.CellContentClick

    End Sub

    ''' <summary>
    ''' Loads the clicked row into both the *_StS fields and the *_유지그리드 baseline, so an immediate
    ''' save detects no change. It also sets the check boxes and text boxes and makes d_일련번호 the
    ''' row's key.
    ''' </summary>
    Private Sub dbg사용자관리_CellMouseUp(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dbg사용자관리.CellMouseUp
        ' A RowIndex of -1 is the column header row, which has no data.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        gn_chk1_StS = dbg사용자관리.Rows(e.RowIndex).Cells("상점관리권한").Value
        gn_chk1_유지그리드 = gn_chk1_StS
        If gn_chk1_StS = 1 Then
            Me.CHK_상점관리.Checked = True
        Else
            Me.CHK_상점관리.Checked = False
        End If

        gn_chk2_StS = dbg사용자관리.Rows(e.RowIndex).Cells("기사관리권한").Value
        gn_chk2_유지그리드 = gn_chk2_StS
        If gn_chk2_StS = 1 Then
            Me.CHK_기사관리.Checked = True
        Else
            Me.CHK_기사관리.Checked = False
        End If

        gn_chk5_StS = dbg사용자관리.Rows(e.RowIndex).Cells("암호연속사용").Value
        gn_chk5_유지그리드 = gn_chk5_StS
        If gn_chk5_StS = 1 Then
            Me.CHK_암호연속사용.Checked = True
        Else
            Me.CHK_암호연속사용.Checked = False
        End If

        gn_chk3_StS = dbg사용자관리.Rows(e.RowIndex).Cells("충전소주차관리").Value
        gn_chk3_유지그리드 = gn_chk3_StS
        If gn_chk3_StS = 1 Then
            Me.CHK_충전관리.Checked = True
        Else
            Me.CHK_충전관리.Checked = False
        End If

        gn_chk6_StS = dbg사용자관리.Rows(e.RowIndex).Cells("공유설정사용유무").Value
        gn_chk6_유지그리드 = gn_chk6_StS
        If gn_chk6_StS = 1 Then
            Me.CHK_공유설정.Checked = True
        Else
            Me.CHK_공유설정.Checked = False
        End If

        gn_chk4_StS = dbg사용자관리.Rows(e.RowIndex).Cells("통계관리권한").Value
        gn_chk4_유지그리드 = gn_chk4_StS
        If gn_chk4_StS = 1 Then
            Me.CHK_통계관리.Checked = True
        Else
            Me.CHK_통계관리.Checked = False
        End If

        gn_chk7_StS = dbg사용자관리.Rows(e.RowIndex).Cells("접수대기접속").Value
        gn_chk7_유지그리드 = gn_chk7_StS
        If gn_chk7_StS = 1 Then
            Me.CHK_접수대기접속.Checked = True
        Else
            Me.CHK_접수대기접속.Checked = False
        End If

        ' The ID and password are trimmed here, just as txt_내용을_변수로 trims them. This keeps
        ' untouched values equal to the baseline, so they are not reported as changed.
        gn_chkID_StS = dbg사용자관리.Rows(e.RowIndex).Cells("MCODE_ID").Value.ToString.Trim
        gn_chkPS_StS = dbg사용자관리.Rows(e.RowIndex).Cells("사용자암호").Value.ToString.Trim

        gn_chkID_유지그리드 = gn_chkID_StS
        gn_chkPS_유지그리드 = gn_chkPS_StS

        Me.TXT_ID.Text = gn_chkID_StS
        Me.TXT_PASS.Text = gn_chkPS_StS
        ' Setting the key last makes the next save an UPDATE of this row instead of an INSERT.
        d_일련번호 = dbg사용자관리.Rows(e.RowIndex).Cells("일련번호").Value

    End Sub
End Class
End Namespace

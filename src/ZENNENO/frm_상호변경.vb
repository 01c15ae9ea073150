' Lets the user request a new business name for the company held in GlobalState.업체명. The apply
' button first checks the typed name: it must not be blank, it must not contain forbidden
' characters, and GlobalState.DB오류 must be clear after RecordLoader.CheckValueMatches runs. It
' then counts rows with the same name under GlobalState.DatabaseName, and only if there are none
' does it write a request row and a history row in one batch. Outcomes go back to callers through
' the shared flags 결과메세지 and 사용자_변경여부, which are set before the form closes.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class frm_상호변경
    Dim _env_index As Long = 0


    Private Sub frm_상호변경_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.txt상호변경.Enabled = True
        Me.Lab상점명.Text = GlobalState.업체명

    End Sub

#Region "컨트롤버튼"

    Private Sub btn나가기_Click(sender As System.Object, e As System.EventArgs) Handles btn나가기.Click
        ' Leaving sets 사용자_변경여부 to False, so callers that read it see that no change was made.
        GlobalState.사용자_변경여부 = False
        Me.txt상호변경.Text = ""
        Me.Close()
    End Sub

    Private Sub btn신청하기_Click(sender As System.Object, e As System.EventArgs) Handles btn신청하기.Click
        Dim strSql As String
        Dim vResult As String

        GlobalState.결과메세지 = 0
        If GlobalState.결과메세지 = 1 Then

            GlobalState.sql상세 = ""

            GlobalState.sql상세 = "update 담당자계정 set act_result = 3 "
            GlobalState.sql상세 = GlobalState.sql상세 + "where 담당자_생성id =  " & _env_index

            If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.sql상세) = -1 Then

                GlobalState.결과메세지 = 3
                GlobalState.사용자_변경여부 = True

            Else
                MsgBox("승인한 상점은, 수정할 수 없습니다. [ 상점명변경허가 실행 ]", vbCritical)
            End If
            Me.txt상호변경.Text = ""     '컨트롤 값 초기화
            Me.Close()
            Exit Sub
        End If

        '상호변경 체트
        If Me.txt상호변경.Text.Trim = "" Then
            MsgBox("변경하실 상호명을 입력하십시요", vbCritical)
            Exit Sub
        End If

        vResult = Me.txt상호변경.Text

        ' strSql is reused here as a flag that ends up holding the last forbidden character found,
        ' and only whether it is empty matters. Pasted text does not raise KeyPress, so this check
        ' still applies even with the key filter, and backslash is caught only here.
        strSql = ""
        If Me.txt상호변경.Text.IndexOf("/") >= 0 Then
            strSql = "/"
        End If

        If Me.txt상호변경.Text.IndexOf("\") >= 0 Then
            strSql = "\"
        End If

        If Me.txt상호변경.Text.IndexOf(":") >= 0 Then
            strSql = ":"
        End If

        If Me.txt상호변경.Text.IndexOf("*") >= 0 Then
            strSql = "*"
        End If

        If Me.txt상호변경.Text.IndexOf("?") >= 0 Then
            strSql = "?"
        End If

        If Me.txt상호변경.Text.IndexOf("<") >= 0 Then
            strSql = "<"
        End If

        If strSql = "" Then

            ' GlobalState.DB오류 is read right after this call, and True stops the request with a
            ' failure message.
            RecordLoader.CheckValueMatches(vResult, GlobalState.DatabaseName, 0)


            If GlobalState.DB오류 = True Then

                MsgBox("상호명 변경에 실패했습니다.", MsgBoxStyle.Critical)

                Exit Sub

            End If

        Else
            MsgBox("상호명 변경에 사용할수 없는 문자열입니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' This counts rows matching the requested new name and DatabaseName, and any count above zero
        ' blocks the request.
        strSql = "select count(*) from 업체정보 where "
        strSql = strSql + "조합명 = " & Chr(39) & SqlText(Me.txt상호변경.Text.Trim) & Chr(39) & " and 진단팀명 = " & Chr(39) & SqlText(GlobalState.DatabaseName) & Chr(39)

        Dim lvlNUmber As Long = 0

        ' Prefixing "0" lets an empty result parse as zero, while a count of "2" becomes "02",
        ' which parses as 2.
        lvlNUmber = Long.Parse("0" & ServerRegistry.Server01.GetOneValue(strSql))

        If lvlNUmber > 0 Then
            MsgBox("상점명이 중복입니다. 상점명을 확인 후 다시 신청해주십시요", MsgBoxStyle.Critical)
            Exit Sub
        Else
            lab_상호변경후.Text = Me.txt상호변경.Text
            GlobalState.sql상세 = ""

            ' Both inserts go in one ExecuteSQL call. The request row gets 처리결과 0 and the server's
            ' getdate(), and it stores the name untrimmed while the history row stores it trimmed.
            GlobalState.sql상세 = "insert into 신청업체(신청구분,업체명,변경업체명,진단팀명,처리결과,신청일자) values ('상호변경', '" + SqlText(GlobalState.업체명) + "'"
            GlobalState.sql상세 = GlobalState.sql상세 + ", '" + SqlText(Me.txt상호변경.Text) + "', '" + SqlText(GlobalState.DatabaseName) + "', 0, getdate())"
            GlobalState.sql상세 = GlobalState.sql상세 + " insert into 상호변경이력(이전업체명,변경업체명,진단팀명) values ('" + SqlText(GlobalState.업체명) + "', '" + SqlText(Me.txt상호변경.Text.Trim) + "', '" + SqlText(GlobalState.DatabaseName) + "')"

            ' A return of -1 is treated as failure, and any other value sets 결과메세지 to 1 and
            ' 사용자_변경여부 to True.
            If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.sql상세) = -1 Then
                GlobalState.결과메세지 = 1
                GlobalState.사용자_변경여부 = True
            Else
                MsgBox("상호명 변경에 실패했습니다.", MsgBoxStyle.Critical)
            End If
            Me.txt상호변경.Text = ""     '컨트롤 값 초기화
            Me.Close()
            Me.P_상호변경확인.Visible = False

        End If

    End Sub

#End Region


    Private Sub txt상호변경_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt상호변경.KeyPress
        ' Replacing KeyChar with Chr(0) discards the keystroke, so these characters cannot be
        ' typed into the box.
        If e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")" Or e.KeyChar = "/" Or e.KeyChar = ";" Or e.KeyChar = "," Or e.KeyChar = "?" Or e.KeyChar = ":" Or e.KeyChar = "*" Or e.KeyChar = "-" Or e.KeyChar = "_" Or e.KeyChar = "." Or e.KeyChar = "<" Or e.KeyChar = ">" Or e.KeyChar = "[" Or e.KeyChar = "]" Then
            Beep() : e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub txt상호변경_TextChanged(sender As Object, e As System.EventArgs) Handles txt상호변경.TextChanged

    End Sub


    ''' <summary>
    ''' Writes the same two-insert batch as the apply button, but without its blank, character or
    ''' duplicate checks.
    ''' </summary>
    Private Sub btn상호변경확인_Click(sender As Object, e As System.EventArgs) Handles btn상호변경확인.Click

        GlobalState.sql상세 = ""

        GlobalState.sql상세 = "insert into 신청업체(신청구분,업체명,변경업체명,진단팀명,처리결과,신청일자) values ('상호변경', '" + SqlText(GlobalState.업체명) + "'"
        GlobalState.sql상세 = GlobalState.sql상세 + ", '" + SqlText(Me.txt상호변경.Text) + "', '" + SqlText(GlobalState.DatabaseName) + "', 0, getdate())"
        GlobalState.sql상세 = GlobalState.sql상세 + " insert into 상호변경이력(이전업체명,변경업체명,진단팀명) values ('" + SqlText(GlobalState.업체명) + "', '" + SqlText(Me.txt상호변경.Text.Trim) + "', '" + SqlText(GlobalState.DatabaseName) + "')"

        If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.sql상세) = -1 Then
            GlobalState.결과메세지 = 1
            GlobalState.사용자_변경여부 = True
        Else
            MsgBox("상호명 변경에 실패했습니다.", MsgBoxStyle.Critical)
        End If
        Me.txt상호변경.Text = ""     '컨트롤 값 초기화


        Me.Close()
        Me.P_상호변경확인.Visible = False
    End Sub

    Private Sub btn_상호변경취소_Click(sender As Object, e As System.EventArgs) Handles btn_상호변경취소.Click
        ' Cancelling only hides the confirmation panel, so the typed name stays and nothing is
        ' written.
        Me.P_상호변경확인.Visible = False
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value fits inside a quoted SQL literal, so O'Neil becomes
    ''' O''Neil, and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function
End Class
End Namespace

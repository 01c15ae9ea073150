Imports AppGlobals
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
Public Class frm_기사_이름_변경

    ''' <summary>
    ''' Worker index looked up by Load when is_return_Mode is 1, then used by the Case 1 update in
    ''' btn신청하기_Click; it stays 0 in other modes.
    ''' </summary>
    Dim 기사_index As Long = 0

    ''' <summary>
    ''' Leaving without applying anything sets is_return_Master to False, so the caller reading
    ''' GlobalState sees no change was made.
    ''' </summary>
    Private Sub btn나가기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn나가기.Click
        GlobalState.is_return_Master = False
        txt_기사변경.Text = ""
        Me.Close()
    End Sub

    Private Sub btn신청하기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn신청하기.Click

        Dim message_check As String
        Dim check As String

        ' Mode 1 comes from Load, where the name box is disabled, so the button submits at once;
        ' any other mode validates the typed name first.
        Select Case GlobalState.is_return_Mode
            Case 1

                GlobalState.strQuery = ""
                GlobalState.strQuery = "update tbl_Worker_pay set Worker_Name_change='"
                GlobalState.strQuery = GlobalState.strQuery & " where Worker_Index='" & 기사_index

                ' Only a return of -1 from ExecuteSQL counts as failure; on success the mode moves
                ' to 3 for the caller. The form closes either way.
                If ServerRegistry.Database.ExecuteSQL(GlobalState.strQuery) <> -1 Then
                    GlobalState.is_return_Mode = 3
                    GlobalState.is_return_Master = True
                Else
                    MsgBox("오류가 발생했습니다.", MsgBoxStyle.Critical)
                End If
                txt_기사변경.Text = ""
                Me.Close()

            Case Else
                ' Trim makes input of only spaces count as empty, so it is rejected here.
                If txt_기사변경.Text.Trim = "" Then
                    MsgBox("변경할 이름에 스페이스를 제외하고 다른 문자를 입력해주세요", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                message_check = txt_기사변경.Text
                GlobalState.is_Check = False
                check = ""
                ' Only whether check stays empty matters; it ends as the last of the digits 0 to 5
                ' found. For "김3" check becomes "3" and the name is rejected. Digits 6 to 9 are
                ' not tested here.
                If txt_기사변경.Text.IndexOf("0") >= 0 Then
                    check = "0"
                End If
                If txt_기사변경.Text.IndexOf("1") >= 0 Then
                    check = "1"
                End If
                If txt_기사변경.Text.IndexOf("2") >= 0 Then
                    check = "2"
                End If
                If txt_기사변경.Text.IndexOf("3") >= 0 Then
                    check = "3"
                End If
                If txt_기사변경.Text.IndexOf("4") >= 0 Then
                    check = "4"
                End If
                If txt_기사변경.Text.IndexOf("5") >= 0 Then
                    check = "5"
                End If

                If check = "" Then
                    Call RecordLoader.CheckRecordExistsSimple(message_check, GlobalState.DatabaseName)
                    If GlobalState.is_Check Then
                        MsgBox("기사 이름은 영어,숫자,특수문자등은 사용할 수 없습니다.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Else
                    MsgBox("기사 이름은 영어,숫자,특수문자등은 사용할 수 없습니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If


                ' Nothing is saved yet; the confirm panel shows the new name, and btn_기사이름_변경확인 or
                ' btn_기사이름_변경취소 decides.
                Me.lab_기사변경후.Text = txt_기사변경.Text
                Me.P_기사_변경확인.Visible = True

        End Select
    End Sub
    ''' <summary>
    ''' Each listed punctuation key beeps and is replaced with a null character.
    ''' </summary>
    Private Sub txt_기사변경_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_기사변경.KeyPress
        If CStr(e.KeyChar) = "=" Or _
                CStr(e.KeyChar) = "-" Or _
                CStr(e.KeyChar) = "+" Or _
                CStr(e.KeyChar) = "*" Or _
                CStr(e.KeyChar) = "%" Or _
                CStr(e.KeyChar) = "&" Or _
                CStr(e.KeyChar) = "$" Or _
                CStr(e.KeyChar) = "@" Or _
                CStr(e.KeyChar) = "!" Or _
                CStr(e.KeyChar) = "'" Or _
                CStr(e.KeyChar) = """" Or _
                CStr(e.KeyChar) = "^" Or _
                CStr(e.KeyChar) = "~" Or _
                CStr(e.KeyChar) = "." Or _
                CStr(e.KeyChar) = ";" Or _
                CStr(e.KeyChar) = ":" Then
            Beep()
            e.KeyChar = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Confirm step after validation: runs the update built from the current name and the new text,
    ''' and on success sets mode 1 and is_return_Master for the caller.
    ''' </summary>
    Private Sub btn_기사이름_변경확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_기사이름_변경확인.Click

        GlobalState.strQuery = ""
        ' Single quotes are doubled so names like O'Neil stay inside SQL string literals.
        GlobalState.strQuery = "" & Replace(GlobalState.strWork_Name, "'", "''") & ""
        GlobalState.strQuery = GlobalState.strQuery & "" & Replace(txt_기사변경.Text, "'", "''") & "" & GlobalState.DatabaseName & ""
        GlobalState.strQuery = GlobalState.strQuery & "" & Replace(GlobalState.strWork_Name, "'", "''") & "" & Replace(txt_기사변경.Text.Trim, "'", "''") & "" & GlobalState.DatabaseName & ""

        If ServerRegistry.Database.ExecuteSQL(GlobalState.strQuery) <> -1 Then
            GlobalState.is_return_Mode = 1
            GlobalState.is_return_Master = True
        Else
            MsgBox("오류가 발생했습니다.", MsgBoxStyle.Critical)
        End If

        txt_기사변경.Text = ""
        Me.Close()
        ' The panel is hidden after Close, so on reopening the confirm panel starts out hidden.
        P_기사_변경확인.Visible = False

    End Sub

    ''' <summary>
    ''' Cancelling only hides the panel; the typed name stays for another try.
    ''' </summary>
    Private Sub btn_기사이름_변경취소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_기사이름_변경취소.Click
        Me.P_기사_변경확인.Visible = False
    End Sub

    Private Sub frm_기사_이름_변경_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In mode 1 the worker index is found by current name, then the stored name is reloaded
        ' and locked, so btn신청하기 takes its Case 1 path.
        If GlobalState.is_return_Mode = 1 Then
            Me.btn신청하기.Text = "▶  수정 신청하면ʼ 되돌릴 수ɂ 없습니다"
            Dim vc_con As SqlClient.SqlConnection
            Dim rs As SqlClient.SqlDataReader = Nothing
            vc_con = New SqlClient.SqlConnection
            Dim temp As String
            Dim SQL As String = ""
            temp = "select Worker_index from tbl_Worker_pay"
            temp = temp & " where Worker_Name ='" & Replace(GlobalState.strWork_Name, "'", "''") & "'" & GlobalState.DatabaseName & ""
            기사_index = Long.Parse("0" & ServerRegistry.Database.GetOneValue(temp))

            temp = "select Worker_Name from tbl_Worker_pay"
            temp = temp & " where Worker_index='" & 기사_index

            SQL = ServerRegistry.Database.GetOneValue(temp)
            Me.txt_기사변경.Text = SQL
            Me.txt_기사변경.Enabled = False
        Else
            Me.txt_기사변경.Enabled = True
            Me.btn신청하기.Text = "▶  변경하기 버튼을 클릭해 주세요."
        End If
        ' The label always shows the current name from GlobalState, whatever the mode.
        Me.Lab_기사명.Text = GlobalState.strWork_Name

    End Sub
End Class
End Namespace

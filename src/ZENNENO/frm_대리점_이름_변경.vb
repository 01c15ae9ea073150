Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Namespace ZENNENO
''' <summary>
''' Renames a branch in two modes chosen by GlobalState.DealerState. When it is 1, Load finds the
''' newest level-6 branch whose bno starts with the phone number and shows its name read-only, and
''' Submit writes that name back to the same row and sets DealerState to 3. In any other mode,
''' Submit checks the typed name and opens ConfirmPanel, and ConfirmButton sends a change-request
''' update and sets DealerState to 1. A successful write sets NameChanged to True, and the exit
''' button sets it to False.
''' </summary>
Public Class frm_대리점_이름_변경
    ''' <summary>
    ''' Set only by Load in mode 1. Submit's update in that mode depends on it, and it stays 0
    ''' otherwise.
    ''' </summary>
    Dim 신규대리점 As Long = 0
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.

        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes before the text is spliced into a quoted SQL literal,
    ''' so O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlEscape(value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub btn나가기_Click(sender As Object, e As EventArgs) Handles btn나가기.Click
        ' A False value tells whoever reads GlobalState that nothing was saved.
        GlobalState.NameChanged = False
        NameTextBox.Text = ""
        Me.Close()
    End Sub

    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        If GlobalState.DealerState = 1 Then
            GlobalState.SqlText = ""
            GlobalState.SqlText = "update t_branch set branch_name='"
            GlobalState.SqlText = GlobalState.SqlText + SqlEscape(NameTextBox.Text) + "' where  branch_no = " & 신규대리점
            ' Only a return of -1 counts as failure. The form clears and closes whether or not the
            ' write worked.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                GlobalState.DealerState = 3
                GlobalState.NameChanged = True
            Else
                MsgBox("명령 수행에 실패했습니다. 네트워크 상태를 확인하시기 바랍니다.", MsgBoxStyle.Critical)
            End If
            NameTextBox.Text = ""
            Me.Close()
        Else
            ' A name of only spaces is refused before the word check runs.
            If NameTextBox.Text.Trim = "" Then
                MsgBox("변경할 대리점명을 입력하세요.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim 입회불가대리점 As String

            입회불가대리점 = NameTextBox.Text
            Dim isNa As Boolean = False
            ' The result is read from isNa afterwards. When it is True, no confirmation is shown.
            RecordLoader.RecordExists(입회불가대리점, isNa)
            If isNa = True Then
                MsgBox("입력한 내용에는 대리점과 관련없는 단어가 포함되어 있습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            NewNameLabel.Text = NameTextBox.Text

            ' Nothing is written yet. The update waits for ConfirmButton.
            ConfirmPanel.Visible = True
        End If
    End Sub


    Private Sub NameTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NameTextBox.KeyPress
        If e.KeyChar = "," Or
            e.KeyChar = "'" Or
            e.KeyChar = "." Or
            e.KeyChar = ":" Or
            e.KeyChar = ";" Or
            e.KeyChar = "=" Or
            e.KeyChar = "*" Or
            e.KeyChar = "+" Or
            e.KeyChar = "?" Or
            e.KeyChar = ")" Or
            e.KeyChar = "}" Or
            e.KeyChar = "]" Or
            e.KeyChar = "#" Or
            e.KeyChar = "" Or
            e.KeyChar = "" Or
            e.KeyChar = "" Then
            Beep()
            ' Setting KeyChar to Chr(0) swallows the rejected key, so it never reaches the box.
            e.KeyChar = Chr(0)
        End If


    End Sub

    Private Sub ConfirmButton_Click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        ' The checkbox state becomes "Y" or "N" for the statement below.
        Dim 지역사용 As String = "N"
        If RegionUseCheckBox.Checked = True Then
            지역사용 = "Y"
        Else
            지역사용 = "N"
        End If
        GlobalState.SqlText = ""
        GlobalState.SqlText = "SET SQL_SAFE_UPDATES = 0;  update t_branch set branch_name='변경요청 : " & GlobalState.전화번호 & ":"
        GlobalState.SqlText = GlobalState.SqlText & "" & SqlEscape(NameTextBox.Text) & "-외' where branch_no = " & 지역사용 & ";"
        GlobalState.SqlText = GlobalState.SqlText & "" & GlobalState.전화번호 & "" & SqlEscape(NameTextBox.Text.Trim) & "" & GlobalState.전화번호 & ""

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
            ' A later Load of this form opens in apply mode.
            GlobalState.DealerState = 1
            GlobalState.NameChanged = True
        Else
            MsgBox("명령 수행에 실패했습니다. 네트워크 상태를 확인하시기 바랍니다.", MsgBoxStyle.Critical)
        End If
        NameTextBox.Text = ""
        Me.Close()
        ConfirmPanel.Visible = False
    End Sub

    Private Sub ConfirmCancelButton_Click(sender As Object, e As EventArgs) Handles ConfirmCancelButton.Click
        ' Only the panel is hidden, and the typed name stays in the box for editing.
        ConfirmPanel.Visible = False
    End Sub

    Private Sub frm_대리점_이름_변경_Load(sender As Object, e As EventArgs) Handles Me.Load
        If GlobalState.DealerState = 1 Then
            SubmitButton.Text = "적용하기"
            Dim 대리점선택 As SqlConnection
            Dim rd As SqlDataReader = Nothing
            대리점선택 = New SqlConnection
            Dim 쿼리문 As String
            Dim getname As String = ""
            쿼리문 = "select distinct max(branch_no) from t_branch"
            쿼리문 = 쿼리문 & " where branch_lev=6 and bno like '" & GlobalState.전화번호 & "%'"
            신규대리점 = Long.Parse("0" & ServerRegistry.Server01.GetOneValue(쿼리문))
            쿼리문 = "select distinct branch_name from t_branch"
            쿼리문 = 쿼리문 & " where branch_no=" & 신규대리점
            getname = ServerRegistry.Server01.GetOneValue(쿼리문)
            NameTextBox.Text = getname
            ' Because the box is locked, Submit saves the fetched name unchanged.
            NameTextBox.Enabled = False
        Else
            NameTextBox.Enabled = True
            SubmitButton.Text = "향후변경신청"
        End If
        ' Shown in both modes.
        DealerNameLabel.Text = GlobalState.대리점명
    End Sub
End Class
End Namespace

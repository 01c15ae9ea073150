' The login check that the branch screen opens before it runs the start process: it shows the manager
' code, the password and the user information for editing, and on confirmation hands the edited values back
' and sets GlobalState.g_confirmed, as its caller in Frm_0_0_2_대리점관리_2025_07 expects.

Namespace ZENNENO
Public Class Frm_LoginCheck
    Inherits System.Windows.Forms.Form

    Friend WithEvents ManagerTextBox As New TextBox()
    Friend WithEvents PasswordTextBox As New TextBox()
    Friend WithEvents UserInfoTextBox As New TextBox()
    Friend WithEvents OkButton As New Button()
    Friend WithEvents CloseButton As New Button()

    Public Sub New()
        Dim y As Integer = 12
        For Each box As TextBox In New TextBox() {ManagerTextBox, PasswordTextBox, UserInfoTextBox}
            box.Location = New Point(12, y)
            box.Size = New Size(260, 21)
            Controls.Add(box)
            y += 30
        Next
        PasswordTextBox.UseSystemPasswordChar = True
        OkButton.Text = "확인"
        OkButton.Location = New Point(116, y)
        CloseButton.Text = "닫기"
        CloseButton.Location = New Point(197, y)
        Controls.Add(OkButton)
        Controls.Add(CloseButton)
        AcceptButton = OkButton
        ClientSize = New Size(284, y + 36)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "로그인 확인"
    End Sub

    Public Sub 시작(ByRef 관리자 As String, ByRef 암호 As String, ByRef 사용자정보 As String)
        ManagerTextBox.Text = 관리자
        PasswordTextBox.Text = 암호
        UserInfoTextBox.Text = 사용자정보
        If ShowDialog() = DialogResult.OK Then
            관리자 = ManagerTextBox.Text
            암호 = PasswordTextBox.Text
            사용자정보 = UserInfoTextBox.Text
            AppGlobals.GlobalState.g_confirmed = True
        End If
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        DialogResult = DialogResult.OK
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
End Namespace

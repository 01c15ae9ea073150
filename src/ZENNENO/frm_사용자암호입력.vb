' Collects a password into the shared AppGlobals.GlobalState.작업암호 and closes the form when Button1
' is clicked or Enter is pressed. On load, labels reflect the shared error and authentication
' counters. The Activated handler flips 최초로드여부 each time, so the clear-and-focus runs only on
' alternate activations.
Namespace ZENNENO
Public Class frm_사용자암호입력
    Private 최초로드여부 As Boolean = False
    Public Sub 암호입력완료()

        ' The text is stored in global state before the box is cleared, so code that shows this
        ' form reads it after Close.
        AppGlobals.GlobalState.작업암호 = txt암호.Text
        txt암호.Text = ""
        txt암호.Focus()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        암호입력완료()
    End Sub

    Private Sub frm_사용자암호입력_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Show()

        If Me.최초로드여부 = True Then
            Me.최초로드여부 = False
            Return
        End If

        Me.최초로드여부 = True
        txt암호.Text = ""
        txt암호.Focus()
        ' Keeps requesting focus until the box reports that it has it.
        Do While (txt암호.Focused = False)

            txt암호.Focus()
        Loop

    End Sub

    Private Sub txt암호_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt암호.KeyPress
        ' Enter arrives as a carriage return (character 13), which equals Keys.Return.
        If e.KeyChar = Chr(Keys.Return) Then
            암호입력완료()
        End If

    End Sub


    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    Private Sub frm_사용자암호입력_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.lab처리상점갯수.Text = ""

        ' For example, an error count of 3 shows the contact message, while 2 still shows the
        ' normal prompt.
        If AppGlobals.GlobalState.암호오류횟수 > 2 Then
            Me.Lab_암호입력하세요.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
            Me.Lab_암호입력하세요.Text = "통제실로 문의 바랍니다"
        Else
            Me.Lab_암호입력하세요.BackColor = System.Drawing.Color.FromArgb(255, 255, 230)
            Me.Lab_암호입력하세요.Text = "암호를 입력하세요"
        End If


        If AppGlobals.GlobalState.인증횟수 > 1 Then
            Select Case AppGlobals.GlobalState.암호오류횟수
                Case 0
                ' A count of 0 leaves the label blank, counts 1 and 3 use the first wording, and 2
                ' or 4 and above use the second.
                Case 1, 3
                    Me.lab처리상점갯수.Text = "(" & AppGlobals.GlobalState.인증횟수 & "사용자인원,중복인증없습니다)"
                Case Else
                    Me.lab처리상점갯수.Text = "(" & AppGlobals.GlobalState.인증횟수 & "사용자인원,인증가능)"
            End Select
        End If

        txt암호.Text = ""
        txt암호.Focus()
    End Sub
End Class
End Namespace

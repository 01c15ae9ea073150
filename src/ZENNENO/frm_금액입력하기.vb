' Gets an amount from the user and reports the result through the shared AppGlobals.GlobalState:
' the cancelled flag starts out set and is cleared only when the entry is confirmed, when the
' amount is also stored.
Namespace ZENNENO
Public Class frm_금액입력하기
    Private Sub frm_금액입력하기_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt금액.Text = ""
        ' Preset to cancelled, so closing the form any way other than 금액입력확인 reads as a cancel to
        ' callers.
        AppGlobals.GlobalState.AmountInputCancelled = True
        txt금액.Focus()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        금액입력확인()
    End Sub
    Public Sub 금액입력확인()
        AppGlobals.GlobalState.AmountInputCancelled = False
        ' Val returns 0 for empty or non-numeric text, so a blank confirmed entry stores 0.
        AppGlobals.GlobalState.InputAmount = Val(txt금액.TextNoComma)
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AppGlobals.GlobalState.AmountInputCancelled = True
        Me.Close()
    End Sub
    Private Sub txt금액_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt금액.KeyPress
    End Sub
    Private Sub txt금액_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt금액.TextChanged
    End Sub
End Class
End Namespace

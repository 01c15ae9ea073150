' Closes the form when the btn확인 button is clicked, with nothing saved first.
Namespace ZENNENO
Public Class frm_배정담당

    Private Sub btn확인_Click(sender As System.Object, e As System.EventArgs) Handles btn확인.Click
        Me.Close()
    End Sub
End Class
End Namespace

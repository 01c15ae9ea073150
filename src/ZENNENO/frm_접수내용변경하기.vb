' Declares a form class whose Load event handler runs but performs no work.
Namespace ZENNENO
Public Class frm_접수내용변경하기

    Private Sub frm_접수내용변경하기_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace

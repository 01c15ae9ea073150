Namespace ZENNENO
Public Class Form1

    Public Sub New()
        InitializeComponent()
    End Sub

    Private rand As New Random()

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Static keeps the click count between clicks on this form, so each tray box gets the next
        ' number, starting at 1.
        Static count As Integer = 0
        count += 1

        ' Second argument cycles test1, test2, test3; count 4 gives test2.
        Dim x = New TrayBoxForm(0, "test" & ((count Mod 3) + 1), "전용ID" & count, count)
        ' Show is modeless, so every click opens one more window.
        x.Show()

    End Sub
End Class
End Namespace

Namespace ZENNENO
Public Class frm_8_주의사항

    ' The consent text that the load shows; no file of the program sets it.
    Public argLine As String = ""

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Label 텍스트 설정
        lab_개인정보동의.Text = argLine
    End Sub

    ''' <summary>
    ''' Closing the window is the only acceptance step; no result or flag is recorded.
    ''' </summary>
    Private Sub Btn_주의사항_Click(sender As Object, e As EventArgs) Handles Btn_주의사항.Click
        Me.Close()
    End Sub
End Class
End Namespace

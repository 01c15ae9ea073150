' On load, fills R_txt from GlobalState.P_UrlTxt and sends the www_공지 browser to the address held
' in GlobalState.U_Msg; Btn_닫기 closes the form.
Imports System.Web
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports AppGlobals

Namespace ZENNENO
Public Class FRM_0_Url공지전달

    Private Sub FRM_0_Url공지전달_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        R_txt.Text = GlobalState.P_UrlTxt
        Call urlnavigate()
    End Sub

    Private Sub urlnavigate()
        Dim url As String = GlobalState.U_Msg
        ' WebBrowser 컨트롤을 사용하여 해당 URL로 이동합니다.
        Try
            Me.www_공지.Navigate(url)
        Catch ex As Exception
            MessageBox.Show("URL 네비게이션 실패: " & ex.Message)
        End Try
    End Sub

    Private Sub Btn_닫기_Click(sender As Object, e As EventArgs) Handles Btn_닫기.Click
        Me.Close()
    End Sub
End Class
End Namespace

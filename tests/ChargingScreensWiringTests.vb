' Tests of the charging screens' handlers: each job is run through the control
' that runs it, on the screen opened as the program opens it, after a good login.
' Needs a display (xvfb-run). The shared pieces (ScreenKit) are in AccountsStatsTests.vb.
Imports System.Windows.Forms

' The PG card registration screen (frm_카드_충전_올랫_2020, reached through its default instance):
' its 변경반영 button (btn신청하기_V) runs the entry check 자료변수입력점검, which asks to confirm.
<Collection("Screens")>
Public Class CardPgRegistrationSubmitTests

    <Fact>
    Public Sub TheApplyButtonRunsTheEntryCheckWhichAsksToConfirmAndTheScreenStays()
        AfterLogin()
        AppGlobals.GlobalState.StoreName = "Test Store"
        AppGlobals.GlobalState.StoreBizNumber = "1234567890"
        Dim form As ZENNENO.frm_카드_충전_올랫_2020 = DefaultInstance(Of ZENNENO.frm_카드_충전_올랫_2020)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal("Test Store", form.BusinessNameBox.Text)
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.SubmitButton.PerformClick()))
            Assert.Equal("업체코드 입력한후 검색창열림을 클릭하십시요!", Shown(0))
            Assert.True(form.Visible)
            Assert.Equal(1, Answering(DialogResult.Cancel, Sub() form.SubmitButton.PerformClick()))
            Assert.False(form.IsDisposed)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class

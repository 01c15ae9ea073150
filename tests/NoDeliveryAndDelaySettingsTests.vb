' The store's no-delivery areas, which the main screen shows inside its own detail panel
' (frm_0_0대리점관리자용.FormResetAndBalanceDisplay.vb OnToggleOverlayClick: frm_배달불가동설정.배달불가동_설정_시작(), its PictureBox3
' panel into the detail panel); a plain form stands for that panel. (The delay settings, which it shows
' the same way, are in OuterScreensTests.vb: DelaySettingsTests.) Needs stubs/start-services running
' (the SQL Server replacement on 127.0.0.1:1433) and a display (xvfb-run). The shared pieces are in
' BranchAndFareSettingsTests.vb and AccountsStatsTests.vb.
Imports System.Data
Imports System.Windows.Forms

<Collection("Screens")>
Public Class NoDeliveryAndDelaySettingsTests
    Inherits BranchFareScreenTests

    ' The store's deliverable dongs are listed with check boxes; clearing the dong search brings back
    ' the whole list, select-all ticks them all and names them in the note, and setting them saves the
    ' ticked ones as no-delivery dongs, which stay ticked when the list is read again.
    <Fact>
    Public Sub TheDongSearchIsCleared_SelectAllTicksTheDongs_SettingSavesTheTickedOnes()
        AfterLogin()
        Dim store As String = Unique("ST")
        AppGlobals.GlobalState.DatabaseName = store
        For Each dong As String In {"가동", "나동", "다동"}
            Exec("insert into t_상점 (상점코드, 배달가능동) values (@p0, @p1)", store, dong)
        Next
        Dim form As ZENNENO.frm_0_설정_상점_배달불가설정_거리요금제설정2020 = ZENNENO.FormAliases.frm_배달불가동설정
        Dim host As New Form   ' stands for the main screen's detail panel
        Try
            form.PictureBox3.Parent = host
            host.Show()
            ' 배달불가동_설정_시작 loads the lists, then sizes the main screen's panel, which a test
            ' cannot create; its loads are run here.
            CountMessages(Sub()
                              form.배달가능동_읽어오기()
                              form.대리점_상점읽기()
                          End Sub)
            Assert.Equal(3, form.StoreGrid.RowCount)

            form.SearchBox.Text = "나"
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.SearchBox, New Object() {New KeyEventArgs(Keys.D)})
            Assert.Equal(1, form.StoreGrid.RowCount)
            form.CloseButton.PerformClick()
            Assert.Equal("", form.SearchBox.Text)
            Assert.Equal({"가동", "나동", "다동"}, form.StoreGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(1).Value)).ToArray())

            form.NextButton.PerformClick()   ' the first click clears every tick
            form.NextButton.PerformClick()
            Assert.Equal({True, True, True}, form.StoreGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CBool(row.Cells(0).Value)).ToArray())
            Assert.Equal("가동, 나동, 다동", form.NoteBox.Text)

            ' Setting them saves one no-delivery row a ticked dong, and the list read again keeps them ticked.
            form.StoreGrid.Rows(1).Cells(0).Value = False
            Assert.Equal(2, CountMessages(Sub() form.ResetButton.PerformClick(), DialogResult.Yes))
            Assert.Equal({"가동", "다동"}, Rows("select 거리 from t_배달지역설정_거리_시간 where 상점코드 = @p0 order by 거리", store).Rows.Cast(Of DataRow)().Select(Function(row) CStr(row(0))).ToArray())
            Assert.Equal({True, False, True}, form.StoreGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CBool(row.Cells(0).Value)).ToArray())
            Assert.Equal("가동,다동", form.NoteBox.Text)
        Finally
            host.Dispose()
            form.Dispose()
            Exec("delete from t_상점 where 상점코드 = @p0", store)
            Exec("delete from t_배달지역설정_거리_시간 where 상점코드 = @p0", store)
            Exec("delete from t_배달지역설정_거리_시간_삭제 where 상점코드 = @p0", store)
        End Try
    End Sub

End Class

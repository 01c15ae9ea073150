' The tick of the one-second key timer of Frm_03_통계_상점기간별부가세합계내역, which the search
' box's KeyDown restarts on each key: it marks typing as paused and lets the KeyUp path run the search.
Namespace ZENNENO
Partial Public Class Frm_03_통계_상점기간별부가세합계내역

    Private Sub KeyInputTimer_Tick(sender As Object, e As EventArgs) Handles KeyInputTimer.Tick
        KeyInputTimer.Stop()
        keyIdle = True
        StoreSearchBox_KeyUp(StoreSearchBox, New KeyEventArgs(Keys.None))
    End Sub

End Class
End Namespace

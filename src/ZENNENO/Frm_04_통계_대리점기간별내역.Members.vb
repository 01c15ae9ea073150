' The tick of the one-second key timer of Frm_04_통계_대리점기간별내역, which the search box's
' KeyDown restarts on each key: it marks typing as paused and lets the KeyUp path run the search.
Namespace ZENNENO
Partial Public Class Frm_04_통계_대리점기간별내역

    Private Sub tim_키입력1초_Tick(sender As Object, e As EventArgs) Handles tim_키입력1초.Tick
        tim_키입력1초.Stop()
        검색어_더이상입력없음 = True
        txt_상점_상점검색_KeyUp(txt_상점_상점검색, New KeyEventArgs(Keys.None))
    End Sub

End Class
End Namespace

' Fills a read-only fare summary from shared state on load, storing the derived extra distance
' back into GlobalState, and closes on confirm.
Imports AppGlobals
Imports AppSession

Namespace ZENNENO
Public Class frm_거리요금설정내용

    Private Sub frm_거리요금설정내용_Load(sender As Object, e As EventArgs) Handles Me.Load
        num기본요금1.Text = CStr(GlobalState.payManWon)
        num기본거리1.Text = CStr(GlobalState.selKM)
        num초과거리.Text = CStr(GlobalState.addKM)

        If GlobalState.isOverWr Then
            num추가요금2.Text = CStr(GlobalState.addManWon2)
        Else
            num추가요금2.Text = CStr(0)
        End If

        ' Overwrites the shared addDist, so other code sees the new value once this form loads.
        GlobalState.addDist = GlobalState.maxDist - GlobalState.selKM

        If GlobalState.addKMSet > 0L Then
            num초과거리표시.Text = CStr(GlobalState.addDist)
            ' Rounds the charged steps up, so addDist 7 with addKM 3 gives (7+3-1)/3 = 3 steps
            ' times addManWon.
            num초과요금.Text = CStr(Int(CDbl(GlobalState.addDist + GlobalState.addKM - 1L) / CDbl(GlobalState.addKM)) * GlobalState.addManWon)
        Else
            num초과거리표시.Text = ""
            num초과요금.Text = ""
        End If

        ' The product is positive only when both values are nonzero with the same sign.
        If CommissionState.SettlementRound * CommissionState.SettlementLimit > 0 Then
            num할증금액.Text = CStr(CommissionState.SettlementLimit)
        End If
    End Sub

    Private Sub btn확인_Click(sender As Object, e As EventArgs) Handles btn확인.Click
        Me.Close()
    End Sub
End Class
End Namespace

' Dialog that asks for a new price for the zone in g금액설정구역, showing its current price, and hands
' the result back only through the globals g금액설정선택 and g금액설정금액, which the caller reads after it
' closes.
Imports AppGlobals

Namespace ZENNENO
Public Class Frm_구역요금_변경
    Private Sub Frm_구역요금_변경_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        txt설정금액.Focus()
    End Sub

    Private Sub Frm_구역요금_변경_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim newTop = 0
        Dim newLeft = 0
        '입출차 화면의 위치 참조
        If gVs200TypeChk = 1 Then
            newTop = frm_입출차_Vs200.Top + 120
            newLeft = frm_입출차_Vs200.Width - 326 - 170
            Me.Top = newTop
            Me.Left = newLeft
        Else
            newTop = frm_입출차.Top + 220
            newLeft = frm_입출차.Width - 326 - 170
            Me.Top = newTop
            Me.Left = newLeft
        End If

        Me.Focus()
        Lab현재설정.Text = g금액설정구역 & "구역 설정가격은 " & Format(g금액설정금액, "###,###,###")
        lab구역.Text = g금액설정구역 & "구역 가격"
        txt설정금액.Text = ""
        txt설정금액.Focus()
    End Sub

    Private Sub btn설정취소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn설정취소.Click
        g금액설정선택 = False
        Me.Close()
    End Sub

    Private Sub btn설정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn설정.Click
        ' An empty entry counts as a cancel, so g금액설정금액 keeps its old value.
        If txt설정금액.TextNoComma = "" Then
            g금액설정선택 = False
            Me.Close()
            Exit Sub
        End If
        g금액설정선택 = True
        ' The comma-free text is converted, so an entry of "15,000" stores 15000.
        g금액설정금액 = CLng(txt설정금액.TextNoComma)
        Me.Close()
    End Sub


End Class
End Namespace

' Collects an extra delivery note and a payment flag, then hands the result back through
' GlobalState fields. On load it shows the area text and amount taken from GlobalState. The
' store-call button sets 리턴값 to 2, and the card-call button sets it to 1 and opens the card amount
' dialog. KeyIn금액 stays True until a button completes, so any other close makes frm_Close reset
' 리턴값, 배달추가내역 and 결제금액.
Imports AppGlobals

Namespace ZENNENO
Public Class frm_배달추가내역
    ''' <summary>
    ''' False only after a button has finished, which tells frm_Close to keep the results it wrote.
    ''' </summary>
    Dim KeyIn금액 As Boolean = True
    Sub New()

        ' 이 호출은 디자인 도우미(Windows Form 디자이너 또는 COM 구성요소 디자이너.)에 반드시 필요합니다.
        InitializeComponent()

    End Sub
    Private Sub frm_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If KeyIn금액 Then
            GlobalState.리턴값 = 0
            GlobalState.배달추가내역 = ""
            GlobalState.결제금액 = 0
        End If
    End Sub


    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GlobalState.리턴값 = 0
        DeliveryAreaLabel.Text = GlobalState.배달추가내역
        AmountLabel.Text = Format(GlobalState.결제금액, "0")
        ExtraContentBox.Text = ""
        CouponCheck.Checked = False
        PrepayCheck.Checked = False
        KeyIn금액 = True
        ' When DelayLevel exceeds 99, the form reports the shortfall and closes at once, and
        ' frm_Close then clears the results.
        If GlobalState.DelayLevel > 99 Then
            MsgBox("입력 수량이 부족합니다. 수량추가는 관리자에게 요청하십시요", MsgBoxStyle.Critical)
            KeyIn금액 = True
            Me.Close()
        End If

    End Sub

    Private Sub txt추가내용_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtraContentBox.GotFocus
        ExtraContentBox.Focus()
    End Sub

    Private Sub txt추가내용_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExtraContentBox.MouseDown
        ExtraContentBox.Focus()
    End Sub

    Private Sub txt금액_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txt금액_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ExtraContentBox.Focus()
    End Sub

    Private Sub chk선결제_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrepayCheck.MouseUp
        ' Checking prepay unchecks coupon, and the coupon handler does the reverse, so at most one
        ' is set by mouse; unchecking leaves the other box alone.
        If PrepayCheck.Checked Then
            CouponCheck.Checked = False
            Exit Sub
        End If


    End Sub

    Private Sub chk쿠폰결제_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CouponCheck.MouseUp
        If CouponCheck.Checked Then
            PrepayCheck.Checked = False
            Exit Sub
        End If

    End Sub

    Private Sub btn상점호출_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreCallButton.Click
        KeyIn금액 = False
        GlobalState.리턴값 = 2
        Dim oper As String = ""
        If PrepayCheck.Checked Then
            oper = " (선결제)"
        ElseIf CouponCheck.Checked Then
            oper = " (쿠폰결제)"
        End If
        ' Area "A", note " door " and prepay checked give "A, door (선결제)".
        GlobalState.배달추가내역 = DeliveryAreaLabel.Text & ", " & Trim(ExtraContentBox.Text) & oper
        ' Notes longer than 180 characters are cut to the first 180 before the form closes.
        If Len(GlobalState.배달추가내역) > 180 Then
            GlobalState.배달추가내역 = Mid(GlobalState.배달추가내역, 1, 180)
            MsgBox("메모 길이 이상 입력하지 마십시오. 자동으로 삭제 됩니다.", MsgBoxStyle.Critical)
        End If
        Me.Close()
    End Sub
    Private Sub btn카드호출_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardCallButton.Click
        GlobalState.리턴값 = 1
        KeyIn금액 = False
        Dim oper As String = ""
        If PrepayCheck.Checked Then
            oper = " (선결제)"
        ElseIf CouponCheck.Checked Then
            oper = " (쿠폰결제)"
        End If

        GlobalState.배달추가내역 = DeliveryAreaLabel.Text & "의 추가 " & Trim(ExtraContentBox.Text) & oper
        ' Both fields are reset before the dialog opens, so an earlier confirmation cannot pass
        ' the check below.
        GlobalState.PaymentAmount = 0
        GlobalState.IsConfirmed = False

        frm_카드결제금액입력.ShowDialog()
        ' If the card dialog is not confirmed, KeyIn금액 goes back to True and the form stays open
        ' for another try.
        If Not GlobalState.IsConfirmed Then
            KeyIn금액 = True
            GoTo bye
        End If

        Me.Close()
bye:
    End Sub

    Private Sub chk쿠폰결제_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouponCheck.CheckedChanged

    End Sub
End Class
End Namespace

' Collects an amount through an on-screen numeric keypad and passes it back through shared
' AppGlobals.GlobalState fields, not through a return value. Keypad and increment buttons edit the
' text box, and each change re-checks whether the confirm button is allowed. Confirming stores the
' parsed amount with a true flag before closing; cancelling clears the flag and closes.
Imports CefSharp
Imports System.Windows.Forms
Imports System.Drawing.Color
Imports System.IO.Ports
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CefSharp.WinForms
Imports System.Drawing.Printing


Namespace ZENNENO
Public Class frm_카드결제요청금액변경_201512

    Dim 전역가격설정값 As Long
    Public Sub New()

        MyBase.New

        '디자이너르 호출합니다.
        '초기화를 아래에 추가하십시오.
        전역가격설정값 = 0
        InitializeComponent()
    End Sub

    Private Sub frm_카드결제요청금액변경_201512_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.p숫자버턴.Visible = True

        Me.Focus()


        Me.txt결제금액.Text = ""
        Me.txt결제금액.Focus()

        ' Load resets the shared result fields so values from an earlier opening of this form
        ' never carry over.
        AppGlobals.GlobalState.IsConfirmed = False
        Me.Label1.Text = Format(AppGlobals.GlobalState.가격설정시작전금액, StringTable.StringTable.GetResourceString(1412820))
        AppGlobals.GlobalState.가격설정금액값 = 0
        전역가격설정값 = 0
        AppGlobals.GlobalState.key패드확인0_예1 = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles lab도착시간변경취소.Click
        AppGlobals.GlobalState.key패드확인0_예1 = False
        Me.Close()
    End Sub

    Private Sub btn적용_Click(sender As Object, e As EventArgs) Handles btn_카드결제요청금액변경설정.Click
        Dim rtn As Long
        AppGlobals.GlobalState.key패드확인0_예1 = True

        ' Val parses the leading number, so empty text gives 0 and "12000" gives 12000.
        rtn = Val(txt결제금액.TextNoComma)
        AppGlobals.GlobalState.가격설정금액값 = rtn

        Me.Close()
    End Sub

    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTN5.Click, BTN3.Click, BTN6.Click, BTN7.Click, BTN9.Click, BTN8.Click, BTN0.Click, BTN4.Click, btn000.Click, BTN1.Click, BTN2.Click
        ' Appends the value read by name from the clicked button onto the current digits, so "12"
        ' followed by a button returning "3" becomes "123".
        Me.txt결제금액.Text = txt결제금액.TextNoComma.Trim() & CallByName(sender, StringTable.StringTable.GetResourceString(1412844), CallType.Get)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnBk.Click
        Dim 금액길이 As Integer
        금액길이 = 0
        금액길이 = Len(txt결제금액.TextNoComma)

        ' Works like backspace: empty text is left alone, one character clears it, and "1234"
        ' becomes "123".
        If 금액길이 > 0 Then
            If 금액길이 = 1 Then
                Me.txt결제금액.Text = ""
            Else
                Me.txt결제금액.Text = Mid(txt결제금액.TextNoComma.Trim(), 1, Len(txt결제금액.TextNoComma) - 1)
            End If
        End If

    End Sub


    Private Sub lab적용_Click(sender As Object, e As EventArgs)
        Dim rtn As Long
        ' Uses the IsConfirmed and PaymentAmount pair instead of the flag and amount the main
        ' confirm button sets.
        AppGlobals.GlobalState.IsConfirmed = True

        rtn = Val(txt결제금액.TextNoComma)
        AppGlobals.GlobalState.PaymentAmount = rtn
        화면원래대로돌리기()

        Me.Close()
    End Sub

    Private Sub lab적용취소_Click(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.IsConfirmed = False
        AppGlobals.GlobalState.PaymentAmount = 0
        화면원래대로돌리기()
        Me.Close()
    End Sub


    Public Sub 화면원래대로돌리기()

        '프로그램 원복

    End Sub

    Private Sub txt결제금액_TextChanged(sender As Object, e As EventArgs) Handles txt결제금액.TextChanged

        ' Only in mode 1 is the confirm button gated: 100 disables it and 101 enables it, while
        ' other modes leave its state unchanged.
        If AppGlobals.GlobalState.PrepaidMode = 1 Then
            If Val(txt결제금액.TextNoComma) > 100 Then
                Me.btn_카드결제요청금액변경설정.Enabled = True
            Else
                Me.btn_카드결제요청금액변경설정.Enabled = False
            End If
        End If

    End Sub


    Private Sub lab우천시간10시간_Click(sender As Object, e As EventArgs)
        ' Adds a fixed step to the parsed amount, for example 2500 becomes 12500.
        Me.txt결제금액.Text = Val(txt결제금액.TextNoComma) + 10000
    End Sub


    Private Sub lab중도입실10시간_Click(sender As Object, e As EventArgs)
        Me.txt결제금액.Text = Val(txt결제금액.TextNoComma) + 5000
    End Sub

    Private Sub lab우천시간1시간_Click(sender As Object, e As EventArgs)
        Me.txt결제금액.Text = Val(txt결제금액.TextNoComma) + 1000
    End Sub

    Private Sub lab이용시간10시간_Click(sender As Object, e As EventArgs)
        Me.txt결제금액.Text = Val(txt결제금액.TextNoComma) + 100
    End Sub

End Class
End Namespace

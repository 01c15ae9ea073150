' Dialog for nudging a bus arrival time forward or back by whole minutes, then confirming or
' cancelling. It reads the scheduled time and base delay from shared values not declared in this
' class, keeps the running adjustment in the shared 조절시간Min, and records the user's choice in
' 변경된도착시간확인 before closing.
Imports AppGlobals

Namespace ZENNENO
Public Class frm_도착시간변경
    Dim BusArrivalTime As Date
    Dim BusDelayTime As Date


    Private Sub 초기화시간표시하기_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        초기화시간표시하기()
    End Sub
    Public Sub 시간연장하기()
        ' Shown time is scheduled plus base plus adjustment: base 10 and two 5-minute clicks give
        ' 20 minutes past the scheduled time. Decrement buttons can drive the adjustment negative,
        ' with no lower bound.
        BusDelayTime = DateAdd(DateInterval.Minute, (원래시간Min + 조절시간Min), 도착예정시간)
        lab도착시간.Text = Format(BusDelayTime, "yyyy-MM-dd HH:mm:ss") + "    +" + CStr(원래시간Min + 조절시간Min) + ""
        lab도착지연시간.Text = CStr(원래시간Min + 조절시간Min) + "  분+"
    End Sub
    Dim iCnt As Integer = 0
    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Private Sub btn_도착시간변경설정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_도착시간변경설정.Click
        변경된도착시간확인 = True
        Me.Close()
    End Sub

    Private Sub btn1분연장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1분연장.Click
        조절시간Min = 조절시간Min + 1
        시간연장하기()

    End Sub

    Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click
        초기화시간표시하기()
    End Sub
    Public Sub 초기화시간표시하기()
        BusArrivalTime = 도착예정시간
        조절시간Min = 0
        BusDelayTime = DateAdd(DateInterval.Minute, 원래시간Min, 도착예정시간)
        lab원래시간.Text = Format(BusDelayTime, "yyyy-MM-dd HH:mm:ss") + "  " + CStr(원래시간Min) + "min"
        lab도착시간.Text = Format(BusDelayTime, "yyyy-MM-dd HH:mm:ss") + "    " + CStr(원래시간Min) + "min"
        lab도착지연시간.Text = CStr(원래시간Min + 조절시간Min) + "min"
    End Sub

    Private Sub btn5분연장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5분연장.Click
        조절시간Min = 조절시간Min + 5
        시간연장하기()
    End Sub

    Private Sub btn1분감소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1분감소.Click
        조절시간Min = 조절시간Min - 1
        시간연장하기()
    End Sub

    Private Sub btn5뷴감소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5뷴감소.Click
        조절시간Min = 조절시간Min - 5

        시간연장하기()
    End Sub

    Private Sub lab도착시간변경취소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab도착시간변경취소.Click
        변경된도착시간확인 = False
        Me.Close()
    End Sub
End Class
End Namespace

Namespace ZENNENO
Public Class TrayBoxFormBottom

    ' The form will be forced on top of all other windows except for other
    ' instances of TrayBoxForm.
    ' Notifications will be displayed at the bottom-right corner of the screen.
    ' Notifications can be closed before their time has elapsed by clicking the X
    Private animator As TrayBoxAnimator

    Private hWndFocus As IntPtr
    Private Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal p0 As IntPtr) As Boolean

    Private dontAutoFocus As Boolean
    Private autoClose As Boolean

    ' create a protected list of all instances of this control
    Private Shared instances As New List(Of WeakReference)

    Public Sub New(ByVal lifeTime As Integer, ByVal message As String)
        ' Add this instance to the static list of instances
        SyncLock instances
            instances.Add(New WeakReference(Me))
        End SyncLock

        ' control auto-focus
        ' ALWAYS auto-focus by default, to prevent misdirected input (user clicks on text field, but text goes to hidden popup)
        dontAutoFocus = False
        autoClose = False

        InitializeComponent()

        ' Timer.Interval is in milliseconds, so 5000 closes after about 5 s; zero or negative
        ' means the pop-up never closes itself.
        If lifeTime <= 0 Then
            autoClose = False
            lifeTimer.Stop()
        Else
            autoClose = True
            lifeTimer.Interval = lifeTime
        End If

    End Sub

    ''' <summary>
    ''' Shadows, not Overrides: only a call through a TrayBoxFormBottom reference records the
    ''' foreground window, which must happen before the form is shown.
    ''' </summary>
    Public Shadows Sub Show()
        hWndFocus = GetForegroundWindow()
        MyBase.Show()
    End Sub

    Private Sub TrayBoxForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Blue as both back colour and transparency key makes the form background see-through, so
        ' only the images show.
        Me.TransparencyKey = System.Drawing.Color.Blue       '2019.12.03 추가
        Me.BackColor = System.Drawing.Color.Blue '2019.12.17 추가
        Me.Tag = "1"
        ' Step 1: Position

        '' position this window at the bottom-right corner of the screen
        Me.Location = New Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 5, (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Bottom) - Me.Height - 5)

        ' push all other open notifications UP by the height of this notification (which entirely conceals
        ' all open notifications)
        For Each otherForm As Form In TrayBoxForm.openForms
            ' Each open pop-up moves up by this height plus a 5 px gap, e.g. 59 + 5 = 64 px at
            ' design size.
            otherForm.Top -= Me.Height + 5
        Next

        ' Step 2: Z-Order
        ' Add this form to the list of open forms
        TrayBoxForm.openForms.Add(Me)

        ' The lifetime starts at first display, not at construction.
        If (autoClose = False) Then
            lifeTimer.Stop()
        Else
            lifeTimer.Start()
        End If

    End Sub

    ''' <summary>
    ''' Until Shown sets dontAutoFocus, activation hands focus back to the window recorded in Show;
    ''' later activations keep focus here.
    ''' </summary>
    Private Sub TrayBoxForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Not dontAutoFocus Then
            ' re-activate the old foreground window (this one will have focus automatically)
            SetForegroundWindow(hWndFocus)
        End If
    End Sub

    Private Sub TrayBoxForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' only allow auto-focusing AFTER this window has been created and shown, to prevent bugs
        dontAutoFocus = True
    End Sub


    ''' <summary>
    ''' Forms listed before this one were opened earlier and sit higher, so each moves down by
    ''' Height + 5 to close the gap this form leaves.
    ''' </summary>
    Private Sub TrayBoxForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' pull all forms BELOW this one UP to fill the empty space
        For Each otherForm As Form In TrayBoxForm.openForms
            If otherForm Is Me Then Exit For
            otherForm.Top += Me.Height + 5
        Next

        ' Removed only after the loop, because changing the list while For Each walks it would
        ' throw.
        TrayBoxForm.openForms.Remove(Me)
    End Sub

    Private Sub RunTimer(ByVal sender As Object, ByVal e As EventArgs) Handles lifeTimer.Tick

        If Not autoClose Then
            lifeTimer.Stop()
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub CloseAll()

        TrayBoxForm.CloseAll()

    End Sub


    ' Button event handlers: Mouseenter, MouseLeave, Click
    Private Sub StartTimerMOUSEDOWN(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picButtonOff.MouseEnter
        ' Both button images share one place and size, so sending the Off image back reveals the
        ' On image.
        picButtonOff.SendToBack()
        timerCheckLeave.Start()
    End Sub


    Private Sub stopTimerMOUSEUP(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picButtonOn.MouseLeave
        ' While the close mark is shown the cursor is over it, so the hover image stays.
        If picX.Visible = False Then
            picButtonOn.SendToBack()

        End If
    End Sub


    Private Sub ON_MOUSEMOVE(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picButtonOn.MouseMove
        Dim xPos As Integer = e.X
        Dim yPos As Integer = e.Y
        ' picX and picButtonOn both sit in the form at 0,0, so the mouse point needs no
        ' conversion; edges count as inside.
        If xPos >= picX.Location.X And xPos <= picX.Location.X + picX.Width Then
            If yPos >= picX.Location.Y And yPos <= picX.Location.Y + picX.Height Then
                picX.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Every pop-up closes whatever ExecuteSQL returns.
    ''' </summary>
    Private Sub MouseEnterX(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.Click
        AppGlobals.GlobalState.SqlQuery = "in_out_gubun"
        AppGlobals.GlobalState.SqlQuery += ","
        AppGlobals.GlobalState.SqlQuery += "e_yyyymmdd" '출고요청일
        ' Single quotes are doubled before the name goes into the SQL text.
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + "," + Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") + "t_yyyymmdd" '출고지시일
        AppGlobals.GlobalState.SqlQuery += ",sHIt_SeqTime5836 AS In_Time"  '출고시간

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
        Else
        End If
        CloseAll()
    End Sub
    Private Sub MouseLeaveX(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.MouseLeave
        picX.Visible = False

    End Sub

    Private Sub MouseEnterOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.MouseEnter
        picButtonOff.SendToBack()
        timerCheckLeave.Start()

    End Sub


    Private Sub stopTimer()
        picX.Visible = False
        picButtonOn.SendToBack()
        timerCheckLeave.Stop()
    End Sub

    Private Sub checkIfMouseStillOverControl()
        Dim x As Integer = PointToClient(Cursor.Position).X
        Dim y As Integer = PointToClient(Cursor.Position).Y
        ' A point equal to Width or Height still counts as inside.
        If (x < 0 Or y < 0 Or Me.Width < x Or Me.Height < y) Then
            stopTimer()
        End If
    End Sub


    Private Sub timerCheckLeave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCheckLeave.Tick
        Dim x As Integer = PointToClient(Cursor.Position).X
        Dim y As Integer = PointToClient(Cursor.Position).Y
        If (x < 0 Or y < 0 Or Me.Width < x Or Me.Height < y) Then
            checkIfMouseStillOverControl()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles picButtonOff.Click, picButtonOn.Click
        '메시지 전송 화면 뜨게
        AppGlobals.GlobalState.SqlQuery = "Update TALMETRA_2_Corrugation_CrossaddTrend1_TB set Ot_0245 = '수동Crossedd완료' WHERE Y_3125 Not IN (SELECT DISTINCT Y_3100 FROM MILD3_TALMETRA_Magazine_WO "
        AppGlobals.GlobalState.SqlQuery += ""
        AppGlobals.GlobalState.SqlQuery += ""
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery + "" + Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") + " AND Y_3117 = '' ) AND LFID6LI19FF = 10 "
        AppGlobals.GlobalState.SqlQuery += ""

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
        Else
        End If

        '메시지 전송 화면 뜨게 전역변수 만들기
        CloseAll()

        AppGlobals.GlobalState.MessageTarget = ""
        AppGlobals.GlobalState.MessageRequested = False
        AppGlobals.GlobalState.MessageTarget = AppGlobals.GlobalState.DatabaseName

        AppGlobals.GlobalState.MessageRequested = True
        ' The dialog opens only when DatabaseName is not empty; otherwise the flags are reset.
        If (AppGlobals.GlobalState.MessageRequested And AppGlobals.GlobalState.MessageTarget <> "") Then
            AppGlobals.GlobalState.MessageDialogOpen = True
            AppGlobals.GlobalState.MessageMode = 1
            ' ShowDialog blocks, so the flags below are cleared only after the dialog closes.
            My.Forms.frm_1_메세지전송_240924.ShowDialog()
            AppGlobals.GlobalState.MessageTarget = ""
            AppGlobals.GlobalState.MessageRequested = False
            AppGlobals.GlobalState.MessageDialogOpen = False


        Else
            AppGlobals.GlobalState.MessageRequested = False
            AppGlobals.GlobalState.MessageTarget = ""
            AppGlobals.GlobalState.MessageDialogOpen = False
        End If


    End Sub
End Class
End Namespace

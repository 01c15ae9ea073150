Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class TrayBoxForm

    ''' <summary>
    ''' Shared by every popup, in the order they opened (oldest first), so each popup can move the
    ''' older ones when it opens and closes.
    ''' </summary>
    Public Shared openForms As New List(Of Form)

    Private static_bFB표시완료 As Boolean = False


    ' Create the animator object
    Private _animator As TrayBoxAnimator

    ' DLL Imports
    Private Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal p0 As IntPtr) As Boolean

    ' Private member variables
    Private _currentWindow As IntPtr
    Private _Lifetime_TimerEnable As Boolean = False
    Public Sub New(ByVal lifeTime As Integer _
                   , ByVal sName As String _
                   , ByVal message As String _
                   , ByVal L_Msg번호 As Long
                   )
        ' Initialize form components
        InitializeComponent()

        ' Determine Closing Time
        If lifeTime <= 0 Then

            ' A lifetime of zero or less means the popup stays until clicked; Timer.Interval
            ' rejects zero, so it is only set in the other branch.
            _Lifetime_TimerEnable = False
            Me.lifeTimer.Stop()

        Else
            _Lifetime_TimerEnable = True
            ' lifeTime is in milliseconds, since it becomes the Timer interval.
            Me.lifeTimer.Interval = lifeTime

        End If

        ' Set the form name

        Me.lblName.Text = sName

        ' Set the message text
        Me.lblMsg.Text = message

        ' Lable에 메시지 ID 넣기 - Tag로 해도 될것 같습니다만...
        Me.lab_NMsgID.Text = L_Msg번호

        ' Assign a tag so that traybox can tell different instances
        Me.Tag = sName

        ' Define the _animator object
        _animator = New TrayBoxAnimator(Me, TrayBoxAnimator.AnimationMethod.Slide, TrayBoxAnimator.AnimationDirection.Up, 100)

    End Sub
    Public Overloads Sub Show()

        ' Remember the window that has the focus, so that the traybox
        ' doesn't steal it from the user.
        _currentWindow = GetForegroundWindow()

        ' Call the Form's Show Method
        MyBase.Show()

    End Sub
    Private Sub TrayBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the traybox's backcolor
        Me.TransparencyKey = Color.Blue
        Me.BackColor = Color.Blue
        ' Ensure that a form with same name isn't
        ' already open
        For Each _form As Form In TrayBoxForm.openForms

            ' A null Tag is skipped so ToString cannot throw.
            If (_form.Tag Is Nothing) Then
            ElseIf _form.Tag.ToString.Equals("TrayBox") Then
                _form.Close()
                Exit For
            End If

        Next

        ' Position the window above the system tray
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 5, _
                                Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height - 5)

        ' Push the older windows up
        For Each _form As Form In TrayBoxForm.openForms
            With _form
                ' Each older popup moves up by this popup's height plus a 5 px gap. With a height
                ' of 100, that is 105 px per new popup.
                .Top = .Top - (Me.Height + 5)
            End With
        Next

        ' Add form to the collection
        TrayBoxForm.openForms.Add(Me)

        ' Start the timers
        If Not _Lifetime_TimerEnable Then
            Me.lifeTimer.Stop()
        Else
            Me.lifeTimer.Start()
        End If


    End Sub
    Private Sub TrayBox_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Set focus back on the working window
        If Not static_bFB표시완료 Then
            ' Focus is handed back only until Shown sets the flag; later activations, such as a
            ' click, keep focus here.
            SetForegroundWindow(_currentWindow)
        End If

    End Sub
    Private Sub TrayBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        static_bFB표시완료 = True

        ' Reverse the animation direction
        _animator.Direction = TrayBoxAnimator.AnimationDirection.Down

        ' Animate another form as the Calling TrayBox Disappears
        Dim _form As New TrayBoxFormBottom(0, "border")
        _form.Show()


    End Sub
    Private Sub TrayBox_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pull down the forms that were opened before this one
        For Each _form As Form In TrayBoxForm.openForms

            ' Only popups opened before this one sit above it, so the loop stops here and newer
            ' ones stay put. This must run before the Remove below, or the stop point is lost.
            If _form Is Me Then Exit For

            With _form
                .Top = .Top + (Me.Height + 5)
            End With

        Next

        ' Remove me from the collection
        TrayBoxForm.openForms.Remove(Me)

        ' Close other instances if we have only 1 Form on the list
        If TrayBoxForm.openForms.Count = 1 Then
            ' When a single popup remains after this one closes, it is closed too.
            TrayBoxForm.CloseAll()
        End If


    End Sub
    Private Sub lifeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lifeTimer.Tick

        'Always close after lifeTime[Set in Constructor]

        If Not _Lifetime_TimerEnable Then
            ' Stop the timer
            Me.lifeTimer.Stop()
            Exit Sub

        End If

        ' Close the form
        Me.Close()
    End Sub
    Public Shared Sub CloseAll()

        ' Closing a form fires FormClosed, which removes it from openForms and breaks the For
        ' Each. The exception is swallowed and the outer loop starts over until the list is empty.
        Do While TrayBoxForm.openForms.Count > 0

            Try

                For Each _form As Form In TrayBoxForm.openForms
                    _form.Close()
                Next

            Catch ex As Exception
            End Try

        Loop

    End Sub

    Public Shared Sub _CloseSameTag(ByVal sTag As String)
        Dim _bExist As Boolean = True
        ' Closing changes openForms, so each match ends the scan with Exit For, and the scan
        ' repeats until a full pass finds no match.
        While _bExist

            _bExist = False

            For Each _form As Form In TrayBoxForm.openForms
                If _form.Tag Is Nothing Then
                ElseIf _form.Tag.ToString.Equals(sTag) Then
                    _bExist = True
                    _form.Close()
                    Exit For
                End If
            Next

        End While
    End Sub


    Public Sub Msg_해당되는_메시지_읽은표시후_닫기(ByVal I_종류 As Integer)


        Dim L_No As Long = 0
        Dim STR_Lable텍스트 As String = ""


        ' Kind 3 takes its message ID from the global left by an earlier click. The other kinds
        ' read the number and sender shown on this popup.
        If I_종류 = 3 Then

            STR_Lable텍스트 = GlobalState.gr_STR_UPDATE_버전정보

            GlobalState.gr_STR_UPDATE_버전정보 = ""

        Else

            ' The label holds the Long passed to the constructor, so CLng gets back that number.
            L_No = CLng(Me.lab_NMsgID.Text)

            STR_Lable텍스트 = lblName.Text.Trim

            GlobalState.gr_STR_UPDATE_버전정보 = ""
            GlobalState.gr_bool_UpdateClick = False  '  20241114 추가

        End If

        ' DB 업데이트 및 메세지 창 닫기

        Select Case I_종류

            ' Kind 1, the close button, matches the row by number and leaves gr_bool_UpdateClick
            ' False, so no send is restarted.
            Case 1

                GlobalState.gr_STR_Query = " UPDATE 전표북2022 "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " SET "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " FB전송_결과수신 = '4' "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " WHERE L = " & L_No & " "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " AND PK_NO = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " AND F = '7' AND FG NOT IN ('32','35') "

            Case 2, 3

                GlobalState.gr_STR_Query = " UPDATE 전표북2022 "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " SET "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " FB전송_결과수신 = '4' "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " WHERE 메세지ID = '" & Replace(STR_Lable텍스트, "'", "''") & "' "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " AND PK_NO = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
                GlobalState.gr_STR_Query = GlobalState.gr_STR_Query & " AND F = '7' AND FG NOT IN ('32','35') "

                ' Kinds 2 and 3 leave the message ID and a flag behind so the caller can restart
                ' the pending send.
                GlobalState.gr_STR_UPDATE_버전정보 = STR_Lable텍스트
                GlobalState.gr_bool_UpdateClick = True

        End Select

        ' The popup closes whether or not the update succeeds.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gr_STR_Query) <> -1 Then
        Else
        End If

        Call CloseTray()

    End Sub

    Private Sub MSG_아래메시지로_변경()

        Dim I_종류 As Integer

        I_종류 = 2

        Msg_해당되는_메시지_읽은표시후_닫기(I_종류)

        ' Other popups with the same Tag, which is the sender name, are closed as well.
        _CloseSameTag(Me.Tag.ToString)


        ' The send timer starts only after a kind 2 or 3 click left a non-empty ID and no send is
        ' running. Otherwise all three globals are reset.
        If GlobalState.gr_bool_UpdateClick And Not GlobalState.gr_STR_UPDATE_버전정보 = "" Then


            If GlobalState.gr_bool_OnMsg_메세지전송중 Then
            Else

                My.Forms.frm_1_메세지전송_240924.timerSend.Start()

            End If

        Else

            GlobalState.gr_bool_UpdateClick = False
            GlobalState.gr_STR_UPDATE_버전정보 = ""
            GlobalState.gr_bool_OnMsg_메세지전송중 = False

        End If


    End Sub
    Public Sub MSG_선택_해당기사_닫기()

        Dim I_종류 As Integer

        I_종류 = 2

        Msg_해당되는_메시지_읽은표시후_닫기(I_종류)


        _CloseSameTag(Me.Tag.ToString)

    End Sub

    Private Sub CloseTray()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Putting picBack0 behind picBack1 shows the highlighted background. ResetImage swaps them
    ''' back.
    ''' </summary>
    Private Sub AnimateImage()

        ' Send image to the background
        Me.picBack0.SendToBack()

        ' Change the background 
        Me.lblName.BackColor = Color.FromArgb(127, 127, 127)
        ' 127 grey marks hover. ResetImage restores the 89 grey set in the designer.
        Me.lblMsg.BackColor = Me.lblName.BackColor

        ' Start the Tab Out Effect Timer
        timerCheckLeave.Start()

    End Sub
    Private Sub ResetImage()
        ' Hide the close button
        Me.picX.Visible = False

        ' Send image to the background
        Me.picBack1.SendToBack()

        ' Change the background
        Me.lblName.BackColor = Color.FromArgb(89, 89, 89)
        Me.lblMsg.BackColor = Me.lblName.BackColor


        ' Stop Checking if the mouse is still on the trayBOx-Us
        Me.timerCheckLeave.Stop()

    End Sub
    Private Sub CheckMouseLeave()
        ' Get mouse's curr loc
        Dim _x As Integer = PointToClient(Cursor.Position).X
        Dim _y As Integer = PointToClient(Cursor.Position).Y

        ' Check if user is leaving the control
        If _x < 0 Or _y < 0 Or _x > Me.Width Or _y > Me.Height Then

            ' Reset the image
            ResetImage()

        End If
    End Sub
    Private Sub picBack1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack1.MouseLeave
        ' Check if user is leaving the control
        CheckMouseLeave()
    End Sub
    Private Sub picBack0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBack0.MouseEnter
        ' Hide the close button
        Me.picX.Visible = False


        ' Animate the image
        AnimateImage()
    End Sub
    Private Sub lblName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter
        ' Animate the image
        Me.picX.Visible = False
        AnimateImage()
    End Sub
    Private Sub lblMsg_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMsg.MouseEnter
        ' Animate the image
        Me.picX.Visible = False
        AnimateImage()
    End Sub
    Private Sub picX_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.MouseEnter
        ' Animate the image
        AnimateImage()
    End Sub

    Private Sub picBack1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBack1.MouseMove
        ' Check if the close button is in focus
        Dim _x As Integer = e.X
        Dim _y As Integer = e.Y

        ' The close button shows only while the cursor is over its bounds: x 250 to 318 and y 17
        ' to 85.
        If _x >= picX.Location.X And _x <= picX.Location.X + picX.Width Then
            If _y >= picX.Location.Y And _y <= picX.Location.Y + picX.Height Then

                ' Display the close button
                picX.Visible = True

            End If

        Else

            ' Hide the close button
            picX.Visible = False

        End If
    End Sub
    Private Sub picX_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.MouseLeave
        ' Hide the close button
        Me.picX.Visible = False
    End Sub
    ''' <summary>
    ''' Polls the cursor position so the highlight is cleared once the pointer is outside the form.
    ''' </summary>
    Private Sub timerCheckLeave_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerCheckLeave.Tick
        ' Get mouse's curr loc
        Dim _x As Integer = PointToClient(Cursor.Position).X
        Dim _y As Integer = PointToClient(Cursor.Position).Y

        ' Check if user is leaving the control
        If _x < 0 Or _y < 0 Or _x > Me.Width Or _y > Me.Height Then

            CheckMouseLeave()

        End If
    End Sub
    Private Sub lblName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.Click
        MSG_아래메시지로_변경()
    End Sub
    Private Sub lblMsg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMsg.Click
        MSG_아래메시지로_변경()
    End Sub
    Private Sub picBack0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack0.Click, picBack1.Click
        MSG_아래메시지로_변경()
    End Sub
    Private Sub picBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack1.Click
        MSG_아래메시지로_변경()
    End Sub
    Private Sub picX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picX.Click
        Call Msg_해당되는_메시지_읽은표시후_닫기(1)
    End Sub


End Class
End Namespace

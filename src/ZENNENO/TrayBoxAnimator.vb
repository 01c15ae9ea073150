Namespace ZENNENO
''' <summary>
''' Animates a tray popup as it appears and disappears: it slides the form in the given direction
''' over the given time (milliseconds) when the form first shows, and out again when it closes. Blend
''' fades the form instead of moving it.
''' </summary>
Public Class TrayBoxAnimator

    Public Enum AnimationMethod
        Slide
        Blend
    End Enum

    Public Enum AnimationDirection
        Up
        Down
        Left
        Right
    End Enum

    Private Const StepCount As Integer = 10

    Private WithEvents _form As Form
    Public Property Method As AnimationMethod
    Public Property Direction As AnimationDirection
    Public Property Duration As Integer

    Public Sub New(ByVal form As Form, ByVal method As AnimationMethod, ByVal direction As AnimationDirection, ByVal duration As Integer)
        _form = form
        Me.Method = method
        Me.Direction = direction
        Me.Duration = duration
    End Sub

    Private _shown As Boolean = False

    Private Sub OnFormVisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _form.VisibleChanged
        If Not _form.Visible OrElse _shown Then Exit Sub
        _shown = True
        Animate(True)
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles _form.FormClosing
        If Not e.Cancel Then Animate(False)
    End Sub

    ''' <summary>
    ''' Moves (or fades) the form in steps between its place and one form size away in the
    ''' direction: towards its place when showing, away from it when hiding.
    ''' </summary>
    Private Sub Animate(ByVal showing As Boolean)
        If Duration <= 0 Then Exit Sub
        Dim place As Point = _form.Location
        Dim dx As Integer = 0, dy As Integer = 0
        Select Case Direction
            Case AnimationDirection.Up : dy = _form.Height
            Case AnimationDirection.Down : dy = -_form.Height
            Case AnimationDirection.Left : dx = _form.Width
            Case AnimationDirection.Right : dx = -_form.Width
        End Select
        For i As Integer = 0 To StepCount
            Dim rest As Double = If(showing, (StepCount - i) / StepCount, i / StepCount)
            If Method = AnimationMethod.Blend Then
                _form.Opacity = 1 - rest
            Else
                _form.Location = New Point(place.X + CInt(dx * rest), place.Y + CInt(dy * rest))
            End If
            Application.DoEvents()
            Threading.Thread.Sleep(Duration \ StepCount)
        Next
        _form.Location = place
    End Sub

End Class
End Namespace

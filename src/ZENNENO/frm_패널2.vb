' Shows a borderless, light-yellow, topmost window that is dragged by its empty area: mouse-down
' stores the grab point, mouse-move follows the cursor while pressed, and mouse-up releases it.
Option Explicit On
Imports System.Windows.Forms

Namespace ZENNENO
Public Class frm_패널2

    Private Sub frm_패널2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.BackColor = Color.LightYellow
        Me.TopMost = True '맨앞으로
    End Sub
    Dim mDown As Boolean = False '#Form의 빈공간 : Form 클릭 여부
    ''' <summary>
    ''' This is the client point where the press began, and it stays valid for the whole drag
    ''' because the form moves under the cursor.
    ''' </summary>
    Dim mDPt As Point

    Private Sub frm_패널2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        mDown = True
        mDPt = e.Location '#Form 이동

    End Sub

    Private Sub frm_패널2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' With a grab at (4,6), Left=50 and Top=80, the cursor at (9,6) moves the form to (55,80).
        If mDown Then Me.Location = New Point(Me.Left + e.X - mDPt.X, Me.Top + e.Y - mDPt.Y)

    End Sub

    Private Sub frm_패널2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        mDown = False
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)

        ' Message 132 is answered with 17 only when the cursor lies within 16 pixels of both the
        ' right and bottom client edges; otherwise the base result is kept.
        If (m.Msg = 132) Then
            Dim pos As Point = Me.PointToClient(Cursor.Position)

            If (pos.X >= Me.ClientSize.Width - 16) AndAlso (pos.Y >= Me.ClientSize.Height - 16) Then
                m.Result = CType(17, IntPtr)
            End If
        End If
    End Sub

End Class
End Namespace

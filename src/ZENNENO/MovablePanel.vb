' Lets the user drag the panel, or resize it from its bottom-right corner, with the left mouse
' button. A press records the press point and size, each move while held moves or resizes, and
' release ends it. The cursor picked while hovering selects the mode and is not changed mid-drag.
Option Explicit On

Imports System
Imports System.Windows.Forms


Namespace ZENNENO
Public Class MovablePanel

    Private isMouseDown As Boolean = False
    Private mouseDownLocation As Point
    Private orgSzie As Size
    Private lastLocation As Point
    Private Const GripSize = 8

    Event PanelMoved(ByVal sender As Object, ByVal e As System.EventArgs)
    Event PanelResized(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        isMouseDown = False
        InitializeComponent()
    End Sub
    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
        If isMouseDown AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            ' The cursor was set before the press, so a drag begun within GripSize pixels of the
            ' corner resizes.
            If Me.Cursor = Cursors.SizeNWSE Then
                ' Growth is the offset from the press point: size 200x100 pressed at (195,95), now
                ' at (160,40), gives 165x45, clamped to 165x50.
                Dim tmpW As Integer = orgSzie.Width + (e.X - mouseDownLocation.X)
                Dim tmpH As Integer = orgSzie.Height + (e.Y - mouseDownLocation.Y)
                If tmpW < 50 Then tmpW = 50
                If tmpH < 50 Then tmpH = 50
                Me.Size = New Size(tmpW, tmpH)
                RaiseEvent PanelResized(Me, EventArgs.Empty)
            Else
                ' e is relative to the moving panel, so adding the offset to Left keeps the press
                ' point under the pointer.
                Dim dx As Integer = Me.Left + e.X - mouseDownLocation.X
                Dim dy As Integer = Me.Top + e.Y - mouseDownLocation.Y
                Me.Location = New Point(dx, dy)
                RaiseEvent PanelMoved(Me, EventArgs.Empty)
            End If
        Else
            If e.X >= Me.Width - GripSize AndAlso e.Y >= Me.Height - GripSize Then
                Me.Cursor = Cursors.SizeNWSE
            Else
                Me.Cursor = Cursors.Default
            End If

        End If
    End Sub

    ' The press starts a drag: it keeps the press point and the size that a resize grows from.
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = True
            mouseDownLocation = e.Location
            orgSzie = Me.Size
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        isMouseDown = False
        Me.Cursor() = Cursors.Default
    End Sub

End Class
End Namespace

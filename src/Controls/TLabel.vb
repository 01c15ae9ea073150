Namespace ZENNENO
''' <summary>
''' Label that draws a border of its own width, dash style and colour.
''' </summary>
Public Class TLabel
    Inherits System.Windows.Forms.Label

    Public Property BorderWidth As Single = 0
    Public Property BorderDashStyle As System.Drawing.Drawing2D.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
    Public Property BorderColor As System.Drawing.Color = System.Drawing.Color.Black

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If BorderWidth > 0 Then
            Using pen As New System.Drawing.Pen(BorderColor, BorderWidth)
                pen.DashStyle = BorderDashStyle
                e.Graphics.DrawRectangle(pen, 0, 0, Me.Width - BorderWidth, Me.Height - BorderWidth)
            End Using
        End If
    End Sub
End Class
End Namespace

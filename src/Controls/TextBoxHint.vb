Namespace ZENNENO
''' <summary>
''' Text box that shows a grey hint (HintDetails.HintText) while it is empty and not focused.
''' </summary>
Public Class TextBoxHint
    Inherits System.Windows.Forms.TextBox

    Public Class HintSettings
        Friend Owner As TextBoxHint
        Private _hintText As String = ""

        Public Property HintText As String
            Get
                Return _hintText
            End Get
            Set(value As String)
                _hintText = If(value, "")
                If Owner IsNot Nothing Then Owner.ShowHint()
            End Set
        End Property

        Public Property HintFadeSpeed As Integer
    End Class

    Private ReadOnly _hintLabel As New System.Windows.Forms.Label

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property HintDetails As New HintSettings

    Public Sub New()
        HintDetails.Owner = Me
        _hintLabel.ForeColor = System.Drawing.Color.Gray
        _hintLabel.BackColor = System.Drawing.Color.Transparent
        _hintLabel.Dock = System.Windows.Forms.DockStyle.Fill
        AddHandler _hintLabel.Click, Sub() Me.Focus()
        Me.Controls.Add(_hintLabel)
    End Sub

    Friend Sub ShowHint()
        _hintLabel.Text = HintDetails.HintText
        _hintLabel.Font = Me.Font
        _hintLabel.Visible = Me.Text = "" AndAlso Not Me.Focused AndAlso HintDetails.HintText <> ""
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        ShowHint()
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        ShowHint()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        ShowHint()
    End Sub
End Class
End Namespace

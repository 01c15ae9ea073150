Namespace NumberInputControl
''' <summary>
''' Text box for amounts: takes digits (and a leading minus or one decimal point where allowed),
''' shows them with thousands separators, and gives the plain number back through TextNoComma.
''' </summary>
Public Class NumberInput
    Inherits System.Windows.Forms.TextBox

    Private _formatting As Boolean

    Public Property UseMinusInput As Boolean = True
    Public Property UseFloatInput As Boolean = False
    Public Property UseFloatBelowZeroSize As Integer = 2
    Public Property UseEnterKey As Boolean = False
    Public Property Use1000Comma As Boolean = True

    ''' <summary>
    ''' The number without separators; setting it shows the value formatted.
    ''' </summary>
    Public Property TextNoComma As String
        Get
            Return Me.Text.Replace(",", "")
        End Get
        Set(value As String)
            Me.Text = If(value, "")
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(e As System.Windows.Forms.KeyPressEventArgs)
        Dim c As Char = e.KeyChar
        If Char.IsDigit(c) OrElse Char.IsControl(c) Then
        ElseIf c = "-"c AndAlso UseMinusInput AndAlso Me.SelectionStart = 0 AndAlso Not Me.Text.Contains("-") Then
        ElseIf c = "."c AndAlso UseFloatInput AndAlso Not Me.Text.Contains(".") Then
        Else
            e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As System.Windows.Forms.KeyEventArgs)
        If UseEnterKey AndAlso e.KeyCode = System.Windows.Forms.Keys.Enter Then
            e.SuppressKeyPress = True
            Me.Parent?.SelectNextControl(Me, True, True, True, True)
        End If
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        If Not _formatting Then
            Dim shown As String = Format1000(TextNoComma)
            If shown <> Me.Text Then
                Dim fromEnd As Integer = Me.Text.Length - Me.SelectionStart
                _formatting = True
                Me.Text = shown
                _formatting = False
                Me.SelectionStart = Math.Max(0, shown.Length - fromEnd)
                Return
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Private Function Format1000(value As String) As String
        Dim sign As String = If(value.StartsWith("-"), "-", "")
        Dim body As String = value.Substring(sign.Length)
        Dim dot As Integer = body.IndexOf("."c)
        Dim whole As String = If(dot < 0, body, body.Substring(0, dot))
        Dim fraction As String = If(dot < 0, "", body.Substring(dot))
        If whole = "" OrElse Not whole.All(AddressOf Char.IsDigit) Then Return value
        If Not UseFloatInput Then fraction = ""
        If fraction.Length > UseFloatBelowZeroSize + 1 Then fraction = fraction.Substring(0, UseFloatBelowZeroSize + 1)
        If Use1000Comma Then whole = Decimal.Parse(whole).ToString("#,0")
        Return sign & whole & fraction
    End Function
End Class
End Namespace

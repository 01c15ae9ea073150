Namespace DatePicking
''' <summary>
''' Lets the user pick a date on the calendar form frm달력Sub and writes it into a masked box.
''' </summary>
Module DatePickerHelper

    ''' <summary>
    ''' Opens the calendar with the box's date and the title, and puts the chosen date into the
    ''' box. A cancelled pick leaves the date the box had.
    ''' </summary>
    Public Sub PickDateIntoMaskedBox(ByVal box As MaskedTextBox, ByVal title As String)
        Dim calendar As New ZENNENO.frm달력Sub()
        calendar.StartJob(DigitsOf(box.Text), title)
        box.Text = calendar.GetResult()
        calendar.Dispose()
    End Sub

    ''' <summary>
    ''' The same pick, with the calendar opened at the box's place on the screen.
    ''' </summary>
    Public Sub PickDateIntoMaskedBoxAlternate(ByVal box As MaskedTextBox, ByVal title As String)
        Dim calendar As New ZENNENO.frm달력Sub()
        Dim place As Point = box.PointToScreen(New Point(0, box.Height))
        calendar.StartJob(DigitsOf(box.Text), title, place.X, place.Y)
        box.Text = calendar.GetResult()
        calendar.Dispose()
    End Sub

    ''' <summary>
    ''' The calendar's box takes the digits of the date (yyyyMMdd), without the box's literals.
    ''' </summary>
    Private Function DigitsOf(ByVal text As String) As String
        Dim digits As String = ""
        For Each c As Char In text
            If Char.IsDigit(c) Then digits &= c
        Next
        Return digits
    End Function

End Module
End Namespace

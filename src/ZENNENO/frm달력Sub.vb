' A modal date-picker dialog: a caller passes a default date string and a title to StartJob, which
' shows the form with ShowDialog and returns once it is hidden, then reads the chosen text through
' GetResult. DateTextBox holds the single shared value. Calendar clicks, Today, the year, month
' and day step buttons, Restore and Clear all write to it, and its TextChanged handler refreshes
' the weekday label. OK and Enter just hide the form. Cancel and Escape first put back the
' original string kept in sOriginDate.
Namespace ZENNENO
Public Class frm달력Sub

    ''' <summary>
    ''' 폼로드시 초기화 캘린더 설정
    ''' </summary>
    Private Sub ShowCalendar(ByVal selectedDate As Date)
        '윈도우크기조절하지않고 하면에러난다..이유는 비동기화.
        Me.Hide()
        Me.Show()
        '더블배퍼를사용하면 폼은닫았지만 엔터키로 닫을경우 소리가나기때문에 포커스강제설정
        Calendar.Focus()
        '엔터키 소리 제거위해
        SendKeys.SendWait(New [String](ChrW(8204), 1))
        ' If this changes the calendar's selection, Calendar_DateChanged overwrites DateTextBox
        ' with the calendar's date.
        Calendar.SetDate(selectedDate)
        DateTextBox.Focus()

        ' Example: a 230-wide calendar and a 20-wide button give a 250-wide form, so the
        ' calendar's Left becomes (250-230)/2 = 10.
        Me.Width = Calendar.Width + YearUpButton.Width

        Calendar.Left = CType((Me.Width - Calendar.Size.Width) / 2, Integer)

        ' Centres the group under the calendar: with calendar Left 10 and width 230, a 200-wide
        ' group gets Left 10 + 15 = 25.
        EditGroup.Left = CType((Calendar.Left + (Calendar.Width - (EditGroup.Width)) / 2), Integer)

        ButtonPanel.Left = CType((Calendar.Left + (Calendar.Width - (ButtonPanel.Width)) / 2), Integer)

        ' ShowDialog throws on a form that is already visible, so the form is hidden first. If it
        ' throws anyway, the catch falls back to a modeless Show.
        Me.Hide()
        Try
            ShowDialog()
        Catch ex As Exception
            Me.Show()
        End Try
    End Sub

    ''' <summary>
    ''' The default string passed to StartJob. RestoreDate copies it back for both Restore and
    ''' Cancel.
    ''' </summary>
    Private sOriginDate As String

    ''' <summary>
    ''' 폼 시작
    ''' </summary>
    Public Function StartJob(ByVal sDefaultDate As String, ByVal sTitle As String) As Boolean
        sOriginDate = sDefaultDate
        DateTextBox.Text = sDefaultDate
        Me.Text = "날짜선택 : " + Trim(sTitle)
        ' The calendar always opens on today; the default string only goes into the text box.
        ' Because ShowDialog blocks, this returns True only after the dialog is hidden.
        ShowCalendar(Calendar.TodayDate)
        Return True
    End Function

    ''' <summary>
    ''' 폼시작(최초 좌표 설정)
    ''' </summary>
    Public Function StartJob(ByVal sDefaultDate As String, ByVal sTitle As String, ByVal i_x As Integer, ByVal i_y As Integer) As Boolean
        ' Manual placement is required, or Left and Top would be ignored in favour of the form's
        ' start position.
        Me.StartPosition = FormStartPosition.Manual
        Me.Left = i_x
        Me.Top = i_y
        Return StartJob(sDefaultDate, sTitle)
    End Function

    ''' <summary>
    ''' 결과 문자값 리턴(호출폼읽음)
    ''' </summary>
    Public Function GetResult() As String
        ' Returned exactly as typed or written, so it may be empty after Clear.
        Return DateTextBox.Text
    End Function

    ''' <summary>
    ''' 오늘 날짜로 설정
    ''' </summary>
    Private Sub TodayButton_Click(sender As Object, e As EventArgs) Handles TodayButton.Click
        DateTextBox.Text = FormatDate(Now)
        Calendar.SetDate(Now)
    End Sub

    ''' <summary>
    ''' 되돌리기
    ''' </summary>
    Private Sub RestoreDate()
        DateTextBox.Text = sOriginDate
    End Sub

    ''' <summary>
    ''' 되돌리기클릭
    ''' </summary>
    Private Sub RestoreButton_Click(sender As Object, e As EventArgs) Handles RestoreButton.Click
        RestoreDate()
    End Sub

    ''' <summary>
    ''' 취소(되돌리고 종료)
    ''' </summary>
    Private Sub CancelAndClose()
        '원본값으로 복구
        RestoreDate()
        ' Hiding a form shown with ShowDialog ends its modal loop, which returns control to
        ' ShowCalendar and then to StartJob.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' 취소클릭
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        CancelAndClose()
    End Sub

    ''' <summary>
    ''' 선택(종료)
    ''' </summary>
    Private Sub SelectAndClose()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' 선택클릭
    ''' </summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        SelectAndClose()
    End Sub

    ''' <summary>
    ''' 컬랜더버튼시변경
    ''' </summary>
    Private Sub Calendar_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles Calendar.DateChanged
        '관련텍스트변경
        DateTextBox.Text = CStr(Calendar.SelectionEnd)
        DateTextBox.Focus()

    End Sub

    Private Function ParseDate(ByVal s As String) As Date
        Dim d As Date
        Dim s2 As String
        Dim ex As Exception
        Try
            ' Reads the first eight characters as yyyyMMdd. For example, "20240305" becomes
            ' "2024-03-05", which is 5 March 2024.
            s2 = s.Substring(0, 4) & "-" & s.Substring(4, 2) & "-" & s.Substring(6, 2)
            d = Date.Parse(s2)
        Catch ex
            ' Text shorter than eight characters, or digits that do not form a real date, fall
            ' back to the current time.
            d = Now
        End Try
        Return d
    End Function

    ''' <summary>
    ''' Month and day are zero-padded, so month 3 is written as "03", not "3".
    ''' </summary>
    Private Function FormatDate(ByVal d As Date) As String
        ' Example: 5 March 2024 gives "2024-03-05".
        Return d.Year.ToString("0000") & "-" & d.Month.ToString("00") & "-" & d.Day.ToString("00")
    End Function

    ''' <summary>
    ''' 년업클릭
    ''' </summary>
    Private Sub YearUpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YearUpButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        ' AddYears clamps the day, so 29 Feb 2024 plus one year gives 28 Feb 2025.
        d = d.AddYears(1)
        DateTextBox.Text = FormatDate(d)
    End Sub

    ''' <summary>
    ''' 년다운클릭
    ''' </summary>
    Private Sub YearDownButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YearDownButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        d = d.AddYears(-1)
        DateTextBox.Text = FormatDate(d)
    End Sub

    ''' <summary>
    ''' 월업클릭
    ''' </summary>
    Private Sub MonthUpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MonthUpButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        ' AddMonths clamps the day too, so 31 Jan 2024 becomes 29 Feb 2024.
        d = d.AddMonths(1)
        DateTextBox.Text = FormatDate(d)
    End Sub

    ''' <summary>
    ''' 월다운클릭
    ''' </summary>
    Private Sub MonthDownButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MonthDownButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        d = d.AddMonths(-1)
        DateTextBox.Text = FormatDate(d)

    End Sub

    ''' <summary>
    ''' 일업클릭
    ''' </summary>
    Private Sub DayUpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DayUpButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        d = d.AddDays(1)
        DateTextBox.Text = FormatDate(d)
    End Sub

    ''' <summary>
    ''' 일다운클릭
    ''' </summary>
    Private Sub DayDownButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DayDownButton.Click
        Dim d As Date
        d = ParseDate(DateTextBox.Text)
        d = d.AddDays(-1)
        DateTextBox.Text = FormatDate(d)
    End Sub

    Private Function GetDayLetter(ByVal d As Date) As String
        Dim s() As Object = {"일", "월", "화", "수", "목", "금", "토"}
        ' Weekday with Sunday first returns 1 to 7, so subtracting one indexes the array, with
        ' Sunday at 0.
        Return CType(s(Weekday(d, Microsoft.VisualBasic.FirstDayOfWeek.Sunday) - 1), String)
    End Function

    ''' <summary>
    ''' 날짜변경시 레터변경
    ''' </summary>
    Private Sub DateTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTextBox.TextChanged
        Dim s As String
        s = GetDayLetter(ParseDate(DateTextBox.Text)) + "요일"
        ' OrElse skips the Substring calls on text shorter than eight characters. The label is
        ' kept only when the leading eight characters form a valid date; for example, "20240305"
        ' shows "화요일".
        If DateTextBox.Text.Length < 8 OrElse Not IsDate(DateTextBox.Text.Substring(0, 4) & "-" & DateTextBox.Text.Substring(4, 2) & "-" & DateTextBox.Text.Substring(6, 2)) Then
            s = ""
        End If
        DayLetterLabel.Text = s
    End Sub

    ''' <summary>
    ''' 초기화
    ''' </summary>
    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearButton.Click
        ' The TextChanged handler then blanks the weekday label, since the length is below eight.
        DateTextBox.Text = ""
    End Sub

    ''' <summary>
    ''' 이폼에만해당된다..
    ''' </summary>
    Private Sub frm달력Sub_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter confirms the current text, while Escape restores the original before
                ' hiding.
                e.Handled = True
                SelectAndClose()
            Case Keys.Escape
                e.Handled = True
                CancelAndClose()
        End Select
    End Sub
End Class
End Namespace

' Runs a modal dialog whose behaviour depends on a mode number held in _actionMode. 시작 sets that
' mode before the dialog opens, 입력항목을clear하기 reads it to reset the inputs, and OnOptionChanged
' rewrites it when a tagged option control changes. OnOptionChanged compares the mode with
' _activeIndex so that the target data is only reloaded when the mode actually changes. After
' either date is picked into a masked box, the day count is recalculated.
Imports DatePicking

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents _searchBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirteen As System.Windows.Forms.Label
    Friend WithEvents _rosterBackupGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _searchPanel As System.Windows.Forms.Panel
    Friend WithEvents _searchDriverBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchStartDateMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _searchEndDateMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _labelFourteen As System.Windows.Forms.Label
    Friend WithEvents _labelFifteen As System.Windows.Forms.Label
    Friend WithEvents _labelSixteen As System.Windows.Forms.Label
    Friend WithEvents _searchWithdrawalTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _labelSeventeen As System.Windows.Forms.Label
    Friend WithEvents _labelEighteen As System.Windows.Forms.Label
    Friend WithEvents _searchResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _searchButton As System.Windows.Forms.Button
    Friend WithEvents _exportSettingsExcelButton As System.Windows.Forms.Button
    Friend WithEvents _pauseInUseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _disableButton As System.Windows.Forms.Button

    ''' <summary>
    ''' The mode and code are stored before ShowDialog because ShowDialog blocks until the form
    ''' closes, and the handlers that run while the dialog is open read these fields.
    ''' </summary>
    Public Sub 시작(S_대리점명 As String, I_종류1대리점2상점3기사 As Integer)
        _actionMode = I_종류1대리점2상점3기사
        _baseCode = S_대리점명
        ShowDialog()
    End Sub
    ''' <summary>
    ''' Decodes the first two characters of S_출금내용 into two labels returned through ByRef. Both
    ''' outputs are blanked first, so an unknown first character leaves both empty, and an unknown
    ''' second character leaves only the start label set. For example, "13" yields 대리점 and 기사. A
    ''' string shorter than two characters makes Mid return "", which falls to Case Else.
    ''' </summary>
    Public Sub 출금처_내용만들기(S_출금내용 As String, ByRef S출발2 As String, ByRef s도착2 As String)
        Dim 출발부분 = Mid(S_출금내용, 1, 1)
        Dim 도착부분 = Mid(S_출금내용, 2, 1)
        S출발2 = ""
        s도착2 = ""
        Select Case 출발부분
            Case "0"
                S출발2 = "본사"
            Case "1"
                S출발2 = "대리점"
            Case "2"
                S출발2 = "상점"
            Case "3"
                S출발2 = "기사"
            Case "4"
                S출발2 = "사원"
            Case Else
                Exit Sub
        End Select

        ' The destination accepts codes 5 and 6, which the start position does not.
        Select Case 도착부분
            Case "0"
                s도착2 = "본사"
            Case "1"
                s도착2 = "대리점"
            Case "2"
                s도착2 = "상점"
            Case "3"
                s도착2 = "기사"
            Case "4"
                s도착2 = "사원"
            Case "5"
                s도착2 = "코인사"
            Case "6"
                s도착2 = "코인개인"
            Case Else
                Exit Sub
        End Select
    End Sub


    Public Sub 입력항목을clear하기()
        CategoryCombo.Text = "전  액"
        DepositAgentCombo.Text = "지급 보류"
        ' Mode 0 calls Close, but the statements after it still run on the closing form. Mode 1
        ' leaves PeriodCombo and TypeCombo unchanged. Modes 2 and 3 put the same two texts into
        ' those combos in opposite order.
        Select Case _actionMode
            Case 0
                Close()
            Case 1

            Case 2
                PeriodCombo.Text = "전  액"
                TypeCombo.Text = "지급 보류"
            Case 3
                TypeCombo.Text = "전  액"
                PeriodCombo.Text = "지급 보류"
        End Select
        ' Fills the start box with the current time as a 14-digit yyyyMMddHHmmss value.
        StartDateMaskBox.Text = Format(Now, "yyyyMMddHHmmss")
        EndDateMaskBox.Text = "작성사원"
        CType(AmountInput, System.Windows.Forms.TextBox).Text = ""
        NoteTextBox.Text = ""
        TypeSelectCombo.Text = ""
        ModeCombo.Text = ""
        AmountTextBox.Text = StringTable.StringTable.GetResourceString(847076)
        CType(DayCountInput, System.Windows.Forms.TextBox).Text = ""

        _lastRefreshTicks = 0
        _lastSearchKey = ""

        _pauseInUseCheckBox.Checked = False
    End Sub


    ''' <summary>
    ''' When Enter is pressed, a Tab keystroke is sent so focus moves to the next control. The key
    ''' press is not marked handled.
    ''' </summary>
    Private Sub HandleKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then SendKeys.Send("{tab}")
    End Sub



    Private Sub OnCancelClick(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub OnCloseClick(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub OnPlaceholderClick(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OnOptionPanelPaint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' The sender's Tag picks the mode: 전액 gives 2, 보류 gives 3, and 이전 gives 1. Reading .tag from
    ''' an Object relies on late binding.
    ''' </summary>
    Private Sub OnOptionChanged(sender As Object, e As System.EventArgs)
        Dim S_tag As String
        S_tag = sender.tag
        Select Case S_tag
            Case "전액"
                _actionMode = 2
                ' If the mode equals _activeIndex, the method returns before changing the radios
                ' and before reloading with 대상자료읽어오기19.
                If _activeIndex = _actionMode Then Exit Sub
                FixedAmountRadio.Checked = False
                NoneRadio.Checked = True
                PercentRadio.Checked = False
                PeriodCombo.Enabled = True
                대상자료읽어오기19()
            Case "보류"
                _actionMode = 3
                If _activeIndex = _actionMode Then Exit Sub
                FixedAmountRadio.Checked = False
                NoneRadio.Checked = False
                PercentRadio.Checked = True
                PeriodCombo.Enabled = True
                대상자료읽어오기19()
            Case "이전"
                _actionMode = 1
                If _activeIndex = _actionMode Then Exit Sub
                FixedAmountRadio.Checked = True
                NoneRadio.Checked = False
                PercentRadio.Checked = False
                PeriodCombo.Text = "보류자 처리"
                PeriodCombo.Enabled = False
                대상자료읽어오기19()
            ' An unrecognised tag leaves _actionMode unchanged, and _activeIndex is then synced to
            ' it.
            Case Else

        End Select
        _activeIndex = _actionMode
    End Sub


    ''' <summary>
    ''' After the date is picked, the day count is recomputed with argument 0, so it follows the new
    ''' start date.
    ''' </summary>
    Private Sub OnStartDateClick(sender As Object, e As System.EventArgs)
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDateMaskBox, StringTable.StringTable.GetResourceString(847162))
        일수계산하기(0)
    End Sub

    ''' <summary>
    ''' Does the same as the start-date handler, but for the end date.
    ''' </summary>
    Private Sub OnEndDateClick(sender As Object, e As System.EventArgs)
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(EndDateMaskBox, StringTable.StringTable.GetResourceString(847174))
        일수계산하기(0)
    End Sub
End Class
End Namespace

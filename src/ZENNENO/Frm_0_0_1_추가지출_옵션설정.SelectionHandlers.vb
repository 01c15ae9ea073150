' Handles the form's button, combo-box and grid events. The selection handlers check that a
' prerequisite combo box has a value, set EditMode, and then call the 상점/기사 reading routines and
' the 원본상점/원본기사 copy routines. A grid click copies one row's cells into the edit controls.
' IsRefreshing is a reentrancy guard shared by the two selection handlers. _hasSelection and
' _isDirty let a row load from code suppress one pass of each handler's loading path. 출금처_내용만들기
' turns the two-digit code at the start of a row's 출금내용 text into labels that decide which cells
' the row loader reads.
Imports CefSharp
Imports CefSharp.WinForms
Imports StringTable.StringTable
Imports DatePicking
Imports App.DataAccess
Imports System.Runtime.InteropServices.Marshal

Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sequence value of the grid row most recently loaded by 선택된_자료읽기_2025_OLD, taken from its
    ''' 금액순번 cell through implicit conversion to Long, so a non-numeric cell throws at that
    ''' assignment.
    ''' </summary>
    Private m_추가지출_금액_순번 As Long

    ''' <summary>
    ''' Clears the search state so the copy routine below runs with an empty keyword, picks the
    ''' routine from the category or month selection, and shows ButtonPanel, which OnCancelClick2
    ''' hides again. EditMode 22 goes with the 원본상점 copy and 21 with the 원본기사 copy; when neither
    ''' text matches, only the panel changes.
    ''' </summary>
    Private Sub OnConfirmClick(sender As Object, e As EventArgs)
        CurrentGridMode = StringTable.StringTable.GetResourceString(242120)
        SearchBox.Text = ""
        SearchKeyword = ""
        If CategoryBox.Text = StringTable.StringTable.GetResourceString(242128) Then
            EditMode = 22
            원본상점_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242136))
        ElseIf MonthComboBox.Text = StringTable.StringTable.GetResourceString(242144) Then
            EditMode = 21
            원본기사_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242152))
        End If
        ButtonPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Same dispatch as OnConfirmClick but leaves the grid mode and search box alone. The mode
    ''' string held in CurrentGridMode chooses between the branch using EditMode 12 and 11 and the
    ''' branch using 22 and 21.
    ''' </summary>
    Private Sub OnGenerateReport(sender As Object, e As EventArgs)
        SearchKeyword = ""
        If CurrentGridMode = StringTable.StringTable.GetResourceString(242160) Then
            If MonthComboBox.Text = StringTable.StringTable.GetResourceString(242168) Then
                EditMode = 12
                원본상점_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242176))
            ElseIf MonthComboBox.Text = StringTable.StringTable.GetResourceString(242184) Then
                EditMode = 11
                원본기사_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242192))
            End If
        Else
            If CategoryBox.Text = StringTable.StringTable.GetResourceString(242200) Then
                EditMode = 22
                원본상점_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242208))
            ElseIf MonthComboBox.Text = StringTable.StringTable.GetResourceString(242216) Then
                EditMode = 21
                원본기사_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242224))
            End If
        End If
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnCancelClick2(sender As Object, e As EventArgs)
        ButtonPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Reacts to a new TypeComboBox selection. IsRefreshing stays True until every exit path, so
    ''' when the SelectedIndex reset and Application.DoEvents below raise selection events again,
    ''' this handler is re-entered only to return at once.
    ''' </summary>
    Private Sub OnStoreSelected(sender As Object, e As EventArgs)
        If IsRefreshing Then Exit Sub

        IsRefreshing = True
        SelectedDealer = If(TypeComboBox.SelectedItem Is Nothing, "", TypeComboBox.SelectedItem.ToString)
        ' A cleared selection, including the -1 reset below, ends here with no loading.
        If SelectedDealer = "" Then
            IsRefreshing = False
        Else
            ' The row loader sets _hasSelection before it writes TypeComboBox.Text. Consuming the
            ' flag here skips the prompt and the reload for that one change made from code.
            If _hasSelection Then
                _hasSelection = False
            Else
                ' MonthComboBox must be chosen first. The user is told, the selection is cleared,
                ' pending messages are processed while the guard is still held, and focus moves to
                ' MonthComboBox.
                If MonthComboBox.Text = "" Then
                    MsgBox(StringTable.StringTable.GetResourceString(242232), MsgBoxStyle.Critical)
                    TypeComboBox.SelectedIndex = -1
                    Application.DoEvents()
                    MonthComboBox.Focus()
                    IsRefreshing = False
                    Exit Sub
                End If
                StatusLabel.Text = ""
                Select Case MonthComboBox.Text
                    ' For either of these two month values, both reading routines run with the
                    ' selected dealer, followed by the copy routine matching the exact value. The
                    ' third value only echoes the dealer name into StatusLabel, and any other
                    ' value leaves StatusLabel empty.
                    Case StringTable.StringTable.GetResourceString(242284), StringTable.StringTable.GetResourceString(242292)
                        상점읽어오기_2025(SelectedDealer)
                        기사읽어오기_2025(SelectedDealer)
                        If MonthComboBox.Text = StringTable.StringTable.GetResourceString(242300) Then
                            원본기사_복사하기_2025("", StringTable.StringTable.GetResourceString(242308))
                        ElseIf MonthComboBox.Text = StringTable.StringTable.GetResourceString(242316) Then
                            원본상점_복사하기_2025("", "")
                        End If
                    Case StringTable.StringTable.GetResourceString(242324)
                        StatusLabel.Text = SelectedDealer
                End Select
            End If
            IsRefreshing = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors OnStoreSelected for TypeBox, guarded by the same IsRefreshing flag. Here _isDirty
    ''' plays the role of _hasSelection, and CategoryBox is the required prerequisite.
    ''' </summary>
    Private Sub OnCategorySelected(sender As Object, e As EventArgs)
        If IsRefreshing Then Exit Sub

        IsRefreshing = True
        _articleCodeInput = If(TypeBox.SelectedItem Is Nothing, "", TypeBox.SelectedItem.ToString)
        If _articleCodeInput = "" Then
            IsRefreshing = False
        Else
            If _isDirty Then
                _isDirty = False
            Else
                If CategoryBox.Text = "" Then
                    MsgBox(StringTable.StringTable.GetResourceString(242334), MsgBoxStyle.Critical)
                    TypeBox.SelectedIndex = -1
                    Application.DoEvents()
                    CategoryBox.Focus()
                    IsRefreshing = False
                    Exit Sub
                End If
                TotalLabel2.Text = ""
                ' The first two cases set EditMode, read and copy data, and tint TotalLabel2 light
                ' green (192,255,192) or light cyan (192,255,255). The remaining cases only fill
                ' TotalLabel2 from the typed code, ReportBuilder or a resource string. Both
                ' reading calls use SelectedDealer, the value kept by OnStoreSelected, not the
                ' TypeBox item.
                Select Case CategoryBox.Text
                    Case StringTable.StringTable.GetResourceString(242398)
                        EditMode = 22
                        상점읽어오기_2025(SelectedDealer)
                        기사읽어오기_2025(SelectedDealer)
                        원본상점_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242406))
                        TotalLabel2.BackColor = Color.FromArgb(192, 255, 192)
                    Case StringTable.StringTable.GetResourceString(242414)
                        EditMode = 21
                        원본기사_복사하기_2025(SearchKeyword, StringTable.StringTable.GetResourceString(242422))
                        상점읽어오기_2025(SelectedDealer)
                        기사읽어오기_2025(SelectedDealer)
                        TotalLabel2.BackColor = Color.FromArgb(192, 255, 255)
                    Case StringTable.StringTable.GetResourceString(242430)
                        TotalLabel2.Text = _articleCodeInput
                        TotalLabel2.BackColor = Color.Yellow
                    Case StringTable.StringTable.GetResourceString(242440)
                        TotalLabel2.Text = ReportBuilder.ItemName
                        TotalLabel2.BackColor = Color.White
                    Case StringTable.StringTable.GetResourceString(242448)
                        TotalLabel2.Text = ReportBuilder.Category
                        TotalLabel2.BackColor = Color.White
                    Case StringTable.StringTable.GetResourceString(242456)
                        TotalLabel2.Text = StringTable.StringTable.GetResourceString(242464)
                        TotalLabel2.BackColor = Color.White
                End Select
            End If
            IsRefreshing = False
        End If
    End Sub

    Private Sub OnPanelPaint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub OnMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnDateBoxMouseClick(sender As Object, e As MouseEventArgs)
        DatePickerHelper.PickDateIntoMaskedBoxAlternate(SearchDateMaskBox, StringTable.StringTable.GetResourceString(242472))
    End Sub

    Private Sub OnViewSettingsClick(sender As Object, e As EventArgs)
        설정내용보기_202507()
    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Clicks on header cells arrive with RowIndex or ColumnIndex of -1 and are ignored. Otherwise
    ''' the row index is kept in SelectedRowIndex, and the row's 사원번호 cell decides whether the NEW
    ''' or the OLD row reader fills the edit controls.
    ''' </summary>
    Private Sub OnGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        SelectedRowIndex = e.RowIndex
        If ItemsGrid.Rows(e.RowIndex).Cells("사원번호").Value.ToString = StringTable.StringTable.GetResourceString(242496) Then
            선택된_자료읽기_2025_NEW(e.RowIndex)
        Else
            선택된_자료읽기_2025_OLD(e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Copies one grid row into the edit controls. Each cell is read with Value.ToString, so a
    ''' named cell holding Nothing raises an exception partway through and leaves the controls
    ''' partly filled.
    ''' </summary>
    Public Sub 선택된_자료읽기_2025_OLD(ByVal I_re As Integer)
        Dim S출발 As String
        Dim s1 As String
        Dim S2 As String
        Dim S3 As String

        Dim S금액 As Double

        m_추가지출_금액_순번 = ItemsGrid.Rows(I_re).Cells("금액순번").Value

        CType(AmountInput, TextBox).Text = ItemsGrid.Rows(I_re).Cells("금액").Value.ToString

        CType(AmountInput2, TextBox).Text = ItemsGrid.Rows(I_re).Cells("출금내역").Value.ToString
        ' A failed parse leaves the amount at 0. Fix drops the fraction toward zero, so 1200
        ' checks EnableCheckBox while 0.5, 0 and -3 leave it unchecked.
        Double.TryParse(ItemsGrid.Rows(I_re).Cells("금액").Value.ToString, S금액)
        If Fix(S금액) > 0 Then
            EnableCheckBox.Checked = True
        Else
            EnableCheckBox.Checked = False
        End If
        CategoryComboBox.Text = ItemsGrid.Rows(I_re).Cells("출금계좌").Value.ToString

        ' Cleared so that an unrecognised code from 출금처_내용만들기 leaves both labels empty.
        S출발 = "" : S2 = ""

        s1 = ItemsGrid.Rows(I_re).Cells("출금내용").Value.ToString


        출금처_내용만들기(s1, S출발, S2)


        MonthComboBox.Text = S출발

        ' Both flags are raised before TypeComboBox.Text and TypeBox.Text are written. If those
        ' writes raise the selection handlers, each handler clears its flag and skips its
        ' validation and reload.
        _hasSelection = True : _isDirty = True
        TypeComboBox.Text = ItemsGrid.Rows(I_re).Cells("출금처").Value.ToString

        ' StatusLabel comes from the 출금처_기사 column for "기사" and from 출금처_상점 for "상점" or "업체". Any
        ' other label keeps its previous text.
        Select Case S출발
            Case "기사"
                StatusLabel.Text = ItemsGrid.Rows(I_re).Cells("출금처_기사").Value.ToString
            Case "상점"
                StatusLabel.Text = ItemsGrid.Rows(I_re).Cells("출금처_상점").Value.ToString
            Case "업체"
                StatusLabel.Text = ItemsGrid.Rows(I_re).Cells("출금처_상점").Value.ToString
        End Select
        CategoryBox.Text = S2

        ' S2 chooses the cell shown in TotalLabel2. For "상점" or "업체", whether one cell is empty
        ' decides which pair of columns fills TotalLabel2 and TypeBox.
        Select Case S2
            Case StringTable.StringTable.GetResourceString(242650)
                TotalLabel2.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242658)).Value.ToString
            Case StringTable.StringTable.GetResourceString(242670)
                TotalLabel2.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242678)).Value.ToString
            Case "상점", "업체"
                S3 = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242718)).Value.ToString
                If S3 = "" Then
                    TotalLabel2.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242732)).Value.ToString
                    TypeBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242744)).Value.ToString
                Else
                    TotalLabel2.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242756)).Value.ToString
                    TypeBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242770)).Value.ToString
                End If
            Case StringTable.StringTable.GetResourceString(242784)
                TotalLabel2.Text = SourceArticleText
            Case StringTable.StringTable.GetResourceString(242792)
                TotalLabel2.Text = ReportBuilder.Category
            Case StringTable.StringTable.GetResourceString(242800)
                TotalLabel2.Text = StringTable.StringTable.GetResourceString(242810)
        End Select

        ' Whatever the branch above wrote to TypeBox, its final text comes from this column.
        TypeBox.Text = ItemsGrid.Rows(I_re).Cells("출금처_자동차명").Value.ToString

        ' Lowered again in case the writes above raised no selection event to consume them.
        _hasSelection = False : _isDirty = False

        StartDateMaskBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242832)).Value.ToString
        EndDateMaskBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242844)).Value.ToString
        PaymentComboBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242856)).Value.ToString
        NameTextBox.Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242868)).Value.ToString
        CType(RateInput, TextBox).Text = ItemsGrid.Rows(I_re).Cells(StringTable.StringTable.GetResourceString(242876)).Value.ToString
        월자동차감설정확인()
        CType(LimitInput, TextBox).Text = ItemsGrid.Rows(I_re).Cells("출금메모").Value.ToString
        ' Only the exact text 적용안함 unchecks EnabledCheckBox; any other value, including empty,
        ' checks it.
        If ItemsGrid.Rows(I_re).Cells("구분").Value.ToString = "적용안함" Then
            EnabledCheckBox.Checked = False
        Else
            EnabledCheckBox.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Decodes the first two characters of S_출금내용 into the two ByRef labels. For example, "16"
    ''' gives "기사" and "페이백", and "37" gives "본인상점" and "월세". Both outputs are cleared first, so an
    ''' unknown first character such as "4", or an empty string, returns two empty strings. A
    ''' one-character input such as "1" makes Mid return "" for the second character, so only the
    ''' first label is set.
    ''' </summary>
    Public Sub 출금처_내용만들기(ByVal S_출금내용 As String, ByRef S출발2 As String, ByRef s도착2 As String)
        Dim S1 As String
        Dim S2 As String

        S1 = Mid(S_출금내용, 1, 1) : S2 = Mid(S_출금내용, 2, 1)
        S출발2 = "" : s도착2 = ""
        Select Case S1
            Case "1"
                S출발2 = "기사"
            Case "2"
                S출발2 = "업체"
            Case "3"
                S출발2 = "본인상점"
            Case "5"
                S출발2 = "본인"
            Case "8"
                S출발2 = "사무실"
            Case Else
                Exit Sub
        End Select

        Select Case S2
            Case "3"
                s도착2 = "본인상점"
            Case "5"
                s도착2 = "본인"
            Case "6"
                s도착2 = "페이백"
            Case "7"
                s도착2 = "월세"
            Case "8"
                s도착2 = "사무실"
            Case "9"
                s도착2 = "대표개인"
            Case "0"
                s도착2 = "분류이동"
            Case Else
                Exit Sub
        End Select

    End Sub
End Class
End Namespace

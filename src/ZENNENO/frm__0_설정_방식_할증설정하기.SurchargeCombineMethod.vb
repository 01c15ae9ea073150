' The form filters the shop grid into the totals grid by the search text, loads one shop's
' surcharge settings into the inputs, and keeps three integer flags in step with the checkboxes. A
' key release in the search box stores the text in _currentGroupName and rebuilds the totals grid.
' Loading a totals row sets Surcharge1Value to Surcharge3Value first and then ticks the matching
' checkboxes. 변경표시하기 works the other way: it turns checkbox state into the flags, colours the
' panels, and ticks one of the Minimum, Round or Maximum boxes.
Imports System.Windows
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel ' 추가적으로 Microsoft Excel 14.0 Object Library 참조추가 필요(프로젝트-참조추가-COM-Microsoft Excel 14.0 Object Library)


Namespace ZENNENO
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits Form


    ''' <summary>
    ''' Rebuilds the totals grid from scratch. It copies every column, by index, of each shop row
    ''' whose first cell matches _currentGroupName phonetically, or of every row when that name is
    ''' empty. The totals grid therefore needs at least as many columns as the shop grid. For
    ''' example, 5 shop rows with 2 matches leave the totals grid with 2 rows.
    ''' </summary>
    Public Sub 상점원본_복사하기()

        Dim i행, j행, n상점수 As Integer
        Dim s상점코드 As String


        ' When the shop grid is empty the method returns before clearing, so the totals grid keeps
        ' its previous rows.
        If GetShopDataGrid().RowCount > 0 Then

        Else
            Exit Sub
        End If


        n상점수 = 0
        GetTotalsGrid().Rows.Clear()


        For i행 = 0 To GetShopDataGrid().RowCount - 1

            ' The first cell of each row must hold a value, because calling ToString on Nothing
            ' throws.
            s상점코드 = GetShopDataGrid().Rows(i행).Cells(0).Value.ToString

            ' Or does not short-circuit, so the matcher runs even when the search text is empty.
            If PhoneticMatching.PhoneticMatcher.MatchesPhonetically(s상점코드, _currentGroupName, 1) = True Or _currentGroupName = "" Then

                ' The row count grows by one per match, so n상점수 is always the index of the row
                ' just added.
                GetTotalsGrid().RowCount = n상점수 + 1
                For j행 = 0 To GetShopDataGrid().ColumnCount - 1

                    GetTotalsGrid().Rows(n상점수).Cells(j행).Value = GetShopDataGrid().Rows(i행).Cells(j행).Value

                Next j행

                n상점수 = n상점수 + 1
            Else

            End If

        Next i행
    End Sub

    Private Sub OnSearchKeyUp(sender As Object, e As KeyEventArgs)
        ' During IME composition the stored search text stays unchanged, but the grid is still
        ' re-filtered.
        If e.KeyCode = Keys.ProcessKey Then

        Else
            _currentGroupName = GetStoreSearchBox().Text
        End If
        상점원본_복사하기()

    End Sub

    Private Sub OnNoActionOne(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Unlocks the four numeric inputs and swaps the edit button for the save button.
    ''' </summary>
    Private Sub EnableEditing(sender As Object, e As EventArgs)
        GetLimitUpDown().Enabled = True
        GetStepUpDown().Enabled = True
        GetRateUpDown().Enabled = True
        GetAmountUpDown().Enabled = True
        GetEditRatesButton().Visible = False
        GetSaveButton2().Visible = True
    End Sub

    Private Sub OnCloseClicked(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Any flag value other than 1 clears its checkbox.
    ''' </summary>
    Public Sub 할증합산방식_선택_취소check하기()
        If Surcharge1Value = 1 Then
            GetSurchargeCheckBox().Checked = True
        Else
            GetSurchargeCheckBox().Checked = False
        End If

        If Surcharge2Value = 1 Then
            GetActiveCheckBox().Checked = True
        Else
            GetActiveCheckBox().Checked = False
        End If

        If Surcharge3Value = 1 Then

            GetEnableCheckBox3().Checked = True
        Else

            GetEnableCheckBox3().Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Reads a different set of checkboxes from the ones 할증합산방식_선택_취소check하기 writes. A ticked box
    ''' sets its flag to 1 and turns its panel light green.
    ''' </summary>
    Public Sub 변경표시하기()

        If GetDefaultCheckBox().Checked = True Then
            GetOptionsPanel().BackColor = Color.FromArgb(192, 255, 192)
            Surcharge1Value = 1

        Else
            Surcharge1Value = 0
            GetOptionsPanel().BackColor = Color.WhiteSmoke
        End If

        If GetCheckBox3().Checked = True Then
            Surcharge2Value = 1
            GetInputPanel().BackColor = Color.FromArgb(192, 255, 192)

        Else
            GetInputPanel().BackColor = Color.WhiteSmoke
            Surcharge2Value = 0

        End If

        If GetEnableCheckBox2().Checked = True Then
            GetFooterPanel().BackColor = Color.FromArgb(192, 255, 192)
            Surcharge3Value = 1

        Else
            GetFooterPanel().BackColor = Color.WhiteSmoke
            Surcharge3Value = 0
        End If

        ' The pair checks run in order, so later ones override earlier ones. Flags 1,1,0 tick
        ' Round, and all three set leaves only Maximum ticked. With fewer than two flags set, the
        ' three boxes stay as they were.
        If Surcharge3Value = 1 And Surcharge1Value = 1 Then
            GetMinimumCheckBox().Checked = True
            GetRoundCheckBox().Checked = False
            GetMaximumCheckBox().Checked = False
        End If

        If Surcharge2Value = 1 And Surcharge1Value = 1 Then
            GetMinimumCheckBox().Checked = False
            GetRoundCheckBox().Checked = True
            GetMaximumCheckBox().Checked = False
        End If

        If Surcharge2Value = 1 And Surcharge3Value = 1 Then
            GetMinimumCheckBox().Checked = False
            GetRoundCheckBox().Checked = False
            GetMaximumCheckBox().Checked = True
        End If


    End Sub

    Private Sub OnCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' Header clicks give RowIndex -1 and are ignored. Ctrl- or Shift-clicks, used for
        ' multi-selection, also return early.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Or (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Exit Sub
        Else
        End If
        Application.DoEvents()


    End Sub

    Private Sub OnNoActionTwo(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' irow must be a valid totals row. Cells are looked up by column name. CDec and CInt throw on
    ''' empty or non-numeric cells, and an up-down Value outside its Minimum and Maximum throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub 해당상점_할증합산_읽어표시하기(ByVal irow As Integer)
        CType(GetMaxInput(), TextBox).Text = CStr(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893748)).Value)
        CType(GetOffsetInput(), TextBox).Text = CStr(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893764)).Value)
        CType(GetBaseInput(), TextBox).Text = CStr(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893780)).Value)

        GetRateUpDown().Value = CDec(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893796)).Value)
        GetAmountUpDown().Value = CDec(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893814)).Value)

        GetLimitUpDown().Value = CDec(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893832)).Value)
        GetStepUpDown().Value = CDec(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893850)).Value)

        ' The flags are loaded before the checkboxes, so the checkbox state follows the stored
        ' row.
        Surcharge3Value = CInt(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893868)).Value)
        Surcharge2Value = CInt(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893888)).Value)
        Surcharge1Value = CInt(GetTotalsGrid().Rows(irow).Cells(StringTable.StringTable.GetResourceString(893908)).Value) ' 합사으로 설정할 것인지 안할것인지 체크로 표시....
        '기존의 방식과 펀칭대확인창 개리...가로방식에서 합산량 표시를 하면 합산량+아이스박스의 건수의 가중치를 더해서 표시하는 걸로....

        If Surcharge3Value = 1 Then

            GetEnableCheckBox3().Checked = True
        Else

            GetEnableCheckBox3().Checked = False
        End If


        If Surcharge2Value = 1 Then

            GetActiveCheckBox().Checked = True
        Else

            GetActiveCheckBox().Checked = False
        End If


        If Surcharge1Value = 1 Then

            GetSurchargeCheckBox().Checked = True
        Else

            GetSurchargeCheckBox().Checked = False
        End If

        변경표시하기_개별할증적용_20160728()

    End Sub


    Private Sub OnFirstComboChanged(sender As Object, e As EventArgs)
        ' SelectedIndex is shifted down by one, so item 1 is case 0 and item 2 is case 1. Item 0,
        ' no selection (-1), and items 3 and up hide the number input.
        Select Case GetModeComboBox().SelectedIndex - 1
            Case 0
                CType(GetNumberInput1(), Control).Visible = True
                GetHeaderLabel().Visible = True
                GetHeaderLabel().Text = "단위가로과 불판"

            Case 1
                CType(GetNumberInput1(), Control).Visible = True
                GetHeaderLabel().Visible = True
                GetHeaderLabel().Text = "단위수량+거리별"
            Case Else
                CType(GetNumberInput1(), Control).Visible = False
                GetHeaderLabel().Visible = False
                GetHeaderLabel().Text = "평단가(참고용)"

        End Select
    End Sub

    Private Sub OnSecondComboChanged(sender As Object, e As EventArgs)
        ' The same one-step shift applies here: items 1 and 2 show the second number input with
        ' their own label, and any other index hides it.
        Select Case GetTypeComboBox().SelectedIndex - 1
            Case 0
                GetStatusLabel().Text = "가로건수당 수량"
                CType(GetNumberInput2(), Control).Visible = True
                GetStatusLabel().Visible = True
            Case 1
                GetStatusLabel().Text = "해당번째수량 및 건"
                CType(GetNumberInput2(), Control).Visible = True
                GetStatusLabel().Visible = True
            Case Else
                CType(GetNumberInput2(), Control).Visible = False
                GetStatusLabel().Visible = False
                GetStatusLabel().Text = "가로방향 가중치"

        End Select
    End Sub


    Private Sub OnNoActionThree(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace

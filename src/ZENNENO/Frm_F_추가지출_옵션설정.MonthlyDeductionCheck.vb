Imports ZENNENO.ResourceStrings

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits Form

#Region "#Speccal Function"

    Sub 선택항목을_TEXT를_변수로()

        _cellValues(0) = AmountInput.TextNoComma
        _cellValues(1) = GetAmountTextBox.Text
        _cellValues(2) = CategoryCombo.Text
        _cellValues(3) = _baseCode

        _cellValues(5) = Mid(PeriodCombo.Text.Trim, 1, 1) + Mid(TypeCombo.Text.Trim, 1, 1)
        _cellValues(6) = _extraKind
        _cellValues(7) = _extraDetail
        _cellValues(8) = StartDateMaskBox.Text
        _cellValues(9) = EndDateMaskBox.Text
        _cellValues(10) = GetDepositAgentCombo.Text
        _cellValues(11) = NoteTextBox.Text
        _cellValues(12) = GetDayCountInput.TextNoComma

        If GetModeCombo.Text = StringTable.StringTable.GetResourceString(848848) Then
            _cellValues(13) = SortCombo.Text
        Else
            _cellValues(13) = GetModeCombo.Text
        End If

        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(848866) Then
            If TypeCombo.Text = StringTable.StringTable.GetResourceString(848876) Then
                _cellValues(6) = ""
            End If
            If TypeCombo.Text = StringTable.StringTable.GetResourceString(848884) Then
                _cellValues(7) = ""
            End If
        End If

        Select Case CategoryCombo.Text

            Case StringTable.StringTable.GetResourceString(848892)
                _cellValues(14) = LimitInput.TextNoComma
                _cellValues(16) = StringTable.StringTable.GetResourceString(848906)
                _cellValues(15) = StringTable.StringTable.GetResourceString(848920)

            Case StringTable.StringTable.GetResourceString(848926)
                _cellValues(14) = LimitInput.TextNoComma
                _cellValues(16) = StringTable.StringTable.GetResourceString(848940)
                _cellValues(15) = StringTable.StringTable.GetResourceString(848954)

            Case Else
                _cellValues(14) = ""
                _cellValues(16) = ""
                _cellValues(15) = StringTable.StringTable.GetResourceString(848960)

        End Select

        If PeriodCombo.Text = StringTable.StringTable.GetResourceString(848966) And TypeCombo.Text = StringTable.StringTable.GetResourceString(848974) Then
            _cellValues(17) = DepositAgentCombo.Text
        Else
            _cellValues(17) = ""
        End If

        If GetInUsePauseCheckBox.Checked = True Then
            _cellValues(CheckFlagIndex) = StringTable.StringTable.GetResourceString(848982)
        Else
            _cellValues(CheckFlagIndex) = StringTable.StringTable.GetResourceString(848988)
        End If

    End Sub

    Sub 월자동차감설정확인()

        PeriodCombo.Enabled = True

        Select Case CategoryCombo.Text

            Case StringTable.StringTable.GetResourceString(848994)
                GetBodyPanel.Visible = False
                GetUnitLabel.Visible = True
                OptionsPanel.Visible = False
                LimitInput.Text = StringTable.StringTable.GetResourceString(849006)
                GetAmountLabel.Visible = True
                GetAmountLabel.Text = StringTable.StringTable.GetResourceString(849012)

                GetSummaryPanel.Visible = True
                GetHeaderPanel.Visible = True
                GetHeaderPanel.Enabled = True

                TypeCombo.Enabled = True
                GetModeCombo.Enabled = True

                GetStatusLabel.Visible = True
                GetModeCombo.Visible = True


            Case StringTable.StringTable.GetResourceString(849038)
                GetBodyPanel.Visible = True
                GetUnitLabel.Visible = False
                OptionsPanel.Visible = False
                LimitInput.Text = StringTable.StringTable.GetResourceString(849048)
                GetHeaderPanel.Visible = True
                GetHeaderPanel.Enabled = True
                GetAmountLabel.Visible = False
                GetSummaryPanel.Visible = False

                TypeCombo.Enabled = True
                GetModeCombo.Enabled = True

                GetStatusLabel.Visible = True
                GetModeCombo.Visible = True

            Case StringTable.StringTable.GetResourceString(849054)
                GetBodyPanel.Visible = False
                GetUnitLabel.Visible = True
                OptionsPanel.Visible = False
                LimitInput.Text = StringTable.StringTable.GetResourceString(849074)
                PeriodCombo.Text = StringTable.StringTable.GetResourceString(849080)
                PeriodCombo.Enabled = False
                GetAmountLabel.Visible = True
                GetAmountLabel.Text = StringTable.StringTable.GetResourceString(849088)
                GetSummaryPanel.Visible = True
                TypeCombo.Text = StringTable.StringTable.GetResourceString(849120)
                GetModeCombo.Text = StringTable.StringTable.GetResourceString(849130)
                GetHeaderPanel.Visible = True
                GetHeaderPanel.Enabled = True
                TypeCombo.Enabled = True
                GetModeCombo.Enabled = False
                GetStatusLabel.Visible = True
                GetModeCombo.Visible = True

            Case StringTable.StringTable.GetResourceString(849148), StringTable.StringTable.GetResourceString(849158), StringTable.StringTable.GetResourceString(849174), StringTable.StringTable.GetResourceString(849190)

                If PeriodCombo.Text = StringTable.StringTable.GetResourceString(849208) And TypeCombo.Text = StringTable.StringTable.GetResourceString(849216) Then
                Else
                    GetBodyPanel.Visible = False
                    GetUnitLabel.Visible = True
                    OptionsPanel.Visible = True
                    StatusLabel.Text = StringTable.StringTable.GetResourceString(849224)
                    GetAmountLabel.Visible = False
                    GetAmountLabel.Text = CategoryCombo.Text & StringTable.StringTable.GetResourceString(849294)
                    GetSummaryPanel.Visible = False

                    HintLabel.Text = CategoryCombo.Text
                    TypeCombo.Text = StringTable.StringTable.GetResourceString(849314)
                    GetHeaderPanel.Visible = True
                    GetModeCombo.Text = StringTable.StringTable.GetResourceString(849324)
                    TypeCombo.Enabled = True

                    If GetFixedAmountRadio.Checked Then
                        GetHeaderPanel.Enabled = True
                        GetModeCombo.Enabled = True
                        GetStatusLabel.Visible = True
                        GetModeCombo.Visible = True
                    Else
                        GetHeaderPanel.Enabled = False
                        GetModeCombo.Enabled = False
                        GetStatusLabel.Visible = False
                        GetModeCombo.Visible = False
                    End If

                End If

            Case StringTable.StringTable.GetResourceString(849342)
                GetBodyPanel.Visible = False
                GetUnitLabel.Visible = True
                OptionsPanel.Visible = True
                GetAmountLabel.Visible = False
                GetAmountLabel.Text = StringTable.StringTable.GetResourceString(849356)
                GetSummaryPanel.Visible = False
                HintLabel.Text = StringTable.StringTable.GetResourceString(849386)
                StatusLabel.Text = StringTable.StringTable.GetResourceString(849402)
                TypeCombo.Text = StringTable.StringTable.GetResourceString(849472)
                GetHeaderPanel.Visible = True
                GetModeCombo.Text = StringTable.StringTable.GetResourceString(849482)
                TypeCombo.Enabled = True
                TypeCombo.Text = StringTable.StringTable.GetResourceString(849500)

                If GetFixedAmountRadio.Checked Then
                    GetHeaderPanel.Enabled = True
                    GetModeCombo.Enabled = True
                    GetStatusLabel.Visible = True
                    GetModeCombo.Visible = True
                Else
                    GetHeaderPanel.Enabled = False
                    GetModeCombo.Enabled = False
                    GetStatusLabel.Visible = False
                    GetModeCombo.Visible = False
                End If

            Case Else '나머지는 전부 같은 양식임

                GetBodyPanel.Visible = False
                GetUnitLabel.Visible = False
                GetAmountLabel.Visible = False
                GetSummaryPanel.Visible = False

                TypeCombo.Enabled = True
                GetModeCombo.Enabled = True

                GetHeaderPanel.Visible = True
                GetHeaderPanel.Enabled = True
                GetStatusLabel.Visible = True
                GetModeCombo.Visible = True

        End Select

        Application.DoEvents()
    End Sub

    Sub 해당_상점_기사_내용보기()

        Dim DateCon As String = ""
        Dim Gita_Con As String = ""

        입력항목을clear하기()
        Application.DoEvents()

        Select Case _actionMode

            Case 0
                Me.Close()

            Case 1
                Gita_Con = StringTable.StringTable.GetResourceString(849508) & _clickedValue & StringTable.StringTable.GetResourceString(849540)
            Case 2
                Gita_Con = StringTable.StringTable.GetResourceString(849548) & _clickedValue & StringTable.StringTable.GetResourceString(849578)
            Case 3
                Gita_Con = StringTable.StringTable.GetResourceString(849586) & _clickedValue & StringTable.StringTable.GetResourceString(849616)

        End Select

        If SessionState.ConnectionSettings.CompanyCode = StringTable.StringTable.GetResourceString(849626) Then
            Gita_Con = Gita_Con & StringTable.StringTable.GetResourceString(849636) & SessionState.ConnectionSettings.DatabaseName & StringTable.StringTable.GetResourceString(849672)
        End If
        Gita_Con = Gita_Con & StringTable.StringTable.GetResourceString(849682)

        Dim iColumnHeader As Integer
        Dim iColumnIndex As Integer
        Dim iRowIndex As Integer
        Dim KK As Integer
        Dim PP As Integer

        Dim Val1, Val2, Val3, Val_chul As String

        Dim SQL As String

        SQL = StringTable.StringTable.GetResourceString(849752)
        SQL = SQL + StringTable.StringTable.GetResourceString(849770)
        SQL = SQL + StringTable.StringTable.GetResourceString(849846)
        SQL = SQL + StringTable.StringTable.GetResourceString(849928)
        SQL = SQL + StringTable.StringTable.GetResourceString(850226)
        SQL = SQL + StringTable.StringTable.GetResourceString(850474)
        SQL = SQL + StringTable.StringTable.GetResourceString(850544)
        SQL = SQL + StringTable.StringTable.GetResourceString(850570)
        SQL = SQL + StringTable.StringTable.GetResourceString(850654)
        SQL = SQL + StringTable.StringTable.GetResourceString(850738)
        SQL = SQL + StringTable.StringTable.GetResourceString(850810)
        SQL = SQL + StringTable.StringTable.GetResourceString(850894)
        SQL = SQL + StringTable.StringTable.GetResourceString(851038)
        SQL = SQL + StringTable.StringTable.GetResourceString(851096)
        SQL = SQL + Gita_Con
        SQL = SQL + StringTable.StringTable.GetResourceString(851138)

        If DataLayer.DataAccess3.SqlHelper.GetDatatable(SQL, _dataAdapter2, _itemTable) = False Then
            Call MessageBox.Show(StringTable.StringTable.GetResourceString(851182))
            Exit Sub
        End If

        GetExpenseGrid2.DataSource = _itemTable
        GetExpenseGrid2.ClearSelection()

        If _columnsInitialized = False Then
            For iColumnIndex = 0 To GetExpenseGrid2.ColumnCount - 2
                _columnNames(iColumnIndex) = GetExpenseGrid2.Columns(iColumnIndex).Name
            Next
            _columnsInitialized = True
        End If

        If GetExpenseGrid2.RowCount > 0 Then

            For iRowIndex = 0 To GetExpenseGrid2.RowCount - 1

                If GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851236)).Value.ToString.Trim.Length > 1 Then
                    Val2 = Mid(GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851248)).Value.ToString.Trim, 1, 1)
                    Val1 = Mid(GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851260)).Value.ToString.Trim, 2, 1)
                    Val3 = ""
                    Val_chul = ""

                    출금처_내용만들기(GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851272)).Value.ToString.Trim, Val3, Val_chul)

                    GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851284)).Value = Val3 & StringTable.StringTable.GetResourceString(851294) & Val_chul

                End If

                If GetExpenseGrid2.Rows(iRowIndex).Cells(StringTable.StringTable.GetResourceString(851302)).Value.ToString.Trim = StringTable.StringTable.GetResourceString(851314) Then

                    For KK = 0 To GetExpenseGrid2.ColumnCount - 1
                        GetExpenseGrid2.Rows(iRowIndex).Cells(KK).Style.BackColor = Color.FromArgb(255, 192, 192)
                    Next

                End If

            Next

        End If


        Select Case _actionMode

            Case 0
                Me.Close()

            Case 1
            Case 2
            Case 3

        End Select

        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851320)).Visible = False
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851332)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(851344)
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851370)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(851382)
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851404)).Width = 80
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851416)).Width = 80
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851428)).Width = 80
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851438)).Visible = False
        GetExpenseGrid2.Columns(StringTable.StringTable.GetResourceString(851452)).Visible = False

    End Sub

    Private Sub UpdateDealerNoticeVisibility(sender As Object, e As EventArgs)

        If TypeCombo.Text = StringTable.StringTable.GetResourceString(851464) And PeriodCombo.Text = StringTable.StringTable.GetResourceString(851472) And GetPercentRadio.Checked = True And CategoryCombo.Text = StringTable.StringTable.GetResourceString(851480) Then
            FooterPanel.Visible = True
        Else
            FooterPanel.Visible = False
        End If

        대리점차감인가확인()

    End Sub

#End Region


End Class
End Namespace

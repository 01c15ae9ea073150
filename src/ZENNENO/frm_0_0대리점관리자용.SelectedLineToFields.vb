' Copies the cells of one selected row of the account grid into this form's fields and into
' AppGlobals.GlobalState, then hands off to 변수내용을text로옮기기. A second routine walks every grid row
' and writes elapsed-time text and background colours according to each row's status cell. The two
' routines share ExpectedReceiptNo. The first routine sets it from the selected row, and the
' second looks for the row whose cell equals that value and records its index in
' _selectedRowIndex4 and _hasHighlightedRow. Both routines read cells by column names taken from
' StringTable resources, and both keep going past any failing read.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' I_다중선택순서 indexes SelectedRows, not Rows, so it picks among the currently selected rows in
    ''' selection order. An index outside that collection makes every read fail, and all targets
    ''' stay emptied.
    ''' </summary>
    Public Sub 선택라인자료_변수로_옮기기_20150526(ByVal I_다중선택순서 As Integer)
        Dim i As Integer
        ' Any failing read below (missing column, empty cell, index outside SelectedRows) is
        ' skipped. The targets are emptied first, so such a target is left at 0 or "" rather than
        ' at a previous row's value.
        On Error Resume Next
        ' Resets the numeric targets, including the shared GlobalState.reservedQuantity, so a
        ' value from an earlier call cannot survive a failed read.
        _commissionRate = 0 : _slipNumber = 0 : RowLongValue = 0 : RowIntValueFive = 0 : RowIntValueThree = 0 : RowIntValueTwo = 0 : RowIntValueOne = 0 : PaymentType = 0 : AppGlobals.GlobalState.reservedQuantity = 0
        AppGlobals.GlobalState.SlipDate = "" : AppGlobals.GlobalState.branchName = "" : AppGlobals.GlobalState.shipDateText = "" : AppGlobals.GlobalState.originalSlipNo = "" : _lastCheckDate = "" : DriverCount = "" : RowGuidText = ""
        AppGlobals.GlobalState.extraText1 = "" : AppGlobals.GlobalState.extraText2 = "" : AppGlobals.GlobalState.extraText3 = "" : RowCodeText = "" : AppGlobals.GlobalState.currentSlipNo = ""
        ' Copies the first 35 cells by position into _rowValues and RowCopyValues. If a cell is
        ' missing or its value is Nothing, ToString fails and the slot keeps "", which
        ' RowCopyValues then receives too.
        For i = 0 To 34
            _rowValues(i) = ""
            _rowValues(i) = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(i).Value.ToString
            RowCopyValues(i) = _rowValues(i)
        Next

        ' Slots 7, 11 and 17 are overwritten from named columns through Int, which rounds toward
        ' negative infinity: 3.7 becomes 3 and -3.7 becomes -4. Each copy in RowCopyValues is
        ' refreshed right after, so the two arrays stay equal.
        _rowValues(7) = Int(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689764)).Value)
        ' _commissionRate is truncated with Int in the same way as the slots above.
        _commissionRate = Int(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689774)).Value)
        RowCopyValues(7) = _rowValues(7)
        _rowValues(11) = Int(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689784)).Value)
        RowCopyValues(11) = _rowValues(11)

        ' This slot gets the same Int treatment, and RowCopyValues(17) is updated in step with it.
        _rowValues(17) = Int(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689796)).Value)
        RowCopyValues(17) = _rowValues(17)

        ' Val reads only the leading number in the text: "123abc" gives 123 and "" gives 0.
        ' ExpectedReceiptNo takes the same value, and 전표표시_부분전표읽기경과시간표시하기 later compares grid rows
        ' against it.
        _slipNumber = Val(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689812)).Value.ToString)
        ExpectedReceiptNo = _slipNumber

        ' SlipDate is the cell text with every occurrence of a second resource string removed.
        AppGlobals.GlobalState.SlipDate = Replace(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689826)).Value.ToString, StringTable.StringTable.GetResourceString(689840), "")
        ' These assignments convert the cell value implicitly. A value that cannot be converted
        ' raises an error, which is skipped, and the field stays emptied.
        RowLongValue = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689850)).Value
        ' If the implicit conversion above failed, RowLongValue is still the 0 set at the top, so
        ' RowLongCopy gets 0.
        RowLongCopy = RowLongValue
        RowIntValueFive = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689866)).Value
        AppGlobals.GlobalState.branchName = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689880)).Value.ToString
        AppGlobals.GlobalState.shipDateText = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689894)).Value.ToString
        AppGlobals.GlobalState.originalSlipNo = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689908)).Value.ToString
        ' The date cell is formatted with a resource format string rather than taken as raw text.
        _lastCheckDate = Format(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689924)).Value, StringTable.StringTable.GetResourceString(689938))
        RowIntValueThree = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689980)).Value
        RowIntValueTwo = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(689994)).Value
        RowIntValueOne = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690008)).Value
        PaymentType = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690024)).Value
        DriverCount = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690040)).Value
        ' The cell text is scaled by 1000: "2.5" gives 2500, and text with no leading number gives
        ' 0.
        AppGlobals.GlobalState.reservedQuantity = Val(GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690054)).Value.ToString) * 1000

        RowGuidText = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690068)).Value.ToString
        ' Both labels show the same number, because ExpectedReceiptNo was set equal to
        ' _slipNumber. Each is converted to string implicitly.
        GetRegionLabel().Text = _slipNumber
        GetAmountLabel5().Text = ExpectedReceiptNo
        AppGlobals.GlobalState.extraText1 = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690082)).Value.ToString
        AppGlobals.GlobalState.extraText2 = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690096)).Value.ToString
        AppGlobals.GlobalState.extraText3 = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690110)).Value.ToString
        RowCodeText = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690124)).Value.ToString

        ' All fields must be filled before 변수내용을text로옮기기 runs, since it is called last.
        AppGlobals.GlobalState.currentSlipNo = GetAccountGrid().SelectedRows(I_다중선택순서).Cells(StringTable.StringTable.GetResourceString(690138)).Value.ToString
        변수내용을text로옮기기()
    End Sub
    ''' <summary>
    ''' Recomputes the display cells of every row in place, using one current timestamp for all
    ''' rows.
    ''' </summary>
    Public Sub 전표표시_부분전표읽기경과시간표시하기()
        ' 경과시분 is initialised once, not per row, so a failed read on one row leaves the previous
        ' row's value in use.
        Dim 부분전표상태 As Integer, 경과시분 As Integer = 0, 경과일수 As Integer
        Dim rowIdx As Integer, 마지막행번호 As Integer = 0

        On Error Resume Next
        Dim 경과일 As Date, 경과분 As Date
        Dim 전일_발행_대리점_재조회 As Date = _firstEntryDate
        ' compare_date is the "now" that every row's day difference is measured against.
        Dim compare_date As Date = ScriptTools.Helpers.FormatCurrentTimestamp()

        마지막행번호 = GetAccountGrid().RowCount - 1
        ' The row count drives the upper bound of the loop; an empty grid ends the routine before
        ' any index or flag is touched.
        If GetAccountGrid().RowCount < 1 Then '표시된 줄수가 0이면 함수 실행 종료
            Exit Sub
        End If

        ' If no row matches, the index falls back to 0. _hasHighlightedRow is only ever set to
        ' True here, never cleared.
        _selectedRowIndex4 = 0

        For rowIdx = 0 To 마지막행번호

            ' When several rows match, the last one wins, because later matches overwrite the
            ' index.
            If ExpectedReceiptNo = GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690154)).Value Then
                _selectedRowIndex4 = rowIdx
                _hasHighlightedRow = True
            End If

            부분전표상태 = -1
            부분전표상태 = Val(GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690168)).Value.ToString)
            ' The status is set to -1 before parsing, so a row whose cell value is Nothing matches
            ' no case and is left untouched. An empty string parses to 0 and lands in Case 0.
            Select Case 부분전표상태

                ' 경과분 is the base date plus 경과시분 minutes, and 경과일수 is the DateDiff between the
                ' base date and compare_date, using a resource interval.
                Case 0, 1
                    경과시분 = GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690182)).Value
                    경과일 = GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690204)).Value
                    경과분 = DateAdd(DateInterval.Minute, 경과시분, 경과일)
                    경과일수 = DateDiff(StringTable.StringTable.GetResourceString(690218), 경과일, compare_date)

                    ' Past 300 units the row shows fixed text instead of the computed values.
                    If 경과일수 > 300 Then
                        GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690224)).Value = StringTable.StringTable.GetResourceString(690238)
                    Else

                        ' When ItemLimit is 1 the first part shows 경과시분 minus 경과일수; otherwise it
                        ' shows 경과일수 itself.
                        If App.Configuration.RecordLoader.ItemLimit = 1 Then
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690252)).Value = Format(경과시분 - 경과일수, StringTable.StringTable.GetResourceString(690266)) &
                                                                        StringTable.StringTable.GetResourceString(690280) &
                                                                    Format(경과시분, StringTable.StringTable.GetResourceString(690288)) & StringTable.StringTable.GetResourceString(690304) &
                                                                    Format(경과분, StringTable.StringTable.GetResourceString(690314)) & StringTable.StringTable.GetResourceString(690328)
                            ' The row turns yellow when 경과일수 exceeds 경과시분, for example 30 - 45 =
                            ' -15. Nothing in this branch resets the colour.
                            If 경과시분 - 경과일수 < 0 Then
                                GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690334)).Style.BackColor = Color.Yellow

                            End If
                        Else

                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690348)).Value = Format(경과일수, StringTable.StringTable.GetResourceString(690362)) &
                                                                        StringTable.StringTable.GetResourceString(690376) &
                                                                    Format(경과시분, StringTable.StringTable.GetResourceString(690384)) & StringTable.StringTable.GetResourceString(690400) &
                                                                    Format(경과분, StringTable.StringTable.GetResourceString(690410)) & StringTable.StringTable.GetResourceString(690424)
                        End If

                    End If
                    ' Another cell's code selects the status text. 100000 gets fixed text on light
                    ' green, and 100001 and 100002 wrap a further cell's text in resource strings.
                    ' Every code other than 100000 resets the background to white.
                    If GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690430)).Value = 100000 Then
                        GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690452)).Value = StringTable.StringTable.GetResourceString(690462)
                        GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690472)).Style.BackColor = Color.FromArgb(192, 255, 192)
                    Else
                        If GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690482)).Value = 100001 Then
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690504)).Value = StringTable.StringTable.GetResourceString(690518)
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690534)).Value = StringTable.StringTable.GetResourceString(690544) & GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690556)).Value.ToString & StringTable.StringTable.GetResourceString(690572)
                        ElseIf GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690578)).Value = 100002 Then
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690600)).Value = StringTable.StringTable.GetResourceString(690610) & GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690622)).Value.ToString & StringTable.StringTable.GetResourceString(690638)
                        Else
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690644)).Value = StringTable.StringTable.GetResourceString(690654)
                        End If
                        GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690662)).Style.BackColor = Color.White
                    End If

                ' Statuses 2 and 3 use the same elapsed computation and display as statuses 0 and
                ' 1, but skip the 100000-code text.
                Case 2, 3
                    경과시분 = GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690672)).Value
                    경과일 = GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690694)).Value
                    경과분 = DateAdd(DateInterval.Minute, 경과시분, 경과일)
                    경과일수 = DateDiff(StringTable.StringTable.GetResourceString(690708), 경과일, compare_date)

                    If 경과일수 > 300 Then
                        GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690714)).Value = StringTable.StringTable.GetResourceString(690728)
                    Else

                        If App.Configuration.RecordLoader.ItemLimit = 1 Then
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690742)).Value = Format(경과시분 - 경과일수, StringTable.StringTable.GetResourceString(690756)) &
                                                                        StringTable.StringTable.GetResourceString(690770) &
                                                                    Format(경과시분, StringTable.StringTable.GetResourceString(690778)) & StringTable.StringTable.GetResourceString(690794) &
                                                                    Format(경과분, StringTable.StringTable.GetResourceString(690804)) & StringTable.StringTable.GetResourceString(690818)
                            If 경과시분 - 경과일수 < 0 Then
                                GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690824)).Style.BackColor = Color.Yellow

                            End If
                        Else

                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690838)).Value = Format(경과일수, StringTable.StringTable.GetResourceString(690852)) &
                                                                        StringTable.StringTable.GetResourceString(690866) &
                                                                    Format(경과시분, StringTable.StringTable.GetResourceString(690874)) & StringTable.StringTable.GetResourceString(690890) &
                                                                    Format(경과분, StringTable.StringTable.GetResourceString(690900)) & StringTable.StringTable.GetResourceString(690914)
                        End If

                        ' Only status 2 is flagged, once 경과일수 reaches 경과시분 + 5; for example 10 and
                        ' 15 turn yellow, while 10 and 14 do not.
                        If 경과일수 >= 경과시분 + 5 And 부분전표상태 = 2 Then
                            GetAccountGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(690920)).Style.BackColor = Color.Yellow
                        End If

                    End If

                ' Statuses 4 and 5, like any other value, leave the row's cells unchanged.
                Case 4

                Case 5

            End Select

        Next rowIdx


    End Sub


End Class
End Namespace

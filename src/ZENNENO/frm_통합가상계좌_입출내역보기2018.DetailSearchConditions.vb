' Turns the selections on the form into detail-search conditions kept in form fields. It first
' rebuilds three joined filter strings from the checked rows of the agency, store and driver
' grids, saving each old value so a change can be detected, and copies the memo search box text
' the same way. It then clears ExtraFilter and the slot arrays _rowCounts and _columnVisibility.
' Unless the type combo is blank or on its default entry, it reads the type, account, bank and
' status combos in that order, recording a number and a visibility flag for each and appending a
' filter fragment to ExtraFilter. It ends by showing the first page of the detail tab control.
Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits Form

    ''' <summary>
    ''' Reads control state and writes form fields; it returns nothing, so callers must read the
    ''' fields it fills, and it changes no grid or combo value.
    ''' </summary>
    Sub 상세내역_검색조건_설정하기()

        '루틴관련 변수============================================================================================================================
        Dim 기간일자설정_On As Boolean
        Dim SW_Change_Change_Condition12 As Boolean
        Dim SW_Change_Change_Condition04 As Boolean
        Dim SW_Change_Change_Condition05 As Boolean

        ' R is reused as the row index for all three grid loops and as the slot index in the reset
        ' loop.
        Dim R As Integer
        ' szFinalSql holds the joiner placed in front of each combo's fragment; it stays empty
        ' until ExtraFilter has content, so the first fragment never starts with a joiner.
        Dim szFinalSql As String

        ' Captured before ExtraFilter is cleared further down, so it holds the trimmed filter
        ' built by the previous call; moving this line below that reset would make it always
        ' empty.
        _exportFileName = ExtraFilter.Trim

        ' AndPlus is empty for the first checked row and becomes the separator afterwards, so the
        ' joined string has separators only between values.
        Dim AndPlus As String = ""

        '상세내역 조건설정
        '=========================================================================================================================================================================

        _previousAgencyFilter = _agencyFilter
        ' The old value is saved just above so the comparison after the loop can detect a change;
        ' clearing here means a grid with no rows or no checked rows gives an empty filter.
        _agencyFilter = ""
        SW_Change_Change_Condition04 = False

        ' Rows are visited top to bottom, so the joined string follows grid order: with rows 0 and
        ' 2 checked holding "A" and "C", the result is "A", then the separator, then "C".
        For R = 0 To AgencySelectGrid.RowCount - 1

            ' Column 0 is the check column, and column 1 holds the value that goes into the
            ' filter, trimmed.
            If AgencySelectGrid.Rows(R).Cells(0).Value = True Then

                _agencyFilter = _agencyFilter & AndPlus & AgencySelectGrid.Rows(R).Cells(1).Value.ToString.Trim

                ' Each grid uses its own separator resource, so the three strings can be joined
                ' differently.
                AndPlus = StringTable.StringTable.GetResourceString(983844)

            End If

        Next R

        ' The string depends only on which rows are checked and their order, so checking the same
        ' rows again gives an equal string and leaves the flag False.
        If _agencyFilter <> _previousAgencyFilter Then
            SW_Change_Change_Condition04 = True
        End If


        ' Reset so the store list does not inherit the agency list's separator for its first
        ' value.
        AndPlus = ""
        '--------------------------------------------------------------------------------------------------------------------------------------------------------

        _previousStoreFilter = _filterDriverName
        ' Same scheme as the agency grid: the previous store string was saved just above, before
        ' this clear.
        _filterDriverName = ""
        SW_Change_Change_Condition05 = False

        For R = 0 To StoreSelectGrid.RowCount - 1

            If StoreSelectGrid.Rows(R).Cells(0).Value = True Then

                ' Store values are collected into _filterDriverName, while the driver grid below
                ' fills _driverFilter.
                _filterDriverName = _filterDriverName & AndPlus & StoreSelectGrid.Rows(R).Cells(1).Value.ToString.Trim

                AndPlus = StringTable.StringTable.GetResourceString(983854)

            End If

        Next R

        If _filterDriverName <> _previousStoreFilter Then
            SW_Change_Change_Condition05 = True
        End If


        ' Reset again before the driver grid so its first value has no leading separator.
        AndPlus = ""
        '--------------------------------------------------------------------------------------------------------------------------------------------------------

        _previousDriverFilter = _driverFilter
        _driverFilter = ""
        SW_Change_Change_Condition12 = False

        ' The driver grid follows the same build-and-compare pattern, keeping the prior value in
        ' _previousDriverFilter.
        For R = 0 To DriverSelectGrid.RowCount - 1

            If DriverSelectGrid.Rows(R).Cells(0).Value = True Then

                _driverFilter = _driverFilter & AndPlus & DriverSelectGrid.Rows(R).Cells(1).Value.ToString.Trim

                AndPlus = StringTable.StringTable.GetResourceString(983864)

            End If

        Next R

        If _driverFilter <> _previousDriverFilter Then
            SW_Change_Change_Condition05 = True
        End If

        '---------------------------------------------------------------------------------------

        _lastQuery = _filterEndDate
        ' The trimmed memo search box text is stored in _filterEndDate once the previous value has
        ' been moved to _lastQuery.
        _filterEndDate = MemoSearchBox.Text.Trim
        기간일자설정_On = False
        ' Both tests always run (And, not AndAlso). Clearing the box never raises the flag, and
        ' neither does repeating the same text. For example, with a previous value of "abc", new
        ' text "abc" gives False, "abd" gives True and "" gives False.
        If _filterEndDate.Trim <> "" And _filterEndDate <> _lastQuery Then
            기간일자설정_On = True
        End If

        '---------------------------------------------------------------------------------------

        ExtraFilter = ""
        ' Slots 0 to 4 are reset on every call, so the arrays need at least five entries. Slots 0
        ' to 3 may then be overwritten by the four combos, and slot 4 keeps 0 and True.
        For R = 0 To 4
            _rowCounts(R) = 0
            _columnVisibility(R) = True
        Next R

        ' When the type combo is blank or on this entry, nothing below runs. ExtraFilter stays
        ' empty, and the account, bank and status combos are ignored even if they are set.
        If TypeCombo.Text = "" Or TypeCombo.Text = StringTable.StringTable.GetResourceString(983874) Then

        Else

            ' Starts empty so the first fragment written, from whichever block, gets no leading
            ' joiner.
            szFinalSql = ""

            ' Compared without Trim, unlike the three combos below, so surrounding spaces make no
            ' case match and leave slot 0 at its reset values.
            Select Case TypeCombo.Text

                ' The first case in each block sets the slot to 0 and True and adds no fragment.
                ' The remaining cases come in pairs: the first of each pair sets visibility True
                ' and the second sets it False.
                Case StringTable.StringTable.GetResourceString(983882)
                    _rowCounts(0) = 0
                    _columnVisibility(0) = True

                Case StringTable.StringTable.GetResourceString(983890)
                    ' Assigned rather than appended because the type block is the first to write
                    ' ExtraFilter after the reset.
                    ExtraFilter = StringTable.StringTable.GetResourceString(983900)
                    _rowCounts(0) = 0
                    _columnVisibility(0) = True

                Case StringTable.StringTable.GetResourceString(983916)
                    _rowCounts(0) = 0
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(983932)

                Case StringTable.StringTable.GetResourceString(983960)
                    _rowCounts(0) = 1
                    _columnVisibility(0) = True
                    ExtraFilter = StringTable.StringTable.GetResourceString(983972)

                Case StringTable.StringTable.GetResourceString(983988)
                    _rowCounts(0) = 1
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(984006)

                Case StringTable.StringTable.GetResourceString(984032)
                    _rowCounts(0) = 2
                    _columnVisibility(0) = True
                    ExtraFilter = StringTable.StringTable.GetResourceString(984042)

                Case StringTable.StringTable.GetResourceString(984056)
                    _rowCounts(0) = 2
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(984072)

                Case StringTable.StringTable.GetResourceString(984096)
                    _rowCounts(0) = 3
                    _columnVisibility(0) = True
                    ExtraFilter = StringTable.StringTable.GetResourceString(984106)

                Case StringTable.StringTable.GetResourceString(984120)
                    _rowCounts(0) = 3
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(984136)

                Case StringTable.StringTable.GetResourceString(984160)
                    _rowCounts(0) = 4
                    _columnVisibility(0) = True
                    ExtraFilter = StringTable.StringTable.GetResourceString(984168)

                Case StringTable.StringTable.GetResourceString(984180)
                    _rowCounts(0) = 4
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(984194)

                Case StringTable.StringTable.GetResourceString(984216)
                    _rowCounts(0) = 51
                    _columnVisibility(0) = True
                    ExtraFilter = StringTable.StringTable.GetResourceString(984228)

                Case StringTable.StringTable.GetResourceString(984240)
                    _rowCounts(0) = 5
                    _columnVisibility(0) = False
                    ExtraFilter = StringTable.StringTable.GetResourceString(984258)

            End Select

            ' Once a fragment exists, the joiner is loaded so the next block places it between
            ' fragments. If type gives T and account gives A, ExtraFilter becomes T, then the
            ' joiner, then A. If type gives nothing, the account fragment is written alone.
            If ExtraFilter.Trim <> "" Then

                szFinalSql = StringTable.StringTable.GetResourceString(984280)

            End If

            ' The account combo uses the same table of cases, stores its values in slot 1 and
            ' appends each fragment after the current joiner.
            Select Case AccountCombo2.Text.Trim

                Case StringTable.StringTable.GetResourceString(984288)
                    _rowCounts(1) = 0
                    _columnVisibility(1) = True

                Case StringTable.StringTable.GetResourceString(984296)
                    ' Appended after szFinalSql, which is still empty only if the type block added
                    ' nothing.
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984306)

                    _rowCounts(1) = 0
                    _columnVisibility(1) = True

                Case StringTable.StringTable.GetResourceString(984322)
                    _rowCounts(1) = 0
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984338)

                Case StringTable.StringTable.GetResourceString(984366)
                    _rowCounts(1) = 1
                    _columnVisibility(1) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984378)

                Case StringTable.StringTable.GetResourceString(984394)
                    _rowCounts(1) = 1
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984412)

                Case StringTable.StringTable.GetResourceString(984438)
                    _rowCounts(1) = 2
                    _columnVisibility(1) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984448)

                Case StringTable.StringTable.GetResourceString(984462)
                    _rowCounts(1) = 2
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984478)

                Case StringTable.StringTable.GetResourceString(984502)
                    _rowCounts(1) = 3
                    _columnVisibility(1) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984512)

                Case StringTable.StringTable.GetResourceString(984526)
                    _rowCounts(1) = 3
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984542)

                Case StringTable.StringTable.GetResourceString(984566)
                    _rowCounts(1) = 4
                    _columnVisibility(1) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984574)

                Case StringTable.StringTable.GetResourceString(984586)
                    _rowCounts(1) = 4
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984600)

                Case StringTable.StringTable.GetResourceString(984622)
                    _rowCounts(1) = 51
                    _columnVisibility(1) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984634)

                Case StringTable.StringTable.GetResourceString(984646)
                    _rowCounts(1) = 5
                    _columnVisibility(1) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984664)

            End Select

            ' Re-checked after each block, so a combo that adds nothing does not stop a later
            ' combo from getting the joiner once any earlier fragment exists.
            If ExtraFilter.Trim <> "" Then

                szFinalSql = StringTable.StringTable.GetResourceString(984686)

            End If

            ' The bank combo fills slot 2 by the same scheme, with its own joiner loaded from the
            ' check just above.
            Select Case BankCombo.Text.Trim

                Case StringTable.StringTable.GetResourceString(984694)
                    _rowCounts(2) = 0
                    _columnVisibility(2) = True

                Case StringTable.StringTable.GetResourceString(984702)
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984712)

                    _rowCounts(2) = 0
                    _columnVisibility(2) = True

                Case StringTable.StringTable.GetResourceString(984728)
                    _rowCounts(2) = 0
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984744)

                Case StringTable.StringTable.GetResourceString(984772)
                    _rowCounts(2) = 1
                    _columnVisibility(2) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984784)

                Case StringTable.StringTable.GetResourceString(984800)
                    _rowCounts(2) = 1
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984818)

                Case StringTable.StringTable.GetResourceString(984844)
                    _rowCounts(2) = 2
                    _columnVisibility(2) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984854)

                Case StringTable.StringTable.GetResourceString(984868)
                    _rowCounts(2) = 2
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984884)

                Case StringTable.StringTable.GetResourceString(984908)
                    _rowCounts(2) = 3
                    _columnVisibility(2) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984918)

                Case StringTable.StringTable.GetResourceString(984932)
                    _rowCounts(2) = 3
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984948)

                Case StringTable.StringTable.GetResourceString(984972)
                    _rowCounts(2) = 4
                    _columnVisibility(2) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(984980)

                Case StringTable.StringTable.GetResourceString(984992)
                    _rowCounts(2) = 4
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985006)

                Case StringTable.StringTable.GetResourceString(985028)
                    _rowCounts(2) = 51
                    _columnVisibility(2) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985040)

                Case StringTable.StringTable.GetResourceString(985052)
                    _rowCounts(2) = 5
                    _columnVisibility(2) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985070)

            End Select

            If ExtraFilter.Trim <> "" Then

                szFinalSql = StringTable.StringTable.GetResourceString(985092)

            End If

            ' The status combo fills slot 3 by the same scheme and is the last combo read.
            Select Case StatusCombo.Text.Trim

                Case StringTable.StringTable.GetResourceString(985100)
                    _rowCounts(3) = 0
                    _columnVisibility(3) = True

                Case StringTable.StringTable.GetResourceString(985108)
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985118)

                    _rowCounts(3) = 0
                    _columnVisibility(3) = True

                Case StringTable.StringTable.GetResourceString(985134)
                    _rowCounts(3) = 0
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985150)

                Case StringTable.StringTable.GetResourceString(985178)
                    _rowCounts(3) = 1
                    _columnVisibility(3) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985190)

                Case StringTable.StringTable.GetResourceString(985206)
                    _rowCounts(3) = 1
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985224)

                Case StringTable.StringTable.GetResourceString(985250)
                    _rowCounts(3) = 2
                    _columnVisibility(3) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985260)

                Case StringTable.StringTable.GetResourceString(985274)
                    _rowCounts(3) = 2
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985290)

                Case StringTable.StringTable.GetResourceString(985314)
                    _rowCounts(3) = 3
                    _columnVisibility(3) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985324)

                Case StringTable.StringTable.GetResourceString(985338)
                    _rowCounts(3) = 3
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985354)

                Case StringTable.StringTable.GetResourceString(985378)
                    _rowCounts(3) = 4
                    _columnVisibility(3) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985386)

                Case StringTable.StringTable.GetResourceString(985398)
                    _rowCounts(3) = 4
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985412)

                Case StringTable.StringTable.GetResourceString(985434)
                    _rowCounts(3) = 51
                    _columnVisibility(3) = True
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985446)

                Case StringTable.StringTable.GetResourceString(985458)
                    _rowCounts(3) = 5
                    _columnVisibility(3) = False
                    ExtraFilter = ExtraFilter & szFinalSql & StringTable.StringTable.GetResourceString(985476)

            End Select

            If ExtraFilter.Trim <> "" Then

                szFinalSql = StringTable.StringTable.GetResourceString(985498)

            End If

        End If

        ' Runs on every call, including when the combo blocks were skipped, so the detail tab
        ' control always returns to its first page.
        GetDetailTabControl().SelectedIndex = 0

    End Sub

End Class
End Namespace

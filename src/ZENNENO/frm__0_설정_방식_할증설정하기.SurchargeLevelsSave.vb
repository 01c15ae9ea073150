' Saves and edits per-store surcharge settings on this form, using the grid of stores, the amount
' inputs and the level check boxes. SaveSurcharges asks for confirmation, writes a log entry and
' runs one command for _storeCode. It then runs one command for each selected grid row, exports
' rows stamped with server time and reloads through 상점자료읽기. 해당상점읽어표시하기 and the three OnLevel
' handlers fill in and switch the level check boxes, while text자료를변수로옮기기 and 변수내용을text로옮기기 copy
' fields between controls and _newValues in opposite directions. 자료입력하기 turns _newValues into one
' statement. Every command is assembled in the shared GlobalState.strCmd just before ExecuteSQL
' runs it.
Imports AppGlobals
Imports AppSession
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
    Partial Public Class frm__0_설정_방식_할증설정하기
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Store code used in the SQL text of SaveSurcharges, where its single quotes are always
        ''' doubled first.
        ''' </summary>
        Dim _storeCode As String

        Private Sub SaveSurcharges(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Dim aaa As Boolean
            Dim ppa As String

            ' Only MethodType 0 or 2 asks for confirmation. Any other MethodType goes straight on
            ' to the save without a prompt.
            If MethodType = 2 Or MethodType = 0 Then
                aaa = MsgBox(StringTable.StringTable.GetResourceString(892084), vbYesNo) = vbYes
                If aaa = False Then Exit Sub
            End If

            Me.GetSuffixLabel2().Text = StringTable.StringTable.GetResourceString(892152)

            ' Set before logging and any SQL runs. This routine never sets it back, on any exit
            ' path.
            CommissionState.ProcessMode = 1

            Dim name_main, name_sub, name_search, code_search As String
            Dim last_id_main As Long
            Dim last_id_search As String
            name_main = StringTable.StringTable.GetResourceString(892170) : name_sub = StringTable.StringTable.GetResourceString(892182)
            name_search = StringTable.StringTable.GetResourceString(892198) : code_search = StringTable.StringTable.GetResourceString(892210)
            last_id_main = 0 : last_id_search = StringTable.StringTable.GetResourceString(892226)
            ' The log entry is written before any command runs, so it exists even when a later
            ' command fails.
            Call RecordLoader.InsertLogEntry(name_main, name_sub, name_search, code_search, last_id_main, last_id_search)

            GlobalState.strCmd = ""
            GlobalState.strCmd = StringTable.StringTable.GetResourceString(892244)
            ' Quotes in the store code are doubled so it stays inside its SQL literal, for example
            ' A'B becomes A''B.
            GlobalState.strCmd = GlobalState.strCmd & StringTable.StringTable.GetResourceString(892308) & Replace(_storeCode, "'", "''") & StringTable.StringTable.GetResourceString(892342)

            ' A -1 from ExecuteSQL counts as failure. The message is shown, but the routine
            ' carries on to the per-row loop.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.strCmd) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(892354), vbCritical)
            End If

            Dim pp As Integer = 0
            Dim mm As Integer = 0
            Dim tempstring As String = ""

            ' pp is the last row index, not the count. With RowCount 0, pp is -1 and the routine
            ' exits here, before ExportAllRows, the reload and the reset of HasPendingChanges.
            pp = GetSurchargeGrid().RowCount - 1 '전체 추가수
            If pp < 0 Then Exit Sub
            ' Walks indexes 0 to pp, which is RowCount - 1. For example, with 5 rows it visits 0
            ' to 4.
            For mm = 0 To pp '파악된 추가수만큼 입력
                ' The key column is read for every row, but only selected rows overwrite
                ' tempstring with the other column and are saved.
                tempstring = GetSurchargeGrid().Rows(mm).Cells(StringTable.StringTable.GetResourceString(892422)).Value.ToString

                ' Only selected rows are written. With rows 1 and 3 selected out of 5, two
                ' commands run and the other rows stay untouched.
                If GetSurchargeGrid().Rows(mm).Selected = True Then
                    tempstring = GetSurchargeGrid().Rows(mm).Cells(StringTable.StringTable.GetResourceString(892430)).Value.ToString

                    ' From here to the end of this routine a runtime error jumps to SaveFailed,
                    ' which shows it and leaves HasPendingChanges set.
                    On Error GoTo SaveFailed
                    ' A blank or all-space key skips that row without a message.
                    If Trim(tempstring) = "" Then '해당칸이 없음
                    Else  '해당칸이 있음
                        ' Val parses the leading numeric part of the comma-free text: "1500" gives
                        ' 1500, "" gives 0 and "12abc" gives 12. The same three values from the
                        ' inputs go to every selected row, not values taken from each row.
                        Dim F상점기본추가요금 As Long = Val(GetLimitInput().TextNoComma)
                        Dim F상점기본활주로요금 As Long = Val(GetAmountInput().TextNoComma)
                        Dim F상점기본예약시요금 As Long = Val(GetRateInput().TextNoComma)

                        GlobalState.strCmd = StringTable.StringTable.GetResourceString(892438)
                        ' The numbers are joined into the SQL without quotes, while the row key
                        ' and the store code below are quote-doubled.
                        GlobalState.strCmd = GlobalState.strCmd & StringTable.StringTable.GetResourceString(892480) & F상점기본추가요금 & StringTable.StringTable.GetResourceString(892504)
                        GlobalState.strCmd = GlobalState.strCmd & StringTable.StringTable.GetResourceString(892514) & F상점기본예약시요금 & StringTable.StringTable.GetResourceString(892536)
                        GlobalState.strCmd = GlobalState.strCmd & StringTable.StringTable.GetResourceString(892546) & F상점기본활주로요금 & StringTable.StringTable.GetResourceString(892568)
                        GlobalState.strCmd = GlobalState.strCmd & StringTable.StringTable.GetResourceString(892576) & Replace(tempstring, "'", "''") & StringTable.StringTable.GetResourceString(892606) & Replace(_storeCode, "'", "''") & StringTable.StringTable.GetResourceString(892642)

                        ' A failed row only shows a message. The loop goes on with the next row.
                        If ServerRegistry.Server01.ExecuteSQL(GlobalState.strCmd) = -1 Then
                            MsgBox(StringTable.StringTable.GetResourceString(892650), vbCritical)
                        End If

                    End If
                End If
            Next

            ' One server timestamp, taken after all rows are written, is used for the whole
            ' export.
            ppa = ServerRegistry.Server01.GetSqlDateTime '현재시간 서버에서 가져오기

            ' Export first, then reload, and only then clear HasPendingChanges, so the flag stays
            ' set if either call raises an error.
            Call RecordLoader.ExportAllRows(ppa)
            Call 상점자료읽기()
            HasPendingChanges = False
            ' Keeps the success path from falling into the SaveFailed handler.
            Exit Sub
SaveFailed:
            ' Shows the error text. HasPendingChanges keeps its previous value.
            MsgBox(Err.Description, vbCritical)

        End Sub

        ''' <summary>
        ''' Builds one statement from two halves. The left half holds the 17 names in
        ''' _itemNames(0..16), each followed by a separator. The right half holds the 17 values in
        ''' _newValues(0..16), each wrapped, then the current user and the server time. Indexes 17
        ''' and 18, which text자료를변수로옮기기 fills, are not part of this statement.
        ''' </summary>
        Public Sub 자료입력하기()

            ' Uses the server clock, unlike 변수내용을text로옮기기, which uses the local clock.
            Dim passtime As String = ServerRegistry.Server01.GetSqlDateTime

            GlobalState.strCmd = ""

            ' Index 0 is always overwritten with the company code, whatever the form put there.
            _newValues(0) = GlobalState.CompanyCode
            Dim leftstring As String = StringTable.StringTable.GetResourceString(892696)
            For i = 0 To 16
                leftstring = leftstring & _itemNames(i) & StringTable.StringTable.GetResourceString(892744)
            Next
            leftstring = leftstring & StringTable.StringTable.GetResourceString(892754)
            Dim rightstring As String = ""
            For ii = 0 To 16
                ' Each value is trimmed and quote-doubled, so " A'B " becomes A''B.
                rightstring = rightstring & StringTable.StringTable.GetResourceString(892802) & Replace(Trim(_newValues(ii)), "'", "''") & StringTable.StringTable.GetResourceString(892810)
            Next

            ' The user name is quote-doubled, while passtime from the server is added as it is.
            rightstring = rightstring & StringTable.StringTable.GetResourceString(892820) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(892828)
            rightstring = rightstring & StringTable.StringTable.GetResourceString(892838) & passtime & StringTable.StringTable.GetResourceString(892846)

            GlobalState.strCmd = leftstring & rightstring

            ' A failure only shows a message. Nothing is retried and nothing is rolled back.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.strCmd) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(892854), vbCritical)
            End If

        End Sub

        ''' <summary>
        ''' Acts on the state of GetCheckBox3 after the click. Answering No calls 취소check하기 and
        ''' stops. Checking it clears the other two level boxes together with the minimum, maximum
        ''' and round boxes, so at most one level box stays checked. Unchecking it clears only
        ''' minimum, maximum and round. The chosen passtime string then goes to 상점전체설정변경하기.
        ''' </summary>
        Private Sub OnLevel2Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim ab As Boolean = Me.GetCheckBox3().Checked

            Dim aaa As Boolean
            aaa = MsgBox(StringTable.StringTable.GetResourceString(892904), vbYesNo) = vbYes
            If aaa = True Then

            Else
                Call 취소check하기()
                Exit Sub
            End If

            Dim passtime As String = ""

            If Me.GetCheckBox3().Checked = True Then
                Me.GetEnableCheckBox2().Checked = False

                Me.GetDefaultCheckBox().Checked = False

                Me.GetMinimumCheckBox().Checked = False

                Me.GetMaximumCheckBox().Checked = False

                Me.GetRoundCheckBox().Checked = False

                passtime = StringTable.StringTable.GetResourceString(892960)
            Else
                Me.GetMinimumCheckBox().Checked = False
                Me.GetMaximumCheckBox().Checked = False
                Me.GetRoundCheckBox().Checked = False
                passtime = StringTable.StringTable.GetResourceString(893048)
            End If
            상점전체설정변경하기(passtime)
            변경표시하기()

        End Sub

        ''' <summary>
        ''' Same pattern as OnLevel2Clicked, with GetDefaultCheckBox as the level box that decides
        ''' the branch.
        ''' </summary>
        Private Sub OnLevel1Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Dim aaa As Boolean

            aaa = MsgBox(StringTable.StringTable.GetResourceString(893258), vbYesNo) = vbYes
            If aaa = True Then

            Else
                Call 취소check하기()
                Exit Sub
            End If


            Dim passtime As String = ""

            If Me.GetDefaultCheckBox().Checked = True Then
                Me.GetEnableCheckBox2().Checked = False

                Me.GetCheckBox3().Checked = False

                Me.GetMinimumCheckBox().Checked = False

                Me.GetMaximumCheckBox().Checked = False

                Me.GetRoundCheckBox().Checked = False

                passtime = StringTable.StringTable.GetResourceString(893314)
            Else
                Me.GetMinimumCheckBox().Checked = False
                Me.GetMaximumCheckBox().Checked = False
                Me.GetRoundCheckBox().Checked = False
                passtime = StringTable.StringTable.GetResourceString(893402)
            End If
            상점전체설정변경하기(passtime)
            변경표시하기()

        End Sub

        ''' <summary>
        ''' Same pattern as OnLevel2Clicked, with GetEnableCheckBox2 as the level box that decides
        ''' the branch.
        ''' </summary>
        Private Sub OnLevel3Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Dim aaa As Boolean

            aaa = MsgBox(StringTable.StringTable.GetResourceString(893082), vbYesNo) = vbYes
            If aaa = True Then

            Else
                Call 취소check하기()
                Exit Sub
            End If

            Dim passtime As String = ""

            If Me.GetEnableCheckBox2().Checked = True Then
                Me.GetCheckBox3().Checked = False
                Me.GetDefaultCheckBox().Checked = False

                Me.GetMinimumCheckBox().Checked = False

                Me.GetMaximumCheckBox().Checked = False

                Me.GetRoundCheckBox().Checked = False

                passtime = StringTable.StringTable.GetResourceString(893138)
            Else
                Me.GetMinimumCheckBox().Checked = False
                Me.GetMaximumCheckBox().Checked = False
                Me.GetRoundCheckBox().Checked = False
                passtime = StringTable.StringTable.GetResourceString(893226)
            End If
            상점전체설정변경하기(passtime)
            변경표시하기()

        End Sub

        ''' <summary>
        ''' Needs a current row in the grid, because CurrentRow is used without a check. Assigning a
        ''' cell value outside a NumericUpDown's Minimum and Maximum raises an error.
        ''' </summary>
        Public Sub 해당상점읽어표시하기()
            GetLimitInput().Text = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893432)).Value
            GetAmountInput().Text = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893448)).Value
            GetRateInput().Text = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893464)).Value

            GetNumericUpDown9().Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893480)).Value
            GetNumericUpDown7().Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893498)).Value
            GetNumericUpDown8().Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893516)).Value
            GetNumericUpDown6().Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893534)).Value

            ' Copies the three stored level values, which decide the level check boxes below.
            Surcharge1Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893552)).Value
            Surcharge2Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893572)).Value
            Surcharge3Value = GetSurchargeGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(893592)).Value

            ' Any value above 0 checks the box, so 2 checks it here, while
            ' 취소check하기_개별할증적용_20160728 tests for exactly 1.
            If Surcharge1Value > 0 Then
                GetDefaultCheckBox().Checked = True
            Else
                GetDefaultCheckBox().Checked = False
            End If

            If Surcharge2Value > 0 Then
                GetCheckBox3().Checked = True
            Else
                GetCheckBox3().Checked = False
            End If

            If Surcharge3Value > 0 Then
                GetEnableCheckBox2().Checked = True
            Else
                GetEnableCheckBox2().Checked = False
            End If


            변경표시하기()
        End Sub

        ''' <summary>
        ''' Fills _newValues from the controls. Indexes 0, 3, 10 to 13 and 15 are left as they are,
        ''' and 자료입력하기 sets index 0 later.
        ''' </summary>
        Public Sub text자료를변수로옮기기()

            _newValues(1) = StringTable.StringTable.GetResourceString(893612)

            ' SelectedIndex 1 and 2 each map to their own string. Every other index, including -1
            ' when nothing is selected, takes Case Else.
            Select Case GetModeComboBox().SelectedIndex
                Case 1
                    _newValues(2) = StringTable.StringTable.GetResourceString(893620)
                Case 2
                    _newValues(2) = StringTable.StringTable.GetResourceString(893626)
                Case Else
                    _newValues(2) = StringTable.StringTable.GetResourceString(893632)
            End Select


            ' Adding 100 pads the number to two digits. Str$ gives " 107" for 7, Trim gives "107",
            ' and Mid from position 2 gives "07", while 23 gives "23". This holds for values 0 to
            ' 99. The result is hour, separator, minute, which 변수내용을text로옮기기 reads back at
            ' positions 1 and 4.
            _newValues(4) = Mid(Trim(Str$(100 + GetNumericUpDown1().Value)), 2, 2) + StringTable.StringTable.GetResourceString(893638) + Mid(Trim(Str$(100 + GetNumericUpDown3().Value)), 2, 2)
            _newValues(5) = ""
            _newValues(6) = Mid(Trim(Str$(100 + GetNumericUpDown4().Value)), 2, 2) + StringTable.StringTable.GetResourceString(893644) + Mid(Trim(Str$(100 + GetNumericUpDown2().Value)), 2, 2)

            _newValues(7) = GetNumberInput1().TextNoComma
            _newValues(8) = GetComboBox1().Text

            Select Case GetTypeComboBox().SelectedIndex
                Case 1
                    _newValues(9) = StringTable.StringTable.GetResourceString(893650)
                Case 2
                    _newValues(9) = StringTable.StringTable.GetResourceString(893656)
                Case Else
                    _newValues(9) = StringTable.StringTable.GetResourceString(893662)
            End Select

            _newValues(14) = GetNumberInput2().TextNoComma
            _newValues(16) = GetNumericUpDown5().Value
            ' The checked state is stored as one of two strings. 변수내용을text로옮기기 later treats only
            ' Val = 1 as checked.
            If GetEnableCheckBox().Checked = True Then
                _newValues(17) = StringTable.StringTable.GetResourceString(893668)
            Else
                _newValues(17) = StringTable.StringTable.GetResourceString(893674)
            End If
            _newValues(18) = GetMinimumInput().TextNoComma

        End Sub

        ''' <summary>
        ''' On Error Resume Next skips any assignment that fails, such as a missing combo item or an
        ''' out-of-range value, so the form can end up only partly filled.
        ''' </summary>
        Public Sub 변수내용을text로옮기기()

            On Error Resume Next


            ' Local time, used only to replace indexes 10 and 12 below.
            Dim passtime As String = Format(Now(), StringTable.StringTable.GetResourceString(893680))

            ' Val maps "1" to Items(1) and "2" to Items(2). Non-numeric text and 0 give Items(0).
            Select Case Val(_newValues(2))
                Case 1
                    GetModeComboBox().Text = GetModeComboBox().Items(1)
                Case 2
                    GetModeComboBox().Text = GetModeComboBox().Items(2)
                Case Else
                    GetModeComboBox().Text = GetModeComboBox().Items(0)
            End Select

            ' Any nonzero value checks the box, including a value such as 3 that selected Items(0)
            ' above.
            If Val(_newValues(2)) = 0 Then
                GetCheckBox1().Checked = False
            Else
                GetCheckBox1().Checked = True
            End If

            Dim startHour, startMinute As String

            startHour = Mid(_newValues(4), 1, 2)
            startMinute = Mid(_newValues(4), 4, 2)
            ' Characters 1 and 2 are the hour and characters 4 and 5 the minute, so a value
            ' starting "07" with "30" at positions 4 and 5 sets 7 and 30.
            GetNumericUpDown1().Value = Val(Mid(_newValues(4), 1, 2))
            GetNumericUpDown3().Value = Val(Mid(_newValues(4), 4, 2))

            Dim endHour, endMinute As String

            endHour = Mid(_newValues(6), 1, 2)
            endMinute = Mid(_newValues(6), 4, 2)
            ' The string is converted implicitly to the Decimal Value. Text that is not numeric
            ' raises an error, which Resume Next skips, leaving the old value.
            GetNumericUpDown4().Value = endHour
            GetNumericUpDown2().Value = endMinute

            GetNumberInput1().Text = _newValues(7)
            GetComboBox1().Text = _newValues(8)

            Select Case Val(_newValues(9))
                Case 1
                    GetTypeComboBox().Text = GetTypeComboBox().Items(1)
                Case 2
                    GetTypeComboBox().Text = GetTypeComboBox().Items(2)
                Case Else
                    GetTypeComboBox().Text = GetTypeComboBox().Items(0)
            End Select

            If Val(_newValues(9)) = 0 Then
                GetCheckBox2().Checked = False
            Else
                GetCheckBox2().Checked = True
            End If

            GetNumberInput2().Text = _newValues(14)

            ' Appends a fixed suffix, drops the first character and compares the result to a fixed
            ' string. When they differ, the stored value is replaced with the local time in
            ' passtime.
            If Mid(_newValues(10) + StringTable.StringTable.GetResourceString(893704), 2) <> StringTable.StringTable.GetResourceString(893718) Then
                _newValues(10) = passtime
            End If
            If Mid(_newValues(12) + StringTable.StringTable.GetResourceString(893726), 2) <> StringTable.StringTable.GetResourceString(893740) Then
                _newValues(12) = passtime
            End If

            GetNumericUpDown5().Value = Val(_newValues(16))

            If Val(_newValues(17)) = 1 Then
                GetEnableCheckBox().Checked = True
            Else
                GetEnableCheckBox().Checked = False
            End If
            ' The number is shown as text, so a non-numeric stored value shows 0.
            GetMinimumInput().Text = Val(_newValues(18))


        End Sub

        Private Sub OnEmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End Sub

        ''' <summary>
        ''' Colours each panel light green (192, 255, 192) when its check box is checked and
        ''' WhiteSmoke otherwise. Each Surcharge value is set to exactly 1 or 0.
        ''' </summary>
        Public Sub 변경표시하기_개별할증적용_20160728()
            If GetSurchargeCheckBox().Checked = True Then
                GetOptionsPanel2().BackColor = Color.FromArgb(192, 255, 192)
                Surcharge1Value = 1
            Else
                Surcharge1Value = 0
                GetOptionsPanel2().BackColor = Color.WhiteSmoke
            End If

            If GetActiveCheckBox().Checked = True Then
                Surcharge2Value = 1
                GetHeaderPanel().BackColor = Color.FromArgb(192, 255, 192)
            Else
                GetHeaderPanel().BackColor = Color.WhiteSmoke
                Surcharge2Value = 0
            End If

            If GetEnableCheckBox3().Checked = True Then
                GetButtonPanel2().BackColor = Color.FromArgb(192, 255, 192)
                Surcharge3Value = 1
            Else
                GetButtonPanel2().BackColor = Color.WhiteSmoke
                Surcharge3Value = 0
            End If
        End Sub

        ''' <summary>
        ''' Puts the three level check boxes back from the stored values. Only a value of exactly 1
        ''' checks a box.
        ''' </summary>
        Public Sub 취소check하기_개별할증적용_20160728()
            If Surcharge1Value = 1 Then
                GetDefaultCheckBox().Checked = True
            Else
                GetDefaultCheckBox().Checked = False
            End If

            If Surcharge2Value = 1 Then
                GetCheckBox3().Checked = True
            Else
                GetCheckBox3().Checked = False
            End If

            If Surcharge3Value = 1 Then
                GetEnableCheckBox2().Checked = True
            Else
                GetEnableCheckBox2().Checked = False
            End If
        End Sub

    End Class
End Namespace

' Two click handlers that save settings. SaveSettingsClick reads eight numeric inputs and compares
' each with its GlobalState counterpart. It writes a RecordLoader.InsertLogEntry record for each
' one that differs. Only if something changed does it copy the values into GlobalState and run one
' SQL statement through ServerRegistry.Database. ApplyModeClick turns the region combo box text
' into a mode of 0 to 2 and runs an update for GlobalState.BranchCode. It stores the mode only if
' ExecuteSQL does not return -1, then logs the choice and calls the 지사설정 routine.
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Each input goes through Val, which stops at the first character it cannot read as part of a
    ''' number. For example, Val("12,500") gives 12, while comma-free "12500" gives 12500. CInt then
    ''' rounds half to even.
    ''' </summary>
    Private Sub SaveSettingsClick(e As Object, g As EventArgs)
        Dim changed As Boolean
        Dim quantity, amount4, amount3, amount1 As Integer
        Dim amount2 As Integer = CInt(Val(StringTable.StringTable.GetResourceString(796664) & AmountInput2().TextNoComma))
        amount1 = CInt(Val(AmountInput1().TextNoComma))
        amount3 = CInt(Val(StringTable.StringTable.GetResourceString(796670) & AmountInput3().TextNoComma))
        amount4 = CInt(Val(StringTable.StringTable.GetResourceString(796676) & AmountInput4().TextNoComma))
        quantity = CInt(Val(StringTable.StringTable.GetResourceString(796682) & GetQuantityInput6().TextNoComma))
        ' Total and discount stay Double here, so the comparisons below see fractional input
        ' exactly as typed, before any rounding to Integer.
        Dim total, discount As Double
        Dim balance As Integer = CInt(Val(StringTable.StringTable.GetResourceString(796688) & GetBalanceInput().TextNoComma))
        changed = False
        total = Val(StringTable.StringTable.GetResourceString(796694) & GetTotalInput().TextNoComma)
        discount = Val(StringTable.StringTable.GetResourceString(796700) & GetDiscountInput2().TextNoComma)

        ' Each differing value is logged separately with its old and new value as strings, so
        ' several changes in one click produce several log entries. This happens before
        ' GlobalState is overwritten, which keeps the old value available for the log.
        If amount1 <> GlobalState.AmountSetting1 Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(796706), CStr(GlobalState.AmountSetting1), CStr(amount1), StringTable.StringTable.GetResourceString(796728), 0, StringTable.StringTable.GetResourceString(796742))
            changed = True
        End If
        If amount2 <> GlobalState.AmountSetting2 Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(796764), CStr(GlobalState.AmountSetting2), CStr(amount2), StringTable.StringTable.GetResourceString(796784), 0, StringTable.StringTable.GetResourceString(796796))
            changed = True
        End If
        If amount3 <> GlobalState.AmountSetting3 Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(796816), CStr(GlobalState.AmountSetting3), CStr(amount3), StringTable.StringTable.GetResourceString(796840), 0, StringTable.StringTable.GetResourceString(796856))
            changed = True
        End If
        If amount4 <> GlobalState.AmountSetting4 Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(796880), CStr(GlobalState.AmountSetting4), CStr(amount4), StringTable.StringTable.GetResourceString(796906), 0, StringTable.StringTable.GetResourceString(796924))
            changed = True
        End If
        If quantity <> GlobalState.QuantitySetting Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(796950), CStr(GlobalState.QuantitySetting), CStr(quantity), StringTable.StringTable.GetResourceString(796976), 0, StringTable.StringTable.GetResourceString(796994))
            changed = True
        End If
        If balance <> GlobalState.BalanceSetting Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(797020), CStr(GlobalState.BalanceSetting), CStr(balance), StringTable.StringTable.GetResourceString(797050), 0, StringTable.StringTable.GetResourceString(797080))
            changed = True
        End If
        If total <> GlobalState.TotalSetting Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(797110), CStr(GlobalState.TotalSetting), CStr(total), StringTable.StringTable.GetResourceString(797140), 0, StringTable.StringTable.GetResourceString(797170))
            changed = True
        End If
        If discount <> GlobalState.DiscountSetting Then
            RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(797200), CStr(GlobalState.DiscountSetting), CStr(discount), StringTable.StringTable.GetResourceString(797234), 0, StringTable.StringTable.GetResourceString(797268))
            changed = True
        End If

        ' If no value differs, GlobalState is left as it was and no statement is sent to the
        ' database.
        If changed Then
            GlobalState.AmountSetting1 = amount1
            GlobalState.AmountSetting3 = amount3
            GlobalState.AmountSetting2 = amount2
            GlobalState.AmountSetting4 = amount4
            GlobalState.QuantitySetting = quantity
            GlobalState.BalanceSetting = balance
            ' CInt rounds half to even, so a total of 12.5 is stored as 12 and 13.5 as 14. A value
            ' with a fraction therefore differs from the stored Integer again on the next save.
            GlobalState.TotalSetting = CInt(total)
            GlobalState.DiscountSetting = CInt(discount)

            ' The statement is assembled in the shared GlobalState.SettingsSql field from numbered
            ' resource fragments. Values are joined in as text with CStr. Balance, total and
            ' discount are read back from GlobalState, so the statement carries the rounded
            ' Integer values.
            GlobalState.SettingsSql = StringTable.StringTable.GetResourceString(797302)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797342) & CStr(amount2) & StringTable.StringTable.GetResourceString(797380)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797390) & CStr(amount1) & StringTable.StringTable.GetResourceString(797422)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797432) & CStr(amount3) & StringTable.StringTable.GetResourceString(797462)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797474) & CStr(GlobalState.BalanceSetting) & StringTable.StringTable.GetResourceString(797514)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797526) & CStr(GlobalState.TotalSetting) & StringTable.StringTable.GetResourceString(797570)
            GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797580) & CStr(GlobalState.DiscountSetting) & StringTable.StringTable.GetResourceString(797620)

            ' The closing fragment depends on the check box. When it is checked,
            ' ReportBuilder.FailedCount equal to 1 selects ReportBuilder.ItemName; any other count
            ' selects GlobalState.DatabaseName. When it is unchecked, a different fragment pair is
            ' used, again with GlobalState.DatabaseName.
            If GetActiveCheck().Checked Then
                If ReportBuilder.FailedCount = 1 Then
                    GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797628) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(797788)
                Else
                    GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797840) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(797876)
                End If
            Else
                GlobalState.SettingsSql &= StringTable.StringTable.GetResourceString(797886) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(797922)
            End If

            ' Runs only inside the changed branch, after all GlobalState fields have been
            ' assigned.
            ServerRegistry.Database.ExecuteSQL(GlobalState.SettingsSql)
        End If
    End Sub

    Private Sub ApplyModeClick(e As Object, g As EventArgs)
        Dim sortMode As Integer
        Dim sSql As String = ""
        ' From here on, a runtime error in any statement moves execution to the next statement
        ' instead of leaving the handler.
        On Error Resume Next
        ' Text that matches none of the three resource strings leaves the mode at 0, the same
        ' result as the first case.
        sortMode = 0

        Select Case GetRegionComboBox().Text
            Case StringTable.StringTable.GetResourceString(797932)
                sortMode = 0
            Case StringTable.StringTable.GetResourceString(797944)
                sortMode = 1
            Case StringTable.StringTable.GetResourceString(797954)
                sortMode = 2
        End Select

        sSql = ""
        sSql &= StringTable.StringTable.GetResourceString(797964)
        sSql &= StringTable.StringTable.GetResourceString(798000)
        sSql = sSql & StringTable.StringTable.GetResourceString(798014) & CStr(sortMode) & StringTable.StringTable.GetResourceString(798056)
        sSql &= StringTable.StringTable.GetResourceString(798064)
        sSql = sSql & StringTable.StringTable.GetResourceString(798082) & GlobalState.BranchCode & StringTable.StringTable.GetResourceString(798102)
        ' A return of -1 is treated as failure. Only other results copy the new mode into
        ' GlobalState.SortMode; on -1 a critical message box is shown and SortMode keeps its
        ' previous value.
        If ServerRegistry.Database.ExecuteSQL(sSql) <> -1 Then
            GlobalState.SortMode = sortMode
        Else
            MsgBox(StringTable.StringTable.GetResourceString(798140), MsgBoxStyle.Critical)
        End If

        ' The log entry and the following call run whether or not the update succeeded. The entry
        ' records the combo box text, not the numeric mode, together with the branch code and
        ' database name.
        RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(798180), StringTable.StringTable.GetResourceString(798202), GetRegionComboBox().Text, StringTable.StringTable.GetResourceString(798214) & GlobalState.BranchCode, 0, StringTable.StringTable.GetResourceString(798234) & GlobalState.DatabaseName)

        지사설정_전표_최근_과거순_PUSH_공유대리점_해당상점_전체기사_20220208()
    End Sub

End Class
End Namespace

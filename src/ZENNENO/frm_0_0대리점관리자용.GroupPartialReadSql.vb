Imports App.Configuration
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form


    Public Sub 그룹_전표부분읽기SQL만들기_읽기2014_11_28_201811()

        Dim startDay, endDay As Date
        Dim joinSql, extraFilter, fullWhereSql As String
        Dim whereSql As String = ""

        fullWhereSql = ""
        GetClockTimer().Stop()
        GetClockTimer().Start()

        On Error Resume Next

        RecordLoader.SetGridInternalProperty(GetAccountGrid(), True)

        extraFilter = ""
        Dim todayText, closingText, statusSql As String
        If (GlobalState.UseExtraFilter = True) Then
            extraFilter = StringTable.StringTable.GetResourceString(759550) + GlobalState.ExtraFilterCode + StringTable.StringTable.GetResourceString(759584) + GlobalState.ExtraFilterCode + StringTable.StringTable.GetResourceString(759618)
        Else
        End If

        If (_useDateRange = True) Then
            If (Not IsDate(GetDateTextBox().Text)) Then Exit Sub
            startDay = CDate(GetDateTextBox().Text)
            endDay = CDate(GetDateTextBox().Text)
            whereSql = ""
            _startDate = CStr(startDay)
            _endDate = CStr(startDay)
            RecordLoader.BuildSuffixedPair(CStr(startDay), CStr(endDay), _startDate, _endDate)
            '//출하주부터 시작한다.
            whereSql = StringTable.StringTable.GetResourceString(759634) + _startDate + StringTable.StringTable.GetResourceString(759678) + _endDate + StringTable.StringTable.GetResourceString(759716)

            If (_agentFilter <> "") Then
                whereSql = whereSql + StringTable.StringTable.GetResourceString(759728) + _agentFilter + StringTable.StringTable.GetResourceString(759766)
            End If
            If (_filterCodeB <> "") Then
                whereSql = whereSql + StringTable.StringTable.GetResourceString(759780) + _filterCodeB + StringTable.StringTable.GetResourceString(759818)
            End If

            fullWhereSql = whereSql + extraFilter
            _baseSql = whereSql                                                 '//그룹전송은 전표부분을 한번읽어서 사용하기에
            _hasCachedWhereClause = True
        Else
            fullWhereSql = _baseSql

            If (GetAccountGrid().RowCount > 1) Then
                closingText = Format(_selectedDate, StringTable.StringTable.GetResourceString(759830))
                whereSql = _baseSql + StringTable.StringTable.GetResourceString(759880) + closingText + StringTable.StringTable.GetResourceString(759916) + extraFilter
            Else
                whereSql = _baseSql + extraFilter
            End If
        End If

        If (GlobalState.UserGroup <> StringTable.StringTable.GetResourceString(759924)) Then
            Select Case GlobalState.CurrentUser
                Case StringTable.StringTable.GetResourceString(759934)
                    If (GlobalState.DatabaseName <> "") Then
                        whereSql = whereSql + StringTable.StringTable.GetResourceString(759946) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(759978) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760010)
                        fullWhereSql = fullWhereSql + StringTable.StringTable.GetResourceString(760020) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760052) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760084)
                    End If
                Case Else
                    If (GlobalState.logQueries = True) Then
                        If (_useGroupCode = True) Then
                            whereSql = whereSql + StringTable.StringTable.GetResourceString(760094) + _groupCode + StringTable.StringTable.GetResourceString(760112)
                            fullWhereSql = fullWhereSql + StringTable.StringTable.GetResourceString(760122) + _groupCode + StringTable.StringTable.GetResourceString(760140)
                        Else
                            whereSql = whereSql + StringTable.StringTable.GetResourceString(760150) + GlobalState.UserCode + StringTable.StringTable.GetResourceString(760180)
                            fullWhereSql = fullWhereSql + StringTable.StringTable.GetResourceString(760196) + GlobalState.UserCode + StringTable.StringTable.GetResourceString(760226)
                        End If
                    Else
                        whereSql = whereSql + StringTable.StringTable.GetResourceString(760242) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760274) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760308)
                        fullWhereSql = fullWhereSql + StringTable.StringTable.GetResourceString(760324) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760356) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(760390)
                    End If
            End Select
        Else
        End If

        If (GetFilterTextBox().Text <> StringTable.StringTable.GetResourceString(760406) And GetFilterTextBox().Text <> "") Then
            whereSql = whereSql + StringTable.StringTable.GetResourceString(760550) + Replace(GetFilterTextBox().Text, "'", "''") + StringTable.StringTable.GetResourceString(760578)
            fullWhereSql = fullWhereSql + StringTable.StringTable.GetResourceString(760586) + Replace(GetFilterTextBox().Text, "'", "''") + StringTable.StringTable.GetResourceString(760614)
        End If

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(760622)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(760814)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(760940)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(761046)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(761146)

        If (GlobalState.logQueries = True And GlobalState.UserCode <> "") Then
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(761266) + GlobalState.UserCode + StringTable.StringTable.GetResourceString(761312)
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(761384) + GlobalState.UserCode + StringTable.StringTable.GetResourceString(761430)
        Else
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(761494) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(761544) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(761584)
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(761652) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(761704) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(761742)
        End If

        todayText = Format(Now, StringTable.StringTable.GetResourceString(761804))
        If (todayText <> GetDateTextBox().Text) Then
            joinSql = StringTable.StringTable.GetResourceString(761828)
        Else
            joinSql = StringTable.StringTable.GetResourceString(761884)
        End If

        GlobalState.SqlText = GlobalState.SqlText + joinSql + fullWhereSql
        _backgroundStatsKey = GlobalState.SqlText + extraFilter

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(761944)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762046)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762176)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762196)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762370)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762410)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762516)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762548)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762576)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762614)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762642)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762786)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762822)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762868)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(762896)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763016)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763036)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763062)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763122)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763182)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763206)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(763230)
        GlobalState.SqlText = GlobalState.SqlText + joinSql + whereSql

        If (Me.OptionBoxD().Checked = True Or Me.OptionBoxC().Checked = True Or Me.ActiveCheck().Checked = True Or Me.OptionBoxE().Checked = True Or Me.GetShowInactiveCheckBox().Checked = True Or Me.OptionBoxB().Checked = True) Then
            statusSql = ""
            If (ActiveCheck().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763254)
                Else

                End If

            End If
            If (OptionBoxD().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763276)
                Else
                    statusSql = statusSql + StringTable.StringTable.GetResourceString(763298)
                End If

            End If
            If (OptionBoxB().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763326)
                Else
                    statusSql = statusSql + StringTable.StringTable.GetResourceString(763348)
                End If
            End If

            If (OptionBoxC().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763376)

                Else
                    statusSql = statusSql + StringTable.StringTable.GetResourceString(763398)
                End If
            End If
            If (OptionBoxE().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763426)

                Else
                    statusSql = statusSql + StringTable.StringTable.GetResourceString(763448)
                End If

            End If

            If (GetShowInactiveCheckBox().Checked = True) Then
                If (statusSql = "") Then
                    statusSql = StringTable.StringTable.GetResourceString(763476)
                Else
                    statusSql = statusSql + StringTable.StringTable.GetResourceString(763512)
                End If
            End If

            If (statusSql = "") Then
                '//전체를 출력하겠다는경우이다.
            Else
                GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(763556) + statusSql + StringTable.StringTable.GetResourceString(763574)
            End If

        Else

        End If

        '##########################################################################################
        If (GetCheckBoxOne().Checked = True) Then
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(763584) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(763620) + extraFilter
        Else
        End If

        '##########################################################################################
        _dataQuery = GlobalState.SqlText

    End Sub

    Private Sub ClearRowCheckboxes(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim y As Integer
        If (GetItemGrid().RowCount > 0) Then
        Else
            Exit Sub
        End If
        For y = 0 To (GetItemGrid().RowCount - 1)
            GetItemGrid().Rows(y).Cells(0).Value = False
        Next

    End Sub

End Class
End Namespace

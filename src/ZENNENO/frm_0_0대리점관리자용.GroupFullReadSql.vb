Imports AppGlobals
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Public Sub 그룹_전체읽기SQL만들기_20190415(ByRef S_통계Sql As String, ByRef S_검색sql As String)
        Dim S_수정시간 As String
        Dim dt_기준일자From_2 As Date
        Dim dt_기준일자To_2 As Date
        Dim sjoin As String

        Dim S_통계sqlWhere As String
        sjoin = ""
        S_통계sqlWhere = ""
        GetClockTimer().Stop() : GetClockTimer().Start()

        On Error Resume Next
        RecordLoader.SetGridInternalProperty(GetAccountGrid(), True)
        If Not IsDate(GetBaseDateTextBox().Text) Then Exit Sub

        dt_기준일자From_2 = GetBaseDateTextBox().Text
        dt_기준일자To_2 = GetBaseDateTextBox().Text

        sjoin = ""
        _startDate = dt_기준일자From_2 : _endDate = dt_기준일자From_2
        RecordLoader.BuildSuffixedPair(dt_기준일자From_2, dt_기준일자To_2, _startDate, _endDate)

        sjoin = StringTable.StringTable.GetResourceString(755600) + _startDate + StringTable.StringTable.GetResourceString(755644) + _endDate + StringTable.StringTable.GetResourceString(755682)
        If _agentFilter = "" Then
        Else
            sjoin = sjoin & StringTable.StringTable.GetResourceString(755694) + _agentFilter + StringTable.StringTable.GetResourceString(755732)
        End If

        If _filterCodeB = "" Then
        Else
            sjoin = sjoin & StringTable.StringTable.GetResourceString(755746) + _filterCodeB + StringTable.StringTable.GetResourceString(755784)
        End If
        S_통계sqlWhere = sjoin
        _baseSql = sjoin
        _hasCachedWhereClause = True
        S_수정시간 = ""
        If GlobalState.wd관리자여부 = True Then

            S_수정시간 = StringTable.StringTable.GetResourceString(755796) + GlobalState.g_s_처리기준일자 + StringTable.StringTable.GetResourceString(755830) + GlobalState.g_s_처리기준일자 + StringTable.StringTable.GetResourceString(755864)
        Else



        End If

        Select Case GlobalState.CurrentUser

            Case StringTable.StringTable.GetResourceString(755880), StringTable.StringTable.GetResourceString(755892)

                If GlobalState.DatabaseName <> "" Then

                    sjoin = sjoin & StringTable.StringTable.GetResourceString(755902) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(755934) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(755966)
                    S_통계sqlWhere = S_통계sqlWhere & StringTable.StringTable.GetResourceString(755976) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756008) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756040)
                End If

            Case Else

                If GlobalState.logQueries = True Then
                    If _useGroupCode Then
                        sjoin = sjoin & StringTable.StringTable.GetResourceString(756050) + _groupCode + StringTable.StringTable.GetResourceString(756068)
                        S_통계sqlWhere = S_통계sqlWhere + StringTable.StringTable.GetResourceString(756078) + _groupCode + StringTable.StringTable.GetResourceString(756096)
                    Else
                        sjoin = sjoin + StringTable.StringTable.GetResourceString(756106) + GlobalState.g_s대리점ID + StringTable.StringTable.GetResourceString(756136)
                        S_통계sqlWhere = S_통계sqlWhere + StringTable.StringTable.GetResourceString(756152) + GlobalState.g_s대리점ID + StringTable.StringTable.GetResourceString(756182)
                    End If
                Else

                    sjoin = sjoin + StringTable.StringTable.GetResourceString(756198) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756230) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756264) + S_수정시간
                    S_통계sqlWhere = S_통계sqlWhere + StringTable.StringTable.GetResourceString(756280) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756312) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(756346) + S_수정시간

                End If

        End Select
        If GetFilterTextBox().Text <> StringTable.StringTable.GetResourceString(756362) And GetFilterTextBox().Text <> "" Then


            If GetFilterTextBox().Text = "" Then
                sjoin = sjoin + StringTable.StringTable.GetResourceString(756370)
                S_통계sqlWhere += StringTable.StringTable.GetResourceString(756438)
            Else
                sjoin = sjoin + StringTable.StringTable.GetResourceString(756506) + GetFilterTextBox().Text.Replace("'", "''") + StringTable.StringTable.GetResourceString(756534)
                S_통계sqlWhere += StringTable.StringTable.GetResourceString(756542) + GetFilterTextBox().Text.Replace("'", "''") + StringTable.StringTable.GetResourceString(756570)
            End If
        End If

        GlobalState.gs_검색조건 = StringTable.StringTable.GetResourceString(756578)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(756770)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(756896)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(757002)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(757102)

        If GlobalState.logQueries = True Then

            GlobalState.gs_검색조건 = GlobalState.gs_검색조건 + StringTable.StringTable.GetResourceString(757222) + GlobalState.g_s대리점ID + StringTable.StringTable.GetResourceString(757268)
            GlobalState.gs_검색조건 = GlobalState.gs_검색조건 + StringTable.StringTable.GetResourceString(757340) + GlobalState.g_s대리점ID + StringTable.StringTable.GetResourceString(757386)

        Else
            GlobalState.gs_검색조건 = GlobalState.gs_검색조건 + StringTable.StringTable.GetResourceString(757450) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(757500) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(757540)
            GlobalState.gs_검색조건 = GlobalState.gs_검색조건 + StringTable.StringTable.GetResourceString(757608) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(757660) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(757698)
        End If

        Dim S_금일날자 As String = Format(Now, StringTable.StringTable.GetResourceString(757760))
        Dim S_기준날자 As String
        If S_금일날자 <> GetBaseDateTextBox().Text Then
            S_기준날자 = StringTable.StringTable.GetResourceString(757784)
        Else
            S_기준날자 = StringTable.StringTable.GetResourceString(757840)
        End If
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & S_기준날자 & S_통계sqlWhere

        S_통계Sql = GlobalState.gs_검색조건

        GlobalState.gs_검색조건 = StringTable.StringTable.GetResourceString(757900)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758002)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758132)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758152)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758324)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758364)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758470)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758502)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758530)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758568)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758596)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758740)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758776)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758822)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758850)

        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758970)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(758990)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759016)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759076)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759100)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759124)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759148)
        GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & S_기준날자 & sjoin


        If OptionBoxD().Checked = False And OptionBoxC().Checked = False And
            ActiveCheck().Checked = False And OptionBoxE().Checked = False And GetShowInactiveCheckBox().Checked = False And
            OptionBoxB().Checked = False Then
        Else
            Dim s_FCKJ As String = ""
            If ActiveCheck().Checked Then
                If s_FCKJ = "" Then s_FCKJ = StringTable.StringTable.GetResourceString(759172)
            End If
            If OptionBoxD().Checked Then
                If s_FCKJ = "" Then
                    s_FCKJ = StringTable.StringTable.GetResourceString(759194)
                Else
                    s_FCKJ = s_FCKJ + StringTable.StringTable.GetResourceString(759216)
                End If
            End If
            If OptionBoxB().Checked Then
                If s_FCKJ = "" Then
                    s_FCKJ = StringTable.StringTable.GetResourceString(759244)
                Else
                    s_FCKJ = s_FCKJ + StringTable.StringTable.GetResourceString(759266)
                End If
            End If
            If OptionBoxC().Checked Then
                If s_FCKJ = "" Then
                    s_FCKJ = StringTable.StringTable.GetResourceString(759294)
                Else
                    s_FCKJ = s_FCKJ + StringTable.StringTable.GetResourceString(759316)
                End If
            End If
            If OptionBoxE().Checked Then
                If s_FCKJ = "" Then
                    s_FCKJ = StringTable.StringTable.GetResourceString(759344)
                Else
                    s_FCKJ = s_FCKJ + StringTable.StringTable.GetResourceString(759366)
                End If
            End If
            If GetShowInactiveCheckBox().Checked Then
                If s_FCKJ = "" Then
                    s_FCKJ = StringTable.StringTable.GetResourceString(759394)
                Else
                    s_FCKJ = s_FCKJ + StringTable.StringTable.GetResourceString(759430)
                End If
            End If
            If s_FCKJ = "" Then
            Else
                GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759474) & s_FCKJ & StringTable.StringTable.GetResourceString(759492)
            End If
        End If

        If GetCheckBoxOne().Checked Then
            GlobalState.gs_검색조건 = GlobalState.gs_검색조건 & StringTable.StringTable.GetResourceString(759502) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(759538) + S_수정시간
        Else
        End If

        S_검색sql = GlobalState.gs_검색조건

    End Sub

End Class
End Namespace

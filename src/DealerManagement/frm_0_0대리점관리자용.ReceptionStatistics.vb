' Builds a statistics query from two masked date boxes, a checkbox and shared user state, stores
' it in the global CurrentQuery, and then runs the read routine followed by the display routine.
' The query text is put together from numbered resource strings. The database name, the date or
' agent values and optional filters are spliced in between them. One filter tail is built once and
' appended after both the SQL and the SQL_Union fragments, so both parts are filtered the same
' way. A second routine hands back another resource-built SQL block through its ByRef argument,
' and form activation calls active호출 only after the form is flagged as loaded.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form



    '***********************************************************************************************************************
    '***********************************************************************************************************************
    '***********************************************************************************************************************
    '3. 업무 로직 영역
    '***********************************************************************************************************************
    '***********************************************************************************************************************
    '***********************************************************************************************************************

    '기본접수통계 집계요청
    Sub 접수통계집계보기()
        ' Any failing line is skipped. Mask text that is not a date stops the run with a
        ' message before CDate is reached.
        On Error Resume Next

        ' Both variables are Date, because VB applies the As clause to every name in the list.
        Dim Ttransper_Combo_Start, Ttransper_Combo_End As Date

        If Not IsDate(FirstMaskedTextBox.Text) OrElse Not IsDate(SecondMaskedTextBox.Text) Then
            MsgBox("조회 날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Ttransper_Combo_Start = CDate(FirstMaskedTextBox.Text)
        Ttransper_Combo_End = CDate(SecondMaskedTextBox.Text)

        Dim day_distance As Integer
        ' DateDiff counts the day boundaries crossed. An end 32 days after the start gives 32 and
        ' triggers the clamp below, 31 passes. An end before the start gives a negative count,
        ' which also passes.
        day_distance = DateDiff(DateInterval.Day, Ttransper_Combo_Start, Ttransper_Combo_End)

        If day_distance > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(616958), MsgBoxStyle.Critical)
            ' The end is reset to one unit of the resource-supplied interval after the start. The
            ' next line writes it back so the box shows the range actually queried.
            Ttransper_Combo_End = DateAdd(StringTable.StringTable.GetResourceString(617010), 1, Ttransper_Combo_Start)
            SecondMaskedTextBox.Text = Ttransper_Combo_End

        End If

        Dim SQL, SQL_Union As String
        Dim SWhere As String
        Dim TT_Temp As String

        ' Both values are seeded with the start date string before the call, so they hold a value
        ' going into BuildSuffixedPair.
        Dim SSDDate1 As String = CStr(Ttransper_Combo_Start)
        Dim SSDDate2 As String = CStr(Ttransper_Combo_Start)


        ' The pair is derived from the start and end strings. Its result is later replaced if an
        ' agent filter is set.
        App.Configuration.RecordLoader.BuildSuffixedPair(CStr(Ttransper_Combo_Start), CStr(Ttransper_Combo_End), SSDDate1, SSDDate2)

        SWhere = ""

        ' Only store users get an extra restriction. The id is embedded twice, with single quotes
        ' doubled so the SQL literal stays closed; for example O'K becomes O''K.
        If AppGlobals.GlobalState.IsStoreUser = True Then
            SWhere = StringTable.StringTable.GetResourceString(617016) & Replace(AppGlobals.GlobalState.StoreUserId, "'", "''") & StringTable.StringTable.GetResourceString(617050) & Replace(AppGlobals.GlobalState.StoreUserId, "'", "''") & StringTable.StringTable.GetResourceString(617084)
        End If


        ' A non-blank agent name replaces both date-derived values with the agent name and code. A
        ' name of only spaces counts as blank because of Trim.
        If _agentFilterName.Trim <> "" Then
            SSDDate1 = _agentFilterName
            SSDDate2 = _agentFilterCode
        End If


        SQL = StringTable.StringTable.GetResourceString(617100)
        SQL_Union = StringTable.StringTable.GetResourceString(617156)

        TT_Temp = ""
        ' TT_Temp is the shared filter tail. It starts with resource text around two copies of the
        ' database name.
        TT_Temp = TT_Temp & StringTable.StringTable.GetResourceString(617216) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(617254) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(617286)
        ' The two values from above, either date-derived or agent name and code, go into quoted
        ' positions with single quotes doubled.
        TT_Temp = TT_Temp & StringTable.StringTable.GetResourceString(617312) & Replace(SSDDate1, "'", "''") & StringTable.StringTable.GetResourceString(617342) & Replace(SSDDate2, "'", "''") & StringTable.StringTable.GetResourceString(617380)

        ' The checked box adds one fixed condition to the tail. Unchecked, the tail is unchanged.
        If ConditionCheckBox.Checked Then
            TT_Temp = TT_Temp & StringTable.StringTable.GetResourceString(617392)
        End If

        ' The store restriction goes last. It is empty for non-store users, so it then adds
        ' nothing.
        TT_Temp = TT_Temp & SWhere

        ' The first assignment replaces whatever an earlier run left in the global query, so each
        ' run starts from a fresh string.
        AppGlobals.GlobalState.CurrentQuery = StringTable.StringTable.GetResourceString(617438)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(617654)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(617786)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(617978)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618104)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618210)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618310)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618430) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(618480) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(618520)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618620) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(618672) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(618710)
        ' The first use of the filter tail, after the fragment held in SQL.
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & SQL & TT_Temp
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618800)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(618826)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619018)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619144)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619250)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619350)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619470) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(619520) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(619560)
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619656) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(619708) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(619746)
        ' The same tail follows SQL_Union, so editing TT_Temp changes the filtering of both parts
        ' at once.
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & SQL_Union & TT_Temp
        AppGlobals.GlobalState.CurrentQuery = AppGlobals.GlobalState.CurrentQuery & StringTable.StringTable.GetResourceString(619836)


        ' Reads the statistics for the global query just built. Under Resume Next, an error raised
        ' inside this call returns here and the display call below still runs.
        Call 통계읽기(AppGlobals.GlobalState.CurrentQuery)


        ' The display step must follow the read so it shows the data that was just loaded.
        Call 통계결과표시하기()


    End Sub

    '20170424 통계 SQL
    Sub 상점_SQL_항목_20170424(ByRef SSQL As String)

        ' The first line assigns rather than appends, which discards any text the caller passed
        ' in. Later lines append in order, so the order of resource ids is the order of the SQL
        ' text returned through SSQL.
        SSQL = StringTable.StringTable.GetResourceString(619852)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620054)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620288)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620332)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620422)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620478)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620562)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620590)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620614)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620638)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620662)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620688)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620714)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620740)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620794)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620874)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620912)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(620964)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621040)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621118)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621196)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621270)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621348)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621422)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621500)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621586)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621680)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621766)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621848)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(621934)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622016)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622094)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622172)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622246)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622318)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622396)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622464)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622550)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622626)
        SSQL = SSQL & StringTable.StringTable.GetResourceString(622708)

    End Sub


#Region " 이벤트 영역 "

    Private Sub OnFormActivated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Activation does nothing until _isLoaded is True, so activations that happen before
        ' loading finishes do not call active호출.
        If _isLoaded = True Then active호출()
    End Sub

    Private Sub OnFormLoad6(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region


End Class
End Namespace

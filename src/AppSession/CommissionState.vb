' Holds commission settings and results in module-wide public fields that callers read and write
' directly, and computes time-dependent payout adjustments from them. LoadSettingsFromDatabase
' resets the tier, weekday and active-sales settings and fills them from one database row.
' ComputeDailyPayout and the first half of ComputeTotalPayout then match the current clock time
' against each tier window and today's weekday window, and add every matching rate into
' ChangeAmount. UpdateAccrualFlag instead derives ChangeFlag and ChangeAmount from a passed time
' code, a period window, a weekend rule and a unit count. ComputeTotalPayout finally applies
' ChangeFlag, ChangeAmount or the stored percentages to an amount, so its result depends on which
' of the other methods ran last.
Imports System.Data.SqlClient

Namespace AppSession
Module CommissionState

    Structure PayoutRecord
        Dim Total As Long
        Dim BaseAmount As Long
        Dim BonusAmount As Long
        Dim CustomerName As String
        Dim RegionCode As String
        Dim Status As Integer
        Dim Rank As Integer
        Dim Category As Integer
        Dim Priority As Integer
        ' The time-window surcharge flag that RecordLoader.LoadRecord reads as RecordId; the
        ' order and map screens read it under the names below.
        Dim RecordId As Integer

        ''' <summary>
        ''' Each of these three read-only views returns RecordId unchanged, so they cannot diverge;
        ''' assigning RecordId is the only way to change what any of them reports.
        ''' </summary>
        ReadOnly Property TimeSurchargeFlag As Integer
            Get
                Return RecordId
            End Get
        End Property

        ReadOnly Property UseLateNightSurcharge As Integer
            Get
                Return RecordId
            End Get
        End Property

        ReadOnly Property TimeWindowEnabled As Integer
            Get
                Return RecordId
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Tier settings filled by LoadSettingsFromDatabase. TierOneCount above zero switches on all
    ''' three tiers, and a rate of zero skips that tier. Each floor and ceiling is a time string
    ''' compared as text against the current time, so they must sort in clock order.
    ''' </summary>
    Public TierOneCount As Integer = 0
    Public TierOneFloor As String = ""
    Public TierOneCeiling As String
    Public TierOneRate As Integer = 0
    Public TierTwoFloor As String = ""
    Public TierTwoCeiling As String
    Public TierTwoRate As Integer = 0
    Public TierThreeFloor As String = ""
    Public TierThreeCeiling As String
    Public TierThreeRate As Integer = 0
    ''' <summary>
    ''' Per-weekday rate and window, picked in the payout methods by DateTime.Now.DayOfWeek (0
    ''' Sunday through 6 Saturday) and tested like a tier window.
    ''' </summary>
    Public SundayRate As Integer = 0
    Public SundayFloor As String = ""
    Public SundayCeiling As String
    Public MondayRate As Integer = 0
    Public MondayFloor As String = ""
    Public MondayCeiling As String
    Public TuesdayRate As Integer = 0
    Public TuesdayFloor As String = ""
    Public TuesdayCeiling As String
    Public WednesdayRate As Integer = 0
    Public WednesdayFloor As String = ""
    Public WednesdayCeiling As String
    Public ThursdayRate As Integer = 0
    Public ThursdayFloor As String = ""
    Public ThursdayCeiling As String
    Public FridayRate As Integer = 0
    Public FridayFloor As String = ""
    Public FridayCeiling As String
    Public SaturdayRate As Integer = 0
    Public SaturdayFloor As String = ""
    Public SaturdayCeiling As String
    ''' <summary>
    ''' ActiveSales is the base amount that is added, and recorded as BasePercent, when
    ''' ActiveSalesCount is above zero.
    ''' </summary>
    Public ActiveSales As Integer = 0
    Public ActiveSalesCount As Integer = 0
    ''' <summary>
    ''' The four percent fields hold the rate each source contributed in the last evaluation.
    ''' ComputeTotalPayout turns them into shares of an amount when PercentageEnabled and
    ''' BonusRateCount are both above zero.
    ''' </summary>
    Public ProcessMode, BasePercent, TierOnePercent, TierTwoPercent, TierThreePercent, PercentageEnabled, DayPercent, TierFlag, PendingAdjustment As Integer
    Public IsReportGenerated As Boolean
    Public ReportHeader As String
    ''' <summary>
    ''' ReportCount sums 1 for the base, 10 if any tier matched and 100 if the weekday window
    ''' matched, so 111 means all three applied and 10 means tiers only; ReportText holds the
    ''' matching notes from ComputeDailyPayout.
    ''' </summary>
    Public ReportCount As Integer = 0
    Public ReportText As String = ""
    ''' <summary>
    ''' ChangeFlag (0 or 1) and ChangeAmount are the shared result of UpdateAccrualFlag and both
    ''' payout methods; ComputeTotalPayout reads whatever the last of these left here.
    ''' </summary>
    Public ChangeFlag As Integer = 0
    Public ChangeAmount As Integer = 0

    Public ProvisionalAmount As Integer = 0
    Public ExportPath As String = ""
    Public ExportCount As Integer = 0
    Public AdjustmentCount As Integer = 0
    Public RoundingMode As Integer = 0
    Public ContactName As String
    Public ContactEmail As String
    ''' <summary>
    ''' UpdateAccrualFlag treats LowerBoundCode and PeriodStart as the two ends of a window tested
    ''' against its time code, and pays MaxAmount inside it.
    ''' </summary>
    Public LowerBoundCode As String
    Public UpperBoundCode As String
    Public PeriodStart As String
    Public MaxAmount As Long
    Public CurrencyCode As String
    Public DepartmentName As String
    Public RegionName As String
    Public SalesRepName As String
    Public ProductCode As String
    ''' <summary>
    ''' MultiplierBase is paid per unit, and WeekendMode 1 enables WeekendAmount in
    ''' UpdateAccrualFlag; PeriodDays and SalesVolume gate its period and sales steps.
    ''' </summary>
    Public MultiplierBase As Long
    Public WeekendMode As Integer = 0
    Public WeekendAmount As Long = 0
    Public PeriodDays As Integer
    Public SalesVolume As Integer
    ''' <summary>
    ''' BonusRateCount above zero lets ComputeTotalPayout use the per-source percentages.
    ''' </summary>
    Public BonusRateCount As Integer = 0
    Public MinimumSales As Integer = 0
    Public MaximumSales As Integer = 0

    Public SettlementNote As String
    Public SettlementRound As Integer
    Public SettlementLimit As Integer
    Public SettlementCount As Integer = 0

    ''' <summary>
    ''' Recomputes ChangeFlag, ChangeAmount, TierFlag and ProvisionalAmount in stages: sales volume,
    ''' then the period window, then the weekend rule, then units. Each later stage that fires
    ''' overwrites the earlier ones. It only ever sets changed to True, so callers see False only if
    ''' they passed False in.
    ''' </summary>
    Public Sub UpdateAccrualFlag(ByVal timeCode As String, ByVal slot As Integer, ByRef changed As Boolean, ByVal quantity As Integer, ByVal units As Integer)
        Dim wasAccrued As Boolean
        Dim previousFlag As Integer
        Dim previousDays As Integer = 0
        Dim previousVolume As Integer = 0
        Dim previousAmount As Long = 0
        ' The flag and amount are snapshotted before being cleared so the final comparison can
        ' report whether this call changed them.
        previousFlag = 0
        previousFlag = ChangeFlag
        previousDays = PeriodDays
        previousVolume = SalesVolume
        previousAmount = ChangeAmount
        wasAccrued = False
        Dim factor As Integer = 1
        ProvisionalAmount = 0
        Dim todayIndex As Integer

        ' ProvisionalAmount starts as SalesVolume whenever that is positive, in every ProcessMode.
        If SalesVolume > 0 Then
            ProvisionalAmount = SalesVolume
            If ProcessMode = 2 Then
                If units = 1 Then
                    wasAccrued = True
                    ProvisionalAmount = SalesVolume
                End If
            Else
                wasAccrued = True
                ProvisionalAmount = SalesVolume
            End If
        End If

        ' In ProcessMode 2 a quantity below 1 clears ProvisionalAmount, though the units step at
        ' the end can set it again.
        If ProcessMode = 2 Then
            If quantity < 1 Then
                factor = 0
                ProvisionalAmount = 0
            End If
        End If

        ' Cleared here, so if none of the stages below fires, the call ends with flag and amount
        ' both 0.
        ChangeFlag = 0
        ChangeAmount = 0

        ' The period stage runs only with positive PeriodDays and quantity. It sets ChangeFlag and
        ' TierFlag to 1 whether or not the time code falls inside the window; only ChangeAmount
        ' tells which.
        If PeriodDays > 0 And quantity > 0 Then
            ' PeriodStart below LowerBoundCode marks a window that wraps around, so any code above
            ' LowerBoundCode or below PeriodStart matches. Otherwise the window runs from
            ' LowerBoundCode up to, but not including, PeriodStart.
            If PeriodStart < LowerBoundCode Then
                If timeCode > LowerBoundCode Or timeCode < PeriodStart Then
                    TierFlag = 1
                    ChangeFlag = 1 * factor
                    ChangeAmount = CInt(MaxAmount)
                    ProvisionalAmount = PeriodDays
                Else
                    TierFlag = 1
                    ChangeFlag = 1 * factor
                    ChangeAmount = 0
                End If
            Else
                If timeCode >= LowerBoundCode And timeCode < PeriodStart Then
                    TierFlag = 1
                    ChangeFlag = 1 * factor
                    ChangeAmount = CInt(MaxAmount)
                    ProvisionalAmount = PeriodDays
                Else
                    TierFlag = 1
                    ChangeFlag = 1 * factor
                    ChangeAmount = 0
                    ProvisionalAmount = 0
                End If
            End If
        End If

        ' The weekend rule reads the machine clock, not timeCode. It applies from hour 7 on
        ' Saturday (index 6), all of Sunday (index 0) and before hour 7 on Monday (index 1), and
        ' it overrides the period result with WeekendAmount.
        If WeekendMode = 1 Then
            todayIndex = CInt(DateTime.Now.DayOfWeek)
            If todayIndex = 6 Then
                If DateTime.Now.Hour >= 7 Then
                    ChangeAmount = CInt(WeekendAmount)
                    ChangeFlag = 1
                End If
            ElseIf todayIndex = 0 Then
                ChangeAmount = CInt(WeekendAmount)
                ChangeFlag = 1
            ElseIf todayIndex = 1 Then
                If DateTime.Now.Hour < 7 Then
                    ChangeAmount = CInt(WeekendAmount)
                    ChangeFlag = 1
                End If
            End If
        End If

        ' Units win over every earlier stage: for example, MultiplierBase 50 and units 3 give
        ' ChangeAmount 150 and TierFlag 2. CInt throws OverflowException if the product exceeds
        ' the Integer range.
        If SalesVolume > 0 And units > 0 Then
            ChangeFlag = 1
            TierFlag = 2
            ProvisionalAmount = SalesVolume
            ChangeAmount = CInt(MultiplierBase * units)
        End If

        ' Example: a previous flag 1 and amount 200 that come out as 1 and 200 again leave changed
        ' as passed, while the weekend rule turning 200 into 300 sets it to True.
        If ChangeFlag <> previousFlag Or previousFlag <> ChangeFlag Or previousAmount <> ChangeAmount Then changed = True
    End Sub

    ''' <summary>
    ''' Reads the tier, weekday and active-sales settings for one group and item code into the
    ''' module fields. A count query runs first, then every field this method loads is reset, then
    ''' one row is read. With no row, the fields stay zero or empty, so the payout methods add
    ''' nothing for them.
    ''' </summary>
    Public Sub LoadSettingsFromDatabase(ByVal groupCode As String, ByVal itemCode As String)
        Dim connection As SqlConnection
        Dim recordCount As Long
        Dim reader As SqlDataReader = Nothing
        connection = New SqlConnection()
        Dim filterSql As String
        ' Doubling single quotes keeps a quote inside either code from ending the SQL string
        ' literal it is embedded in.
        groupCode = Replace(groupCode, "'", "''")
        itemCode = Replace(itemCode, "'", "''")
        Dim countSql As String = StringTable.StringTable.GetResourceString(1483628)
        countSql &= StringTable.StringTable.GetResourceString(1483662)
        Dim settingsSql As String
        Dim ex As Exception
        countSql = countSql & StringTable.StringTable.GetResourceString(1483712) & groupCode & StringTable.StringTable.GetResourceString(1483742) & itemCode & StringTable.StringTable.GetResourceString(1483772)
        recordCount = 0
        ' This runs outside the Try, so a failing query or a returned value that Long.Parse cannot
        ' read raises to the caller before any settings are reset.
        recordCount = Long.Parse(StringTable.StringTable.GetResourceString(1483780) & DataAccess2.ServerRegistry.Server01.GetOneValue(countSql))
        filterSql = ""

        If recordCount > 0 Then
            filterSql = StringTable.StringTable.GetResourceString(1483786) & groupCode & StringTable.StringTable.GetResourceString(1483816) & itemCode & StringTable.StringTable.GetResourceString(1483846)
        Else
            filterSql = StringTable.StringTable.GetResourceString(1483854) & groupCode & StringTable.StringTable.GetResourceString(1483884)
        End If

        ' Reset before querying, so nothing from an earlier load survives when no row comes back.
        TierOneCount = 0
        TierOneFloor = ""
        TierOneCeiling = ""
        TierOneRate = 0
        TierTwoFloor = ""
        TierTwoCeiling = ""
        TierTwoRate = 0
        TierThreeFloor = ""
        TierThreeCeiling = ""
        TierThreeRate = 0
        SundayRate = 0
        SundayFloor = ""
        SundayCeiling = ""
        MondayRate = 0
        MondayFloor = ""
        MondayCeiling = ""
        TuesdayRate = 0
        TuesdayFloor = ""
        TuesdayCeiling = ""
        WednesdayRate = 0
        WednesdayFloor = ""
        WednesdayCeiling = ""
        ThursdayRate = 0
        ThursdayFloor = ""
        ThursdayCeiling = ""
        FridayRate = 0
        FridayFloor = ""
        FridayCeiling = ""
        SaturdayRate = 0
        SaturdayFloor = ""
        SaturdayCeiling = ""
        ActiveSales = 0
        ActiveSalesCount = 0
        BonusRateCount = 0

        settingsSql = StringTable.StringTable.GetResourceString(1483930)
        settingsSql &= StringTable.StringTable.GetResourceString(1484034)
        settingsSql &= StringTable.StringTable.GetResourceString(1484248)
        settingsSql &= StringTable.StringTable.GetResourceString(1484452)
        settingsSql &= StringTable.StringTable.GetResourceString(1484660)
        settingsSql &= StringTable.StringTable.GetResourceString(1484890)
        settingsSql &= StringTable.StringTable.GetResourceString(1485116)
        settingsSql &= StringTable.StringTable.GetResourceString(1485342)
        settingsSql &= StringTable.StringTable.GetResourceString(1485568)
        settingsSql &= StringTable.StringTable.GetResourceString(1485792)
        settingsSql &= StringTable.StringTable.GetResourceString(1486016)
        settingsSql &= StringTable.StringTable.GetResourceString(1486242)
        settingsSql &= StringTable.StringTable.GetResourceString(1486312)
        settingsSql &= StringTable.StringTable.GetResourceString(1486562)
        settingsSql &= StringTable.StringTable.GetResourceString(1486688)
        settingsSql &= StringTable.StringTable.GetResourceString(1486812)
        settingsSql &= StringTable.StringTable.GetResourceString(1486882)
        settingsSql &= StringTable.StringTable.GetResourceString(1486956)
        settingsSql &= StringTable.StringTable.GetResourceString(1486982)
        settingsSql = settingsSql & StringTable.StringTable.GetResourceString(1487032) & groupCode & StringTable.StringTable.GetResourceString(1487062) & itemCode & StringTable.StringTable.GetResourceString(1487092)

        Try
            DataAccess2.ServerRegistry.Server01.GetReader(connection, settingsSql, reader)
            ' Only the first row is used. A DBNull in any column makes CStr or CInt throw and
            ' jumps to the Catch. The fields read so far then hold the new values and the rest
            ' stay reset.
            If reader.Read() Then
                TierOneCount = CInt(reader(StringTable.StringTable.GetResourceString(1487100)))
                TierOneFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487120)))
                TierOneCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487138)))
                TierOneRate = CInt(reader(StringTable.StringTable.GetResourceString(1487156)))
                TierTwoFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487174)))
                TierTwoCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487192)))
                TierTwoRate = CInt(reader(StringTable.StringTable.GetResourceString(1487210)))
                TierThreeFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487228)))
                TierThreeCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487246)))
                TierThreeRate = CInt(reader(StringTable.StringTable.GetResourceString(1487264)))
                SundayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487282)))
                SundayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487304)))
                SundayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487326)))
                MondayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487348)))
                MondayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487370)))
                MondayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487392)))
                TuesdayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487414)))
                TuesdayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487436)))
                TuesdayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487458)))
                WednesdayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487480)))
                WednesdayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487502)))
                WednesdayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487524)))
                ThursdayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487546)))
                ThursdayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487568)))
                ThursdayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487590)))
                FridayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487612)))
                FridayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487634)))
                FridayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487656)))
                SaturdayRate = CInt(reader(StringTable.StringTable.GetResourceString(1487678)))
                SaturdayFloor = CStr(reader(StringTable.StringTable.GetResourceString(1487700)))
                SaturdayCeiling = CStr(reader(StringTable.StringTable.GetResourceString(1487722)))
                ActiveSales = CInt(reader(StringTable.StringTable.GetResourceString(1487744)))
                ActiveSalesCount = CInt(reader(StringTable.StringTable.GetResourceString(1487760)))
                BonusRateCount = CInt(reader(StringTable.StringTable.GetResourceString(1487776)))
                ' PercentageEnabled comes from the string table, not from the row, and is set only
                ' when a row was found. It is not part of the reset above, so otherwise it keeps
                ' its earlier value.
                PercentageEnabled = CInt(StringTable.StringTable.GetResourceString(1487794))
            End If
            ' The reader is closed on both paths: here on success and in the Catch below.
            DataAccess2.ServerRegistry.Server01.CloseReader(connection, reader)
        Catch ex
            DataAccess2.ServerRegistry.Server01.CloseReader(connection, reader)
            ' The error is logged with the current database name and not rethrown, so the caller
            ' cannot tell a failed load from an empty one.
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(1487800), StringTable.StringTable.GetResourceString(1487816), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1487850), 0, StringTable.StringTable.GetResourceString(1487866))
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates the base amount, the three tier windows and today's weekday window against the
    ''' current time. It publishes the summed rates as ChangeAmount, with a note for each match in
    ''' ReportText. Example: ActiveSales 5 with salesMode 1, a matching tier rate of 3 and a
    ''' matching day rate of 2 give ChangeAmount 10 and ReportCount 111.
    ''' </summary>
    Public Sub ComputeDailyPayout(ByRef changed As Boolean, ByVal period As Integer, ByVal salesMode As Integer)
        Dim tierBonus, todayIndex, dayBonus, dayRate, baseBonus, extraCount, extraRate As Integer
        Dim total As Long
        Dim dayFloor, dayCeiling, notes As String
        ' The current time is formatted with a string-table pattern and compared as text against
        ' the stored floors and ceilings, so both must use the same format for text order to match
        ' clock order.
        Dim timeNow As String = Format(Now, StringTable.StringTable.GetResourceString(1487882))
        baseBonus = 0
        tierBonus = 0
        dayBonus = 0
        extraRate = 0
        extraCount = 0
        total = 0
        notes = ""
        ReportText = ""

        If ActiveSalesCount > 0 Then
            ' The base counts only when salesMode is 1; with any other mode, BasePercent is left
            ' as it was.
            If salesMode = 1 Then
                total = ActiveSales
                baseBonus = 1
                notes = StringTable.StringTable.GetResourceString(1487894)
                BasePercent = ActiveSales
            End If
        Else
            extraRate = 0
            extraCount = 0
            total = 0
            notes = ""
            BasePercent = 0
        End If

        ' Each tier adds its rate once when the time matches. tierBonus stays 10 however many
        ' tiers match, so ReportCount cannot tell one tier from three. A tier with rate 0 is
        ' skipped and keeps its previous percent.
        If TierOneCount > 0 Then
            If TierOneRate <> 0 Then
                ' A ceiling below the floor marks a window that wraps around; it matches when the
                ' time is after the floor or before the ceiling. The floor value itself matches
                ' only in the plain branch.
                If TierOneCeiling < TierOneFloor Then
                    If timeNow > TierOneFloor Or timeNow < TierOneCeiling Then
                        total = total + TierOneRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487906)
                        TierOnePercent = TierOneRate
                    Else
                        TierOnePercent = 0
                    End If
                Else
                    If timeNow >= TierOneFloor And timeNow < TierOneCeiling Then
                        total = total + TierOneRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487918)
                        TierOnePercent = TierOneRate
                    Else
                        TierOnePercent = 0
                    End If
                End If
            End If

            If TierTwoRate <> 0 Then
                If TierTwoCeiling < TierTwoFloor Then
                    If timeNow > TierTwoFloor Or timeNow < TierTwoCeiling Then
                        total = total + TierTwoRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487930)
                        TierTwoPercent = TierTwoRate
                    Else
                        TierTwoPercent = 0
                    End If
                Else
                    If timeNow >= TierTwoFloor And timeNow < TierTwoCeiling Then
                        total = total + TierTwoRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487942)
                        TierTwoPercent = TierTwoRate
                    Else
                        TierTwoPercent = 0
                    End If
                End If
            End If

            If TierThreeRate <> 0 Then
                If TierThreeCeiling < TierThreeFloor Then
                    If timeNow > TierThreeFloor Or timeNow < TierThreeCeiling Then
                        total = total + TierThreeRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487954)
                        TierThreePercent = TierThreeRate
                    Else
                        TierThreePercent = 0
                    End If
                Else
                    If timeNow >= TierThreeFloor And timeNow < TierThreeCeiling Then
                        total = total + TierThreeRate
                        tierBonus = 10
                        notes &= StringTable.StringTable.GetResourceString(1487966)
                        TierThreePercent = TierThreeRate
                    Else
                        TierThreePercent = 0
                    End If
                End If
            End If
        Else
            TierOnePercent = 0
            TierTwoPercent = 0
            TierThreePercent = 0
        End If

        ' DayOfWeek maps 0 to Sunday through 6 to Saturday, selecting one weekday's settings.
        todayIndex = CInt(DateTime.Now.DayOfWeek)
        dayRate = 0
        dayFloor = ""
        dayCeiling = ""
        Select Case todayIndex
            Case 0
                dayRate = SundayRate
                dayFloor = SundayFloor
                dayCeiling = SundayCeiling
            Case 1
                dayRate = MondayRate
                dayFloor = MondayFloor
                dayCeiling = MondayCeiling
            Case 2
                dayRate = TuesdayRate
                dayFloor = TuesdayFloor
                dayCeiling = TuesdayCeiling
            Case 3
                dayRate = WednesdayRate
                dayFloor = WednesdayFloor
                dayCeiling = WednesdayCeiling
            Case 4
                dayRate = ThursdayRate
                dayFloor = ThursdayFloor
                dayCeiling = ThursdayCeiling
            Case 5
                dayRate = FridayRate
                dayFloor = FridayFloor
                dayCeiling = FridayCeiling
            Case 6
                dayRate = SaturdayRate
                dayFloor = SaturdayFloor
                dayCeiling = SaturdayCeiling
        End Select

        ' A zero day rate skips the window and leaves DayPercent unchanged here, unlike
        ' ComputeTotalPayout, which clears it.
        If dayRate <> 0 Then
            If dayCeiling < dayFloor Then
                If timeNow > dayFloor Or timeNow < dayCeiling Then
                    total = total + dayRate
                    dayBonus = 100
                    notes &= StringTable.StringTable.GetResourceString(1487978)
                    DayPercent = dayRate
                Else
                    DayPercent = 0
                End If
            Else
                If timeNow >= dayFloor And timeNow < dayCeiling Then
                    total = total + dayRate
                    dayBonus = 100
                    notes &= StringTable.StringTable.GetResourceString(1487990)
                    DayPercent = dayRate
                ElseIf dayFloor = StringTable.StringTable.GetResourceString(1488002) And dayCeiling = StringTable.StringTable.GetResourceString(1488014) Then
                    total = total + dayRate
                    dayBonus = 100
                    notes &= StringTable.StringTable.GetResourceString(1488026)
                    DayPercent = dayRate
                Else
                    DayPercent = 0
                End If
            End If
        End If

        ' When no source matched, all outputs are cleared so results from a previous call are not
        ' reported again.
        If baseBonus + tierBonus + dayBonus > 0 Then
            ReportCount = baseBonus + tierBonus + dayBonus
            ChangeFlag = 1
            ChangeAmount = CInt(total)
            ReportText = notes
        Else
            ReportCount = 0
            ChangeFlag = 0
            ChangeAmount = 0
            ReportText = ""
        End If
    End Sub

    ''' <summary>
    ''' Turns amount into result in one of four ways. In ProcessMode 5 it first repeats the daily
    ''' evaluation to refresh ChangeFlag, ChangeAmount and the percent fields. In other modes it
    ''' uses whatever UpdateAccrualFlag or ComputeDailyPayout last stored.
    ''' </summary>
    Public Sub ComputeTotalPayout(ByVal rateMode As Integer, ByRef result As Long, ByVal amount As Long)
        Dim tierBonus, todayIndex, dayBonus, dayRate, baseBonus, extraCount, extraRate As Integer
        Dim total As Long
        Dim dayFloor, dayCeiling, timeNow As String
        Dim tierOneShare, tierTwoShare, tierThreeShare, dayShare, baseShare As Long

        ' Same matching as ComputeDailyPayout, but without notes or ReportText, and the base
        ' counts whenever ActiveSalesCount is above zero, with no sales-mode check.
        If ProcessMode = 5 Then
            timeNow = Format(Now, StringTable.StringTable.GetResourceString(1488038))
            baseBonus = 0
            tierBonus = 0
            dayBonus = 0
            extraRate = 0
            extraCount = 0
            total = 0

            If ActiveSalesCount > 0 Then
                total = ActiveSales
                baseBonus = 1
                BasePercent = ActiveSales
            Else
                extraRate = 0
                extraCount = 0
                total = 0
                BasePercent = 0
            End If

            If TierOneCount > 0 Then
                If TierOneRate <> 0 Then
                    If TierOneCeiling < TierOneFloor Then
                        If timeNow > TierOneFloor Or timeNow < TierOneCeiling Then
                            total = total + TierOneRate
                            tierBonus = 10
                            TierOnePercent = TierOneRate
                        Else
                            TierOnePercent = 0
                        End If
                    Else
                        If timeNow >= TierOneFloor And timeNow < TierOneCeiling Then
                            total = total + TierOneRate
                            tierBonus = 10
                            TierOnePercent = TierOneRate
                        Else
                            TierOnePercent = 0
                        End If
                    End If
                End If

                If TierTwoRate <> 0 Then
                    If TierTwoCeiling < TierTwoFloor Then
                        If timeNow > TierTwoFloor Or timeNow < TierTwoCeiling Then
                            total = total + TierTwoRate
                            tierBonus = 10
                            TierTwoPercent = TierTwoRate
                        Else
                            TierTwoPercent = 0
                        End If
                    Else
                        If timeNow >= TierTwoFloor And timeNow < TierTwoCeiling Then
                            total = total + TierTwoRate
                            tierBonus = 10
                            TierTwoPercent = TierTwoRate
                        Else
                            TierTwoPercent = 0
                        End If
                    End If
                End If

                If TierThreeRate <> 0 Then
                    If TierThreeCeiling < TierThreeFloor Then
                        If timeNow > TierThreeFloor Or timeNow < TierThreeCeiling Then
                            total = total + TierThreeRate
                            tierBonus = 10
                            TierThreePercent = TierThreeRate
                        Else
                            TierThreePercent = 0
                        End If
                    Else
                        If timeNow >= TierThreeFloor And timeNow < TierThreeCeiling Then
                            total = total + TierThreeRate
                            tierBonus = 10
                            TierThreePercent = TierThreeRate
                        Else
                            TierThreePercent = 0
                        End If
                    End If
                End If
            Else
                TierOnePercent = 0
                TierTwoPercent = 0
                TierThreePercent = 0
            End If

            todayIndex = CInt(DateTime.Now.DayOfWeek)
            dayRate = 0
            dayFloor = ""
            dayCeiling = ""
            Select Case todayIndex
                Case 0
                    dayRate = SundayRate
                    dayFloor = SundayFloor
                    dayCeiling = SundayCeiling
                Case 1
                    dayRate = MondayRate
                    dayFloor = MondayFloor
                    dayCeiling = MondayCeiling
                Case 2
                    dayRate = TuesdayRate
                    dayFloor = TuesdayFloor
                    dayCeiling = TuesdayCeiling
                Case 3
                    dayRate = WednesdayRate
                    dayFloor = WednesdayFloor
                    dayCeiling = WednesdayCeiling
                Case 4
                    dayRate = ThursdayRate
                    dayFloor = ThursdayFloor
                    dayCeiling = ThursdayCeiling
                Case 5
                    dayRate = FridayRate
                    dayFloor = FridayFloor
                    dayCeiling = FridayCeiling
                Case 6
                    dayRate = SaturdayRate
                    dayFloor = SaturdayFloor
                    dayCeiling = SaturdayCeiling
            End Select

            If dayRate <> 0 Then
                If dayCeiling < dayFloor Then
                    If timeNow > dayFloor Or timeNow < dayCeiling Then
                        total = total + dayRate
                        dayBonus = 100
                        DayPercent = dayRate
                    Else
                        DayPercent = 0
                    End If
                Else
                    If timeNow >= dayFloor And timeNow < dayCeiling Then
                        total = total + dayRate
                        dayBonus = 100
                        DayPercent = dayRate
                    ElseIf dayFloor = StringTable.StringTable.GetResourceString(1488050) And dayCeiling = StringTable.StringTable.GetResourceString(1488062) Then
                        total = total + dayRate
                        dayBonus = 100
                        DayPercent = dayRate
                    Else
                        DayPercent = 0
                    End If
                End If
            Else
                ' Unlike the daily method, a zero day rate clears DayPercent, so an earlier share
                ' cannot carry into the percentage branch below.
                DayPercent = 0
            End If

            If baseBonus + tierBonus + dayBonus > 0 Then
                ReportCount = baseBonus + tierBonus + dayBonus
                ChangeFlag = 1
                ChangeAmount = CInt(total)
            Else
                ReportCount = 0
                ChangeFlag = 0
                ChangeAmount = 0
            End If
        End If

        ' With rateMode above zero in ProcessMode 5, the adjustment is a percentage of amount.
        If rateMode > 0 And ProcessMode = 5 Then
            If BonusRateCount > 0 Then
                baseShare = 0
                tierOneShare = 0
                tierTwoShare = 0
                tierThreeShare = 0
                dayShare = 0
                ' Each matched source adds its own percent of amount, rounded down by Int.
                ' Example: amount 1000 with BasePercent 5, TierOnePercent 3 and DayPercent 2 gives
                ' shares 50, 30 and 20 and result 1100; amount 999 at 5 percent adds 49, not
                ' 49.95.
                If PercentageEnabled > 0 Then
                    If BasePercent > 0 Then baseShare = CLng(Int(amount * BasePercent / 100))
                    If TierOnePercent > 0 Then tierOneShare = CLng(Int(amount * TierOnePercent / 100))
                    If TierTwoPercent > 0 Then tierTwoShare = CLng(Int(amount * TierTwoPercent / 100))
                    If TierThreePercent > 0 Then tierThreeShare = CLng(Int(amount * TierThreePercent / 100))
                    If DayPercent > 0 Then dayShare = CLng(Int(amount * DayPercent / 100))
                    result = amount + baseShare + tierOneShare + tierTwoShare + tierThreeShare + dayShare
                Else
                    ' Here rateMode itself is the percent, applied only when ChangeFlag is 1:
                    ' amount 1000 with rateMode 10 gives 1100, or stays 1000 when ChangeFlag is 0.
                    result = CLng(amount + Int(amount * (ChangeFlag * rateMode) / 100))
                End If
            Else
                result = CLng(amount + Int(amount * (ChangeFlag * rateMode) / 100))
            End If
        Else
            ' Outside ProcessMode 5, or with rateMode 0 or below, ChangeAmount is the adjustment.
            ' rateMode 2 treats it as a percent (1000 with ChangeAmount 15 gives 1150); any other
            ' value adds it flat (1015).
            If rateMode = 2 Then
                result = CLng(amount + Int(amount * (ChangeFlag * ChangeAmount) / 100))
            Else
                result = amount + ChangeFlag * ChangeAmount
            End If
        End If
    End Sub

End Module
End Namespace

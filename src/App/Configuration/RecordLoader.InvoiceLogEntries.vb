Imports AppGlobals
Imports AppSession
Imports DataAccess2

Namespace App.Configuration
Partial Module RecordLoader


    Sub LoadRecordKey(ByVal sstaff As String, ByVal sorg As String)
        Dim sSQL As String
        Dim iID As Long
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim cnADO As New SqlClient.SqlConnection
        iID = 0
        sSQL = "" '
        sSQL = StringTable.StringTable.GetResourceString(1349708)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1349814) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1349848) & Replace(sorg, "'", "''") & StringTable.StringTable.GetResourceString(1349876) & Replace(sstaff, "'", "''") & StringTable.StringTable.GetResourceString(1349908)
        iID = Long.Parse(StringTable.StringTable.GetResourceString(1349916) + ServerRegistry.Database.GetOneValue(sSQL))
        If iID <> 0 Then
            GlobalState.StaffIDNo = iID
        End If
    End Sub
    Sub RefreshStatusCode()
        Dim cnADO As SqlClient.SqlConnection
        Dim reader As SqlClient.SqlDataReader
        Dim sSQL As String = ""
        reader = Nothing
        cnADO = New SqlClient.SqlConnection
        sSQL = StringTable.StringTable.GetResourceString(1349922)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1350010) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1350044)
        GlobalState.StatusCode = CInt(Long.Parse(StringTable.StringTable.GetResourceString(1350118) + ServerRegistry.Database.GetOneValue(sSQL)))
    End Sub
    Sub ReadRecordFields(ByRef saValues() As String, ByRef bFound As Boolean)
        Dim sSQL As String
        Dim sDatePart As String
        Dim sTimeOFDayPart As String
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim cnADO As New SqlClient.SqlConnection
        Dim i As Integer
        For i = 0 To 25
            saValues(i) = ""
        Next i
        On Error Resume Next
        sSQL = "" '
        sSQL = StringTable.StringTable.GetResourceString(1350124)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1350250)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1350320) & GlobalState.StockIDNo & StringTable.StringTable.GetResourceString(1350354)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1350362)
        ServerRegistry.Database.GetReader(cnADO, sSQL, reader)
        If reader.Read = False Then
            bFound = False
            ServerRegistry.Database.CloseReader(cnADO, reader)
            Exit Sub
        Else
            saValues(1) = reader.Item(StringTable.StringTable.GetResourceString(1350408))
            saValues(2) = reader.Item(StringTable.StringTable.GetResourceString(1350420))
            CommissionState.PeriodDays = CInt(Val(saValues(2)))
            saValues(3) = reader.Item(StringTable.StringTable.GetResourceString(1350432))
            saValues(4) = reader.Item(StringTable.StringTable.GetResourceString(1350448))
            saValues(5) = reader.Item(StringTable.StringTable.GetResourceString(1350464))
            saValues(6) = reader.Item(StringTable.StringTable.GetResourceString(1350480))
            saValues(7) = reader.Item(StringTable.StringTable.GetResourceString(1350496))
            saValues(8) = reader.Item(StringTable.StringTable.GetResourceString(1350512))
            saValues(9) = reader.Item(StringTable.StringTable.GetResourceString(1350524))
            CommissionState.SalesVolume = CInt(Val(saValues(9)))
            CommissionState.ReportHeader = reader.Item(StringTable.StringTable.GetResourceString(1350536))
            saValues(14) = reader.Item(StringTable.StringTable.GetResourceString(1350548))
            saValues(16) = reader.Item(StringTable.StringTable.GetResourceString(1350564))
            CommissionState.ProcessMode = reader.Item(StringTable.StringTable.GetResourceString(1350576))
            saValues(17) = reader.Item(StringTable.StringTable.GetResourceString(1350592))
            saValues(18) = reader.Item(StringTable.StringTable.GetResourceString(1350618))
        End If
        ServerRegistry.Database.CloseReader(cnADO, reader)
        CommissionState.SettlementNote = ServerRegistry.Database.GetSqlDateTime
        Dim sdateTimeNow As String
        sdateTimeNow = ""
        sdateTimeNow = ServerRegistry.Database.GetSqlDateTime
        Today = CDate(sdateTimeNow)
        TimeOfDay = CDate(sdateTimeNow)
        sDatePart = Mid(CommissionState.SettlementNote, 1, 10)
        sTimeOFDayPart = Mid(CommissionState.SettlementNote, 12, 5)
        CommissionState.ContactName = saValues(1)
        CommissionState.LowerBoundCode = saValues(4)
        CommissionState.PeriodStart = saValues(6)
        CommissionState.MaxAmount = CLng(Val(saValues(7)))
        CommissionState.CurrencyCode = saValues(8)
        CommissionState.ContactName = saValues(1)
        CommissionState.MultiplierBase = CLng(Val(saValues(14)))
        CommissionState.WeekendMode = CInt(Val(saValues(17)))
        CommissionState.WeekendAmount = CLng(Val(saValues(18)))
        GlobalState.DelayLevel = CInt(Val(saValues(16)))
    End Sub


    Sub InsertLogEntry(ByVal lInvoiceIDNO As Long, ByVal sRefno As String, ByVal laccountno As Long, ByVal sdescription As String,
                                ByVal sterminalname As String, ByVal sglID As String)
        GlobalState.SqlText = "" '
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1350640)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350694)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350786)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350814) & sglID & StringTable.StringTable.GetResourceString(1350822) & sRefno & StringTable.StringTable.GetResourceString(1350854)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350862) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1350868)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350876) & Replace(Left(sdescription, 200), StringTable.StringTable.GetResourceString(1350882), StringTable.StringTable.GetResourceString(1350888)) & StringTable.StringTable.GetResourceString(1350896)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350904) & laccountno & StringTable.StringTable.GetResourceString(1350910)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350918) & sterminalname & StringTable.StringTable.GetResourceString(1350924)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350932) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1350938)
        If sRefno = StringTable.StringTable.GetResourceString(1350946) Then
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1350952) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1351026)
        Else
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351070) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1351144)
        End If
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351188) & sglID & StringTable.StringTable.GetResourceString(1351234) & sterminalname & StringTable.StringTable.GetResourceString(1351260)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351370) & sglID & StringTable.StringTable.GetResourceString(1351406)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351476)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1351484) & ServerRegistry.Database.GetLastErrorString & StringTable.StringTable.GetResourceString(1351538) & GlobalState.SqlText, MsgBoxStyle.Critical)
        End If
    End Sub
    Sub UpdateLogEntry(ByVal lInvoiceIDNO As Long, ByVal sRefno As String, ByVal laccountno As Long, ByVal sdescription As String,
                                ByVal sterminalname As String, ByVal sglID As String)
        GlobalState.SqlText = "" '
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1351546)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351600)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351692)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351720) & sglID & StringTable.StringTable.GetResourceString(1351728) & sRefno & StringTable.StringTable.GetResourceString(1351760)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351768) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1351774)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351782) & Replace(Left(sdescription, 200), StringTable.StringTable.GetResourceString(1351788), StringTable.StringTable.GetResourceString(1351794)) & StringTable.StringTable.GetResourceString(1351802)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351810) & laccountno & StringTable.StringTable.GetResourceString(1351816)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351824) & sterminalname & StringTable.StringTable.GetResourceString(1351830)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351838) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1351844)
        If sRefno = StringTable.StringTable.GetResourceString(1351852) Then
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351858) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1351932)
        Else
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1351976) & lInvoiceIDNO & StringTable.StringTable.GetResourceString(1352050)
        End If
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1352094) & sglID & StringTable.StringTable.GetResourceString(1352140) & sterminalname & StringTable.StringTable.GetResourceString(1352166)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1352276) & sglID & StringTable.StringTable.GetResourceString(1352312)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1352382)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1352390) & ServerRegistry.Database.GetLastErrorString & StringTable.StringTable.GetResourceString(1352444) & GlobalState.SqlText, MsgBoxStyle.Critical)
        End If
    End Sub

End Module

End Namespace

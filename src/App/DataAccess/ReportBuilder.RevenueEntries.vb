' Builds SQL text for revenue entries and credit-note lookups, runs it through
' ServerRegistry.Server01, and sets the connection settings of ServerRegistry.Server11 from the
' string table. Text arguments are passed through QuoteSqlText before being placed inside quoted
' SQL literals, and Int64 and Integer arguments are concatenated as their decimal digits.
' Defaults.RetryCount = 1 chooses the branch in several methods: SaveRevenueEntry acts only when
' it is not 1, and the read methods change which query they send. The configure methods write the
' shared GlobalState.Sql* fields before handing them to Server11, so the later of the two calls
' sets what Server11 holds.
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace App.DataAccess
Partial Module ReportBuilder

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a single-quoted SQL literal, for
    ''' example O'Neil becomes O''Neil and is read back by the server as O'Neil.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Assembles one SQL batch from numbered string-table fragments, with each argument placed
    ''' between a pair of fragments, and executes it on Server01.
    ''' </summary>
    Public Sub SaveRevenueEntry(ByVal RevenueID As Int64, _
                                ByVal RevenueSet As String, _
                                ByVal RevenueSeq As Int64, _
                                ByVal RevenueKind As String, _
                                ByVal DiscMoneyType As String, _
                                ByVal DiscMoney As String _
                                )

        ' With RetryCount = 1 the call returns at once and nothing is written.
        If Defaults.RetryCount = 1 Then

        Else

            ' The statement is built in the shared GlobalState.tmpSQL rather than a local, so that
            ' field holds this batch once the method ends.
            GlobalState.tmpSQL = ""
            GlobalState.tmpSQL = StringTable.StringTable.GetResourceString(90212)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90262)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90354)
            ' Text arguments such as DiscMoneyType are escaped here; RevenueID and RevenueSeq
            ' further down are concatenated unquoted, so 42 becomes the digits 42.
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90380) & QuoteSqlText(DiscMoneyType) & StringTable.StringTable.GetResourceString(90388)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90420) & QuoteSqlText(RevenueSet) & StringTable.StringTable.GetResourceString(90428)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90438) & RevenueID & StringTable.StringTable.GetResourceString(90444)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90452) & QuoteSqlText(RevenueKind) & StringTable.StringTable.GetResourceString(90458)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90466) & RevenueSeq & StringTable.StringTable.GetResourceString(90472)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90480) & QuoteSqlText(DiscMoney) & StringTable.StringTable.GetResourceString(90486)
            ' The current user comes from GlobalState, not from the arguments, so it must be set
            ' before this call.
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90494) & QuoteSqlText(GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(90500)
            ' Only the fragments around RevenueID differ between the two branches; which pair is
            ' used depends on whether RevenueSet equals string-table entry 90508.
            If RevenueSet = StringTable.StringTable.GetResourceString(90508) Then
                GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90514) & RevenueID & StringTable.StringTable.GetResourceString(90588)
            Else
                GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90628) & RevenueID & StringTable.StringTable.GetResourceString(90702)
            End If
            ' DiscMoneyType and DiscMoney are inserted a second and third time, each escaped again
            ' at this point.
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90742) & QuoteSqlText(DiscMoneyType) & StringTable.StringTable.GetResourceString(90788) & QuoteSqlText(DiscMoney) & StringTable.StringTable.GetResourceString(90814)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(90924) & QuoteSqlText(DiscMoneyType) & StringTable.StringTable.GetResourceString(90960)
            GlobalState.tmpSQL = GlobalState.tmpSQL & StringTable.StringTable.GetResourceString(91038)

            ' Both outcomes end the method at the same point, and a -1 result is not passed back
            ' to the caller.
            If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.tmpSQL) = -1 Then
            Else
                Exit Sub
            End If


        End If

    End Sub

    Public Sub LogMessageStub(ByVal RevenueID As Int64, _
                              ByVal RevenueSet As String, _
                              ByVal RevenueSeq As Int64, _
                              ByVal RevenueKind As String, _
                              ByVal DiscMoneyType As String, _
                              ByVal DiscMoney As String _
                              )

        If Defaults.RetryCount = 1 Then

        Else


        End If

    End Sub

    ''' <summary>
    ''' Looks up CREDIT_NOTES_LAY_ID in EXP_TBL for a receipt number and returns it through the
    ''' ByRef argument, which is 0 when no row matches.
    ''' </summary>
    Public Sub LoadLongValue(ByRef CreditNotesLayID As Int64, _
                             ByVal Mobile07Mst_RcpNo As String)

        Dim sqlConnection1 As New SqlClient.SqlConnection
        Dim HaveRs As Integer

        Dim SQL As String
        Dim Rs As SqlClient.SqlDataReader = Nothing

        ' Any runtime error jumps to SqlErr, which closes the reader and returns without raising
        ' the error. The output then holds whatever was assigned so far, which is 0 once the reset
        ' below has run.
        On Error GoTo SqlErr

        HaveRs = 0
        SQL = ""
        ' The 1=1 lets every later condition begin with AND.
        SQL = "SELECT CREDIT_NOTES_LAY_ID FROM EXP_TBL where 1=1 "
        SQL = SQL & " AND RCP_NO='" & QuoteSqlText(Mobile07Mst_RcpNo) & "' "
        SQL = SQL & " ;"
        ' Reset before the query so that an empty result leaves 0 rather than the caller's old
        ' value.
        CreditNotesLayID = 0
        ServerRegistry.Server01.GetReader(sqlConnection1, SQL, Rs)

        ' Only the first matching row is read; if several rows share the receipt number, the rest
        ' are ignored.
        If Rs.Read Then
            ' A NULL column cannot convert to Int64, so it raises an error that is handled at
            ' SqlErr and leaves the output at 0.
            CreditNotesLayID = Rs.Item("CREDIT_NOTES_LAY_ID")
        End If

        '關閉Reader
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)

        Exit Sub

SqlErr:
        ' The same close call as the normal path, so the connection is released on failure too.
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)
        Exit Sub

    End Sub


    ''' <summary>
    ''' Sets GlobalState.SqlPort, SqlDBName, SqlID, SqlPW and SqlServer from the string table and
    ''' passes them to Server11.SetServer. Each field is assigned more than once, and only the last
    ''' assignment before SetServer is what Server11 receives.
    ''' </summary>
    Public Sub ConfigurePrimaryServer()

        GlobalState.SqlPort = 1433

        GlobalState.SqlDBName = StringTable.StringTable.GetResourceString(91346)

        Dim idSource1 As Object = StringTable.StringTable.GetResourceString(91354)
        Dim idSource2 As Object = StringTable.StringTable.GetResourceString(91382)
        ' Mid is 1-based, so this takes characters 5 to 8 of the first string and 1 to 4 of the
        ' second. For example, "abcdefgh" and "WXYZ" give "efghWXYZ".
        GlobalState.SqlID = Mid(idSource1, 5, 4) & Mid(idSource2, 1, 4)

        GlobalState.SqlServer = StringTable.StringTable.GetResourceString(91402)

        GlobalState.SqlPort = 1433

        ' Cleared and then rebuilt from three fragments, so the earlier single-entry value does
        ' not carry over.
        GlobalState.SqlDBName = ""
        Dim dbNamePart1 As Object = StringTable.StringTable.GetResourceString(91436)
        Dim dbNamePart2 As Object = StringTable.StringTable.GetResourceString(91444)
        Dim dbNamePart3 As Object = StringTable.StringTable.GetResourceString(91452)
        GlobalState.SqlDBName = dbNamePart1 & dbNamePart2 & dbNamePart3

        Dim loginPart1 As Object = StringTable.StringTable.GetResourceString(91462)
        Dim loginPart2 As Object = StringTable.StringTable.GetResourceString(91474)
        Dim loginPart3 As Object = StringTable.StringTable.GetResourceString(91490)
        Dim loginPart4 As Object = StringTable.StringTable.GetResourceString(91504)
        ' Replaces the SqlID built from Mid above with a four-part concatenation.
        GlobalState.SqlID = loginPart1 & loginPart2 & loginPart3 & loginPart4

        GlobalState.SqlPW = StringTable.StringTable.GetResourceString(91514)

        GlobalState.SqlServer = StringTable.StringTable.GetResourceString(91536)

        ' The GlobalState fields keep these values after the call, so other code reading them sees
        ' this server's settings.
        ServerRegistry.Server11.SetServer(GlobalState.SqlDBName, GlobalState.SqlID, GlobalState.SqlPW, GlobalState.SqlServer, GlobalState.SqlPort)

    End Sub

    ''' <summary>
    ''' Runs the same sequence as ConfigurePrimaryServer with different string-table entries and
    ''' also targets Server11, so whichever of the two runs last decides Server11's settings and the
    ''' GlobalState.Sql* values.
    ''' </summary>
    Public Sub ConfigureSecondaryServer()

        GlobalState.SqlPort = 1433

        GlobalState.SqlDBName = StringTable.StringTable.GetResourceString(91566)

        Dim idSource1 As Object = StringTable.StringTable.GetResourceString(91574)
        Dim idSource2 As Object = StringTable.StringTable.GetResourceString(91602)
        GlobalState.SqlID = Mid(idSource1, 5, 4) & Mid(idSource2, 1, 4)

        GlobalState.SqlServer = StringTable.StringTable.GetResourceString(91622)

        GlobalState.SqlPort = 1433

        GlobalState.SqlDBName = ""
        Dim dbNamePart1 As Object = StringTable.StringTable.GetResourceString(91656)
        Dim dbNamePart2 As Object = StringTable.StringTable.GetResourceString(91664)
        Dim dbNamePart3 As Object = StringTable.StringTable.GetResourceString(91672)
        GlobalState.SqlDBName = dbNamePart1 & dbNamePart2 & dbNamePart3

        Dim loginPart1 As Object = StringTable.StringTable.GetResourceString(91682)
        Dim loginPart2 As Object = StringTable.StringTable.GetResourceString(91694)
        Dim loginPart3 As Object = StringTable.StringTable.GetResourceString(91710)
        Dim loginPart4 As Object = StringTable.StringTable.GetResourceString(91724)
        GlobalState.SqlID = loginPart1 & loginPart2 & loginPart3 & loginPart4

        GlobalState.SqlPW = StringTable.StringTable.GetResourceString(91734)

        GlobalState.SqlServer = StringTable.StringTable.GetResourceString(91756)

        ServerRegistry.Server11.SetServer(GlobalState.SqlDBName, GlobalState.SqlID, GlobalState.SqlPW, GlobalState.SqlServer, GlobalState.SqlPort)

    End Sub

    ''' <summary>
    ''' Sends a batch of SELECT statements and fills the ByRef outputs from the first row of the
    ''' first result set only; the reader never moves to a later result set. With RetryCount = 1 the
    ''' first statement is the receipt-number join, so the values come from it. Otherwise only the
    ''' sale-number query is sent and supplies the values.
    ''' </summary>
    Public Sub ReadRecordDetails(ByRef CreditNotesLayID As Int64, _
                                 ByRef tmpCreditNotesLayRowID As Int64, _
                                 ByRef tmpCreditNotesLayGroup As Int32, _
                                 ByRef tmpCreditNotesLayID As Int64, _
                                 ByRef tmpCreditNotesLayLayGroup As Int32, _
                                 ByRef tmpCreditNotesLayNo As String, _
                                 ByVal Mobile07Mst_RcpNo As String, _
                                 ByVal strSaleNo As String, _
                                 ByVal intComp As Integer)

        Dim sqlConnection1 As New SqlClient.SqlConnection
        Dim HaveRs, HaveRs2 As Integer
        Dim tmpCreditNotesLayGroup2 As Int32 = 0

        Dim SQL As String
        Dim Rs As SqlClient.SqlDataReader = Nothing

        On Error GoTo SqlErr

        HaveRs = 0

        SQL = ""
        If Defaults.RetryCount = 1 Then

            SQL = "SELECT EXP_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_2_TBL.ROW_ID,CREDIT_NOTES_LAY_2_TBL.CREDIT_NOTES_LAY_GROUP,CREDIT_NOTES_LAY_2_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_2_TBL.CREDIT_NOTES_LAY_LAY_GROUP,CREDIT_NOTES_LAY_2_TBL.CREDIT_NOTES_LAY_NO " & vbCrLf
            SQL = SQL & "       FROM EXP_TBL " & vbCrLf
            ' The LEFT JOIN keeps an EXP_TBL row that has no matching CREDIT_NOTES_LAY_2_TBL row,
            ' with NULL in the joined columns. Reading those NULLs into Int64, Int32 or String
            ' fields raises an error that is handled at SqlErr, leaving the outputs partly filled.
            SQL = SQL & "                       LEFT JOIN CREDIT_NOTES_LAY_2_TBL " & vbCrLf
            SQL = SQL & "                               ON EXP_TBL.CREDIT_NOTES_LAY_ID=CREDIT_NOTES_LAY_2_TBL.ROW_ID " & vbCrLf
            SQL = SQL & "                       WHERE EXP_TBL.RCP_NO='" & QuoteSqlText(Mobile07Mst_RcpNo) & "' " & vbCrLf
            SQL = SQL & "                       ;" & vbCrLf
            SQL = SQL & ""
        End If

        SQL = SQL & "SELECT CREDIT_NOTES_LAY_ID,ROW_ID,CREDIT_NOTES_LAY_GROUP,CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LAY_GROUP,CREDIT_NOTES_LAY_NO " & vbCrLf
        SQL = SQL & "       FROM CREDIT_NOTES_LAY_2_TBL " & vbCrLf
        SQL = SQL & "       WHERE SALE_NO='" & QuoteSqlText(strSaleNo) & "' " & vbCrLf
        ' intComp is written inside quotes as text, so 1 becomes COMP_CHK='1'.
        SQL = SQL & "       AND COMP_CHK='" & intComp & "' " & vbCrLf
        SQL = SQL & "       ;" & vbCrLf


        ' All outputs are reset first, so when no row is found the caller gets zeros and an empty
        ' string.
        CreditNotesLayID = 0
        tmpCreditNotesLayRowID = 0
        tmpCreditNotesLayGroup = 0
        tmpCreditNotesLayID = 0
        tmpCreditNotesLayLayGroup = 0
        tmpCreditNotesLayNo = ""
        HaveRs2 = 0
        ServerRegistry.Server01.GetReader(sqlConnection1, SQL, Rs)

        ' Only one row is consumed, even when several rows match.
        If Rs.Read Then

            If Defaults.RetryCount = 1 Then
                ' Outside RetryCount = 1 this output stays 0, although the sale-number query also
                ' returns the column.
                CreditNotesLayID = Rs.Item("CREDIT_NOTES_LAY_ID")
            End If

            tmpCreditNotesLayRowID = Rs.Item("ROW_ID")
            tmpCreditNotesLayGroup = Rs.Item("CREDIT_NOTES_LAY_GROUP")
            ' CREDIT_NOTES_LAY_ID appears twice in both select lists, and lookup by name returns
            ' the first such column, so the fourth column (ordinal 3) is read by position here.
            tmpCreditNotesLayID = Rs.Item(3)
            tmpCreditNotesLayLayGroup = Rs.Item("CREDIT_NOTES_LAY_LAY_GROUP")
            tmpCreditNotesLayNo = Rs.Item("CREDIT_NOTES_LAY_NO")
            ' Records that a row was read.
            HaveRs2 = 1

        End If

        If (HaveRs2 = 0 And tmpCreditNotesLayGroup2 > 0) Then
            tmpCreditNotesLayGroup = tmpCreditNotesLayGroup2
        End If


        '關閉Reader
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)

        Exit Sub

SqlErr:
        ' Closes the reader on any error. Outputs set before the failing line keep their values,
        ' and the others stay at their reset values.
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Works like ReadRecordDetails against CREDIT_NOTES_LAY_LOG_2_TBL. Here both branches put a
    ''' receipt-number query first in the batch, so the values always come from that query's first
    ''' row.
    ''' </summary>
    Public Sub ReadRecordDetailsExtended(ByRef CreditNotesLayID As Int64, _
                                         ByRef tmpCreditNotesLayRowID As Int64, _
                                         ByRef tmpCreditNotesLayGroup As Int32, _
                                         ByRef tmpCreditNotesLayID As Int64, _
                                         ByRef tmpCreditNotesLayLayGroup As Int32, _
                                         ByRef tmpCreditNotesLayNo As String, _
                                         ByVal Mobile07Mst_RcpNo As String, _
                                         ByVal strSaleNo As String, _
                                         ByVal intComp As Integer)

        Dim sqlConnection1 As New SqlClient.SqlConnection
        Dim HaveRs, HaveRs2 As Integer
        Dim tmpCreditNotesLayGroup2 As Int32 = 0

        Dim SQL As String
        Dim Rs As SqlClient.SqlDataReader = Nothing

        On Error GoTo SqlErr

        HaveRs = 0

        SQL = ""
        If Defaults.RetryCount = 1 Then

            SQL = "SELECT EXP_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LOG_2_TBL.ROW_ID,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_GROUP,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_LAY_GROUP,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_NO " & vbCrLf
            SQL = SQL & "       FROM EXP_TBL " & vbCrLf
            ' LEFT JOIN: a receipt without a log row still returns one row with NULL log columns.
            SQL = SQL & "                       LEFT JOIN CREDIT_NOTES_LAY_LOG_2_TBL " & vbCrLf
            SQL = SQL & "                               ON EXP_TBL.CREDIT_NOTES_LAY_ID=CREDIT_NOTES_LAY_LOG_2_TBL.ROW_ID " & vbCrLf
            SQL = SQL & "                       WHERE EXP_TBL.RCP_NO='" & QuoteSqlText(Mobile07Mst_RcpNo) & "' " & vbCrLf
            SQL = SQL & "                       ;" & vbCrLf
            SQL = SQL & ""
        Else
            SQL = "SELECT EXP_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LOG_2_TBL.ROW_ID,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_GROUP,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_LAY_GROUP,CREDIT_NOTES_LAY_LOG_2_TBL.CREDIT_NOTES_LAY_NO " & vbCrLf
            ' The comma join with the WHERE condition is an inner join, so a receipt with no
            ' matching log row returns nothing and the outputs stay at their reset values.
            SQL = SQL & "       FROM CREDIT_NOTES_LAY_LOG_2_TBL,EXP_TBL " & vbCrLf
            SQL = SQL & "       WHERE  CREDIT_NOTES_LAY_LOG_2_TBL.ROW_ID=EXP_TBL.CREDIT_NOTES_LAY_ID " & vbCrLf
            SQL = SQL & "       AND EXP_TBL.RCP_NO='" & QuoteSqlText(Mobile07Mst_RcpNo) & "' " & vbCrLf
            SQL = SQL & "       ;" & vbCrLf
            SQL = SQL & ""
        End If
        ' Sent after the receipt query, but its rows are never reached because only the first
        ' result set is read.
        SQL = SQL & "SELECT CREDIT_NOTES_LAY_ID,ROW_ID,CREDIT_NOTES_LAY_GROUP,CREDIT_NOTES_LAY_ID,CREDIT_NOTES_LAY_LAY_GROUP,CREDIT_NOTES_LAY_NO " & vbCrLf
        SQL = SQL & "       FROM CREDIT_NOTES_LAY_LOG_2_TBL " & vbCrLf
        SQL = SQL & "       WHERE SALE_NO='" & QuoteSqlText(strSaleNo) & "' " & vbCrLf
        SQL = SQL & "       AND COMP_CHK='" & intComp & "' " & vbCrLf
        SQL = SQL & "       ;" & vbCrLf

        CreditNotesLayID = 0
        tmpCreditNotesLayRowID = 0
        tmpCreditNotesLayGroup = 0
        tmpCreditNotesLayID = 0
        tmpCreditNotesLayLayGroup = 0
        tmpCreditNotesLayNo = ""
        HaveRs2 = 0
        ServerRegistry.Server01.GetReader(sqlConnection1, SQL, Rs)

        ' A NULL in any column raises an error that is handled at SqlErr, as in ReadRecordDetails.
        If Rs.Read Then
            If Defaults.RetryCount = 1 Then
                CreditNotesLayID = Rs.Item("CREDIT_NOTES_LAY_ID")
            Else
                CreditNotesLayID = Rs.Item("CREDIT_NOTES_LAY_ID")
            End If
            tmpCreditNotesLayRowID = Rs.Item("ROW_ID")
            tmpCreditNotesLayGroup = Rs.Item("CREDIT_NOTES_LAY_GROUP")

            ' Read by position for the same duplicated-column reason noted in ReadRecordDetails.
            tmpCreditNotesLayID = Rs.Item(3)
            tmpCreditNotesLayLayGroup = Rs.Item("CREDIT_NOTES_LAY_LAY_GROUP")
            tmpCreditNotesLayNo = Rs.Item("CREDIT_NOTES_LAY_NO")

            HaveRs2 = 1
        End If

        If (HaveRs2 = 0 And tmpCreditNotesLayGroup2 > 0) Then
            tmpCreditNotesLayGroup = tmpCreditNotesLayGroup2
        End If


        '關閉Reader
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)

        Exit Sub

SqlErr:
        ' Releases the connection on error; the caller cannot tell a failure from an empty result.
        ServerRegistry.Server01.CloseReader(sqlConnection1, Rs)
        Exit Sub

    End Sub


    Public Sub LogDetailStub(ByVal RevenueID As Int64, _
                             ByVal RevenueSet As String, _
                             ByVal RevenueSeq As Int64, _
                             ByVal RevenueKind As String, _
                             ByVal DiscMoneyType As String, _
                             ByVal DiscMoney As String, _
                             ByVal tmpCreditNotesLayGroup As String _
                             )

        If Defaults.RetryCount = 1 Then

        Else


        End If

    End Sub


End Module
End Namespace

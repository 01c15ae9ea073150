' Loads board and test-record data from SQL Server into module-level fields and ByRef parameters.
' LoadReport reads the highest-HW_Rev cat_Board row for one assembly number and parses several of
' its columns as hexadecimal into module fields. QueryRecord runs two queries in sequence over the
' same connection object. Each query is built from StringTable text plus a clause chosen by
' queryType, and the first row of each is copied into ByRef outputs and the Defaults settings.
' TryReadRow lets QueryRecord treat a missing or failing reader as an empty result.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports App.Configuration

Namespace App.DataAccess
Partial Module ReportBuilder

    ''' <summary>
    ''' Set by LoadReport from the Upsw_ID column parsed as hexadecimal, so "1F" gives 31. It keeps
    ''' its previous value when no row is found.
    ''' </summary>
    Public ItemType As Integer

    Public Sub LoadReport(ByVal assemblyNumber As String)
        Dim SQLDr3 As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        ' FailedCount and ItemName are reset first, so a lookup that finds no row leaves them at 0
        ' and empty. Category, ItemType, Priority, ItemRemark and ItemTotal keep whatever an
        ' earlier call left.
        FailedCount = 0
        ItemName = ""
        Dim Cnt As Integer = 0
        Dim k As Integer = 0
        Dim kk As Integer = 0
        Dim strSQL As String = "SELECT [DESC], [Uphn_ID], [Uphw_ID], [HW_Rev], [Upsw_ID], [SW_Rev], [Kermit_ProfileName], [Kermit_ProfileRev], [IPIC_Rev], [IPIC_EffDate] "
        strSQL = strSQL & "from cat_Board "
        ' Single quotes in the assembly number are doubled before being spliced into the literal,
        ' so A'1 becomes A''1. The query returns every HW_Rev of the board, highest first.
        strSQL = strSQL & "where ASSY_Number = '" & Replace(assemblyNumber, "'", "''") & "' ORDER BY HW_Rev DESC"

        Try
            ServerRegistry.Server01.GetReader(cn, strSQL, SQLDr3)
            ' Only the first row is read, so with HW_Rev DESC the highest HW_Rev fills the shared
            ' fields.
            If SQLDr3.Read Then
                ItemName = SQLDr3("Uphn_ID")
                ' Val with an "&H" prefix parses the column text as hexadecimal: "10" yields 16,
                ' and text with no leading hex digits yields 0.
                k = Val("&H" & SQLDr3("Uphw_ID"))
                Category = SQLDr3("HW_Rev")
                ItemType = Val("&H" & SQLDr3("Upsw_ID"))
                FailedCount = Val("&H" & SQLDr3("Kermit_ProfileName"))
                Priority = Val("&H" & SQLDr3("Kermit_ProfileRev"))
                ItemName = SQLDr3("Uphn_ID")
                kk = Val("&H" & SQLDr3("IPIC_Rev"))
                ItemRemark = SQLDr3(StringTable.StringTable.GetResourceString(151032))
                ItemTotal = Val("&H" & SQLDr3(StringTable.StringTable.GetResourceString(151054)))
                ' The remark survives only when IPIC_Rev parses to exactly 1, as "1" or "01" do.
                ' "10" parses to 16 and clears it.
                If kk = 1 Then
                Else
                    ItemRemark = ""
                End If
            End If
            ServerRegistry.Server01.CloseReader(cn, SQLDr3)
        Catch ex As Exception
            ' The reader is closed before logging; FailedCount and ItemName go back to their reset
            ' values, so the caller sees no loaded row.
            ServerRegistry.Server01.CloseReader(cn, SQLDr3)
            RecordLoader.InsertLogEntry("Error Query Reject Reason", StringTable.StringTable.GetResourceString(151090), GlobalState.DatabaseName, "QUERY_REJECT_REON", 0, StringTable.StringTable.GetResourceString(151138))
            FailedCount = 0
            ItemName = ""
        End Try


    End Sub

    ''' <summary>
    ''' Returns False instead of throwing when the reader is Nothing or Read raises, so QueryRecord
    ''' skips copying fields after a failed GetReader.
    ''' </summary>
    Private Function TryReadRow(ByVal dr As SqlDataReader) As Boolean
        Try
            Return dr IsNot Nothing AndAlso dr.Read
        Catch
            Return False
        End Try
    End Function

    Public Sub QueryRecord(ByVal queryType As String, _
                           ByRef partlistFlag As Boolean, _
                           ByRef Dp As String, _
                           ByRef OS As String, _
                           ByVal testplanRev As String, _
                           ByVal PD As String, _
                           ByRef qualValue As Integer, _
                           ByRef discrepDesc As String, _
                           ByRef procCode As String, _
                           ByRef expectedValue As String, _
                           ByRef extraValue As String, _
                           ByRef seqNum As Long, _
                           ByRef boardNum As Long, _
                           ByRef boardValue As Long, _
                           ByRef swProfileRev As String)

        Dim SQLDr1 As SqlDataReader = Nothing
        Dim cn As New SqlConnection


        ' With On Error Resume Next, any failing statement, such as a conversion of a null column,
        ' is skipped and execution continues. Outputs can therefore be only partly filled.
        On Error Resume Next
        Dim strSQL As String
        Dim dpflag As Integer = 0

        ' The base SELECT text and the per-queryType clauses come from StringTable. Each clause
        ' embeds GlobalState.DatabaseName, and two of them also embed testplanRev or PD with
        ' quotes doubled. A queryType matching no case runs the base text alone.
        strSQL = StringTable.StringTable.GetResourceString(151154)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(151440)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(151598)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(151996)

        Select Case queryType
            Case StringTable.StringTable.GetResourceString(152082)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(152092) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(152122)
            Case StringTable.StringTable.GetResourceString(152170)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(152178) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(152208) & Replace(testplanRev, "'", "''") & StringTable.StringTable.GetResourceString(152276)
            Case StringTable.StringTable.GetResourceString(152314)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(152322) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(152352) & Replace(PD, "'", "''") & StringTable.StringTable.GetResourceString(152420)
        End Select

        ' Test-record outputs are cleared before the first query, so values passed in by the
        ' caller are not returned.
        qualValue = 0
        discrepDesc = ""
        procCode = ""
        expectedValue = ""
        extraValue = ""
        seqNum = 0

        ServerRegistry.Server01.GetReader(cn, strSQL, SQLDr1)

        If TryReadRow(SQLDr1) Then
            Dim revFlag As Integer = 0
            ' Partlist_Rev is parsed as hex, and only a value of 1 sets partlistFlag. When no row
            ' is read, partlistFlag, Dp, OS, boardValue and swProfileRev stay as passed in.
            revFlag = Val("&H" & SQLDr1.Item("Partlist_Rev"))

            If revFlag = 1 Then
                partlistFlag = True
            Else
                partlistFlag = False
            End If

            Dp = SQLDr1.Item("Rev_Level")
            OS = SQLDr1.Item("Desc")
            ' Dp, OS and swProfileRev are also copied into Defaults, so later readers of
            ' ServerVersion, ServerRegion and ServerHost see this row's values.
            Defaults.ServerVersion = Dp
            Defaults.ServerRegion = OS
            boardValue = Val("&H" & SQLDr1.Item("Board"))
            boardNum = Val("&H" & SQLDr1.Item("Code_Base"))
            swProfileRev = SQLDr1.Item("SW_Profile_Rev")
            Defaults.ServerHost = swProfileRev

        End If

        ' The reader is closed here so that cn and SQLDr1 can be reused by the second query.
        ServerRegistry.Server01.CloseReader(cn, SQLDr1)


        ' Cleared again so the second query's outputs come only from its own row, or stay empty or
        ' zero when it returns none.
        qualValue = 0
        discrepDesc = ""
        procCode = ""
        expectedValue = ""
        extraValue = ""
        seqNum = 0


        ' The second query is assembled the same way from different StringTable entries, with the
        ' clause again picked by queryType.
        strSQL = StringTable.StringTable.GetResourceString(152598)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(152884)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(153042)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(153440)

        Select Case queryType
            Case StringTable.StringTable.GetResourceString(153522)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(153532) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(153562)
            Case StringTable.StringTable.GetResourceString(153610)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(153618) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(153648) & Replace(testplanRev, "'", "''") & StringTable.StringTable.GetResourceString(153716)
            Case StringTable.StringTable.GetResourceString(153754)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(153762) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(153792) & Replace(PD, "'", "''") & StringTable.StringTable.GetResourceString(153860)
        End Select

        ServerRegistry.Server01.GetReader(cn, strSQL, SQLDr1)

        If TryReadRow(SQLDr1) Then
            Dim discrepFlag As Integer = 0
            discrepFlag = Val("&H" & SQLDr1.Item("Dplist_Value"))
            ' qualValue ends as the hex-parsed Qual column only when Dplist_Value parses to 1.
            ' Otherwise it is 0, whatever Go_ind held.
            qualValue = Val("&H" & SQLDr1.Item("Go_ind"))
            If discrepFlag = 1 Then
                qualValue = Val("&H" & SQLDr1.Item("Qual"))
            Else
                qualValue = 0
            End If
            discrepDesc = SQLDr1.Item("Description")
            procCode = SQLDr1.Item("Proc_Code")
            expectedValue = SQLDr1.Item("Expected_Value")
            extraValue = SQLDr1.Item(StringTable.StringTable.GetResourceString(154030))
            seqNum = Val("&H" & SQLDr1.Item("Seq_Num"))
            ' boardNum is overwritten from the Board column, replacing the Code_Base value from
            ' the first query whenever this query returns a row.
            boardNum = Val("&H" & SQLDr1.Item("Board"))
        End If

        ServerRegistry.Server01.CloseReader(cn, SQLDr1)


    End Sub


End Module
End Namespace

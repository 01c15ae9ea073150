' Reads station quantities and lookup lists from SQL Server into AppGlobals.GlobalState,
' ItemCount, ItemLimit and combo boxes, and provides two helpers that cut out the text between two
' markers. Each query method builds its SQL by concatenation, doubling single quotes in every
' inserted value, then reads rows through DataAccess2.ServerRegistry.Server01.GetReader and
' releases them with CloseReader. SaveSettings instead passes its text to ExecuteSQL. Every query
' filters on GlobalState.DatabaseName, so that value must be set before these methods run.
Imports System.Data.SqlClient

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub LoadSettingsRecord(ByVal mac As String, ByRef tt As Boolean)
        Dim sSql As String
        Dim cn As SqlConnection = New SqlConnection
        Dim mdr As SqlDataReader = Nothing
        ' The flag starts False and becomes True only when the grouped query returns a row.
        tt = False

        sSql = ""
        ' Groups work rows for the given sfc value, joined to portstyl, itm and orw168, and counts
        ' each group as s01. Rows whose cmt1 is 'Finish' or whose prc contains a colon are left
        ' out.
        sSql += "select c.sk5,a.ali1,count(*) s01,b.tyd+'             - '+t.cmt1 p38,a.o_fc cmt1 , " &
              "c.cmt1 p711 ,c.ict6 p37,c.ict4,c.ali10,c.typ3 C,a.ali7 , " &
              "a.n11,c.typ4, a.typ6 ssi2  from work a, " &
              "portstyl b,itm c ,orw168 t where a.itm=c.itm " &
              "and c.ali_rc=0 and a.cmt1<>'Finish' " &
              "and a.sfc = '" & Replace(mac, "'", "''") & "' and a.stno=t.opt " &
              "and a.prc not  like '%:%' and a.typ2=b.poc " &
              "and a.opt not in("
        ' This subquery closes the "not in(" left open above. It excludes up to two opt values
        ' taken from orw_b03.
        sSql &= "Select TOP 2 opt from orw_b03 " &
                       "where Fb3_alw=0 and Fb3_RTi>0  ) " &
             "and c.sk5='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        sSql &= "group by a.ali1,c.cmt1,c.typ3 ," &
                        "a.ali7,a.n11,b.tyd,t.cmt1,c.ict4,c.ali10 ," &
                        "a.Pmt1,c.ict6,a.stno ,c.typ4, a.typ6 ,c.sk5 ,a.o_fc " &
             " Order by c.ali10,c.ict4 "

        ' With errors resumed, a failed query leaves mdr as Nothing. The Read call then fails, so
        ' hasRow keeps its default False and tt stays False. No exception reaches the caller.
        On Error Resume Next
        DataAccess2.ServerRegistry.Server01.GetReader(cn, sSql, mdr)
        '----- move saved record if exists -----
        Dim hasRow As Boolean = mdr.Read
        If hasRow Then
            ' Only the first group in ali10, ict4 order is used. Val turns empty or non-numeric
            ' text into 0.
            AppGlobals.GlobalState.Stk232Qty = Val("" & mdr("s01"))

            AppGlobals.GlobalState.Stk231Qty = Val("" & mdr("ali1"))
            AppGlobals.GlobalState.PortStyleValue = Val("" & mdr("p38"))
            AppGlobals.GlobalState.ItemCommentValue = Val("" & mdr("p711"))
            tt = True
        End If

        ' Runs whether or not a row was found, so the connection is released on both paths.
        DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)

    End Sub

    Public Function TryExtractBetween(ByVal s As String, ByVal s1 As String, ByVal s2 As String, ByRef tt As String) As Boolean
        Dim s3 As Integer, s4 As Integer, s5 As Integer
        tt = ""
        Try
            ' Marks the position just past the first s1. If s1 is missing, IndexOf gives -1 and s3
            ' becomes s1.Length - 1, which the check below rejects.
            s3 = s.IndexOf(s1) + s1.Length
            '搜尋順序中，第一次發現該字串的位置，傳回int，無=-1
            If s1.Length <= s3 Then
                s4 = s.IndexOf(s2, s3)
            Else : s4 = 0
            End If
            ' Example: s = "ab[xy]cd", s1 = "[", s2 = "]". Then s3 = 2 + 1 = 3 and s4 = 5, so tt =
            ' "xy". An empty s2 matches at s3 and yields "" with True.
            If (s3 < s1.Length) Or (s4 < 0) Or (s4 < s3) Then
                tt = ""
                Return False
            End If
            s5 = s4 - s3
            tt = s.Substring(s3, s5)
        Catch ex As Exception
            ' A Nothing argument ends up here. The error message is shown, and the caller still
            ' gets False with tt set to "".
            MessageBox.Show("Error in TryExtractBetween", "Error")
            tt = ""
            Return False
        End Try
        Return True
    End Function

    Public Sub PopulateComboWithLookup(ByRef cb1 As System.Windows.Forms.ComboBox)
        Dim sSql As String
        Dim mdr As SqlDataReader = Nothing
        Dim col5Val As String = "" '欄位五之字串
        Dim cn As SqlConnection = New SqlConnection

        sSql = ""
        col5Val = ""
        ' Lists fa1 values in fa10 order, for rows whose w9b10 starts with the given prefix, with
        ' station fa29 = 5 and module 'Master-Slave'.
        sSql = "select fa1 from whya1 where w9b10 like '預熱噴塗%' "
        sSql &= "and fa44='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        sSql &= "and fa29=5 " '站別
        sSql &= "and fa8='Master-Slave' " '模組
        sSql &= "order by fa10 "

        ' The list is cleared before loading. A failure partway through keeps the rows already
        ' added but not the trailing blank entry.
        cb1.Items.Clear()
        Try
            DataAccess2.ServerRegistry.Server01.GetReader(cn, sSql, mdr)
            While mdr.Read()
                col5Val = "" & mdr("fa1")
                cb1.Items.Add(col5Val)
            End While

            DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)
            ' The blank entry goes last and is added only after a successful read.
            cb1.Items.Add("")  '全部
        Catch ex As Exception
            DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)
        End Try


    End Sub
    Public Sub PopulateComboWithOptions(ByRef cb1 As System.Windows.Forms.ComboBox)
        Dim sSql As String
        Dim mdr As SqlDataReader = Nothing
        Dim col5Val As String = "" '欄位五之字串
        Dim cn As SqlConnection = New SqlConnection

        sSql = ""
        col5Val = ""
        ' Same loading pattern as PopulateComboWithLookup, but for station fa29 = 4, with no fa8
        ' filter and ordered by fa71.
        sSql = "select fa1 from whya1 where w9b10 like '預熱噴塗%' "
        sSql &= "and fa44='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        sSql &= "and fa29=4 " '站別
        sSql &= "order by fa71 "

        cb1.Items.Clear()
        Try
            DataAccess2.ServerRegistry.Server01.GetReader(cn, sSql, mdr)
            While mdr.Read()
                col5Val = "" & mdr("fa1")
                cb1.Items.Add(col5Val)
            End While

            DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)
            cb1.Items.Add("") '全部
        Catch ex As Exception
            DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)
        End Try


    End Sub
    ''' <summary>
    ''' Same rules and results as TryExtractBetween, but no message is shown on an exception. This
    ''' suits callers that only check the return value.
    ''' </summary>
    Public Function TryExtractBetweenSilently(ByVal s As String, ByVal s1 As String, ByVal s2 As String, ByRef tt As String) As Boolean
        Dim s3 As Integer, s4 As Integer, s5 As Integer
        tt = ""
        Try
            s3 = s.IndexOf(s1) + s1.Length
            '搜尋順序中，第一次發現該字串的位置，傳回int，無=-1
            If s1.Length <= s3 Then
                s4 = s.IndexOf(s2, s3)
            Else : s4 = 0
            End If
            If (s3 < s1.Length) Or (s4 < 0) Or (s4 < s3) Then
                tt = ""
                Return False
            End If


            s5 = s4 - s3
            tt = s.Substring(s3, s5)
        Catch ex As Exception
            tt = ""
            Return False
        End Try
        Return True
    End Function




    Public Sub SaveSettings()

        AppGlobals.GlobalState.SqlText = ""

        ' The text is built in the shared GlobalState.SqlText, so it stays there after the call.
        ' It counts work rows per item for B06 stations, joined to whya1 items filtered by
        ' CurrentUser. Only items whose second character matches that of ModelCode are included.
        AppGlobals.GlobalState.SqlText = "select a.itm,a.alw,b.itm prodd,count(*) c1  from work a,(" &
            "select itm,w1 alw from whya1 where fa42='Mst3Pa' "
        AppGlobals.GlobalState.SqlText &= "and fa74='" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "' "
        AppGlobals.GlobalState.SqlText &= "and substring('" & Replace(AppGlobals.GlobalState.ModelCode, "'", "''") & "',2,1)=substring(itm,2,1) "
        AppGlobals.GlobalState.SqlText &= "and itm not like '02%' "
        AppGlobals.GlobalState.SqlText &= ") b where a.stno like '%B06%' "
        ' Limits rows to the first four opt values, in opt order, from orw with alw = 10532, a B06
        ' station and typ2 equal to DatabaseName.
        AppGlobals.GlobalState.SqlText &= "and a.opt in(Select TOP 4 opt from orw where alw=10532 and stno like '%B06%' "
        AppGlobals.GlobalState.SqlText &= "and typ2='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        AppGlobals.GlobalState.SqlText &= "Order By opt) "
        AppGlobals.GlobalState.SqlText &= " group by a.itm,a.alw,b.itm "
        AppGlobals.GlobalState.SqlText &= " Order By c1 Desc  "

        ' A return of -1 is the only failure signal checked. Any other result is taken as success.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1 Then
            MsgBox("更新設定失敗", MsgBoxStyle.Critical)
        End If

    End Sub

    Public Sub LoadRangeLimits()

        Dim mdr As SqlDataReader = Nothing
        Dim mcnCnAU As SqlConnection = New SqlConnection
        Dim sSql As String
        ' Both values are reset first, so an empty result or a read failure leaves them at 0.
        ItemCount = 0
        ItemLimit = 0
        sSql = "Select fa38 Num3 ,fa40 aliwo1 from whya1 "
        sSql &= "where fa41='MST3_prev' "
        sSql &= "and fa44='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "

        Try
            DataAccess2.ServerRegistry.Server01.GetReader(mcnCnAU, sSql, mdr)
            ' Each row overwrites the previous values, so the last matching row wins.
            Do While mdr.Read()

                ItemCount = Val("" & mdr("Num3"))
                ItemLimit = Val("" & mdr("aliwo1"))
            Loop

            DataAccess2.ServerRegistry.Server01.CloseReader(mcnCnAU, mdr)
        Catch ex As Exception
            MessageBox.Show("讀取端子燈桿管數失敗")
            DataAccess2.ServerRegistry.Server01.CloseReader(mcnCnAU, mdr)

        End Try


    End Sub
    ' 工單掃描後顯示 STK231 STK232 數量
    Public Sub LoadAllSettings()
        Dim sSql As String
        Dim cn As SqlConnection = New SqlConnection
        Dim mdr As SqlDataReader = Nothing
        sSql = ""
        ' Aliases that start with digits are bracketed so they are valid SQL names. The reads
        ' below use the same names without brackets.
        sSql = "select "
        sSql &= "aliwo10 Total,"
        sSql &= "aliwo1 STK231, "
        sSql &= "c9u STK232,"
        sSql &= "aliwo4 wxtill,"
        sSql &= "sihw068 ASC51,"
        sSql &= "ali2 [4460053nil],"
        sSql &= "c8u [4470055nil],"
        sSql &= "tan2 [4470059nil],"
        sSql &= "w3J [4470084nil],"
        sSql &= "t3L [4470087nil],"
        sSql &= "r2B [4470085nil] ,"
        sSql &= "v2B [4470090nil],"
        sSql &= "tan6 [4480028nil]  "

        sSql &= "                                         from work "
        ' Matches work rows on sfc equal to DatabaseName and reads only the first row.
        sSql &= "where sfc='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "

        ' Errors are resumed, as in LoadSettingsRecord. A missing row or failed query leaves every
        ' GlobalState quantity at its earlier value.
        On Error Resume Next
        DataAccess2.ServerRegistry.Server01.GetReader(cn, sSql, mdr)
        '----- move saved record if exists -----
        If mdr.Read Then

            ' Val turns empty or NULL columns into 0, so an empty column resets a quantity to zero
            ' rather than keeping its earlier value.
            AppGlobals.GlobalState.Stk231Qty = Val("" & mdr("STK231"))
            AppGlobals.GlobalState.Stk232Qty = Val("" & mdr("STK232"))
            AppGlobals.GlobalState.WxTillQty = Val("" & mdr("wxtill"))
            AppGlobals.GlobalState.Asc51Qty = Val("" & mdr("ASC51"))
            AppGlobals.GlobalState.Qty4460053 = Val("" & mdr("4460053nil"))
            AppGlobals.GlobalState.Qty4470055 = Val("" & mdr("4470055nil"))
            AppGlobals.GlobalState.Qty4470059 = Val("" & mdr("4470059nil"))
            AppGlobals.GlobalState.Qty4470084 = Val("" & mdr("4470084nil"))
            AppGlobals.GlobalState.Qty4470087 = Val("" & mdr("4470087nil"))
            AppGlobals.GlobalState.Qty4470085 = Val("" & mdr("4470085nil"))
            AppGlobals.GlobalState.Qty4470090 = Val("" & mdr("4470090nil"))
            AppGlobals.GlobalState.Qty4480028 = Val("" & mdr("4480028nil"))
        End If

        DataAccess2.ServerRegistry.Server01.CloseReader(cn, mdr)

    End Sub


End Module
End Namespace

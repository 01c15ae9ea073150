' DBClass against the SQL Server replacement, driven as ServerRegistry's servers drive it.
' Needs stubs/start-services running (PostgreSQL and the TDS listener on 127.0.0.1:1433).

Public Class SqlServerTests

    Private Shared Function NewServer() As Global.ZENNENO.DBClass
        Dim db As New Global.ZENNENO.DBClass
        db.SetServer("127.0.0.1", "<database>", "sa", "", 1433)
        Return db
    End Function

    ' Test rows written with their values as parameters, as the program's sp_executesql calls send them.
    Private Shared Sub Exec(text As String, ParamArray values() As Object)
        Using conn As New System.Data.SqlClient.SqlConnection("Data Source=127.0.0.1,1433;Initial Catalog=test;User ID=sa;Password=x")
            conn.Open()
            Using cmd As New System.Data.SqlClient.SqlCommand(text, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function UniqueKey() As String
        Return "K" & Guid.NewGuid().ToString("N").Substring(0, 9)
    End Function

    ' A work-record time no other test writes.
    Private Shared Function UniqueStamp() As DateTime
        Return New DateTime(1990, 1, 1).AddSeconds(New Random().Next(1, 300000000))
    End Function

    <Xunit.Fact>
    Public Sub ExecuteSQL_WritesRows_AndGetDatatableAndGetReaderReadThemBack()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim stamp As DateTime = UniqueStamp()
        Dim literal As String = "'" & stamp.ToString("yyyy-MM-dd HH:mm:ss") & "'"

        Xunit.Assert.Equal(2L, db.ExecuteSQL("insert into Tbl_WorkRecord (ComputerDateTime) values (" & literal & ");insert into Tbl_WorkRecord (ComputerDateTime) values (" & literal & ")"))

        Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
        Dim table As System.Data.DataTable = Nothing
        Xunit.Assert.True(db.GetDatatable("select ComputerDateTime from dbo.Tbl_WorkRecord WITH (NOLOCK) where ComputerDateTime = " & literal, adapter, table))
        Xunit.Assert.Equal(2, table.Rows.Count)
        Xunit.Assert.Equal(stamp, CDate(table.Rows(0)("ComputerDateTime")))

        Dim conn As New System.Data.SqlClient.SqlConnection
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Xunit.Assert.True(db.GetReader(conn, "select top 1 ComputerDateTime from Tbl_WorkRecord where ComputerDateTime = " & literal, reader))
        Xunit.Assert.True(reader.Read())
        Xunit.Assert.Equal(stamp, reader.GetDateTime(0))
        Xunit.Assert.False(reader.Read())
        db.CloseReader(conn, reader)

        Xunit.Assert.Equal(2L, db.ExecuteSQL("delete from Tbl_WorkRecord where ComputerDateTime = " & literal))
    End Sub

    <Xunit.Fact>
    Public Sub GetOneValue_AndGetSqlDateTime_Answer()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Xunit.Assert.Equal(1L, db.ExecuteSQL("insert into Tbl_WorkRecord (ComputerDateTime) values (getdate())"))

        Xunit.Assert.Equal("1", db.GetOneValue("select count(*) from Tbl_WorkRecord where ComputerDateTime = (select max(ComputerDateTime) from Tbl_WorkRecord)"))
        Dim serverTime As DateTime = CDate(db.GetSqlDateTime())
        Xunit.Assert.InRange(serverTime, Now.AddMinutes(-5), Now.AddMinutes(5))
    End Sub

    <Xunit.Fact>
    Public Sub LockRequest_HoldsTheKeywordUntilLockFree()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim keyword As String = "order-" & Guid.NewGuid().ToString()

        Dim first As String = db.LockRequest(1, keyword, "")
        Xunit.Assert.NotEqual("", first)
        Xunit.Assert.Equal("", NewServer().LockRequest(1, keyword, ""))

        Xunit.Assert.True(db.LockFree(first))
        Dim again As String = NewServer().LockRequest(1, keyword, "")
        Xunit.Assert.NotEqual("", again)
        db.LockFree(again)
    End Sub

    <Xunit.Fact>
    Public Sub FailingStatement_ComesBackAsDBClassFailure()
        Dim db As Global.ZENNENO.DBClass = NewServer()

        Xunit.Assert.Equal(-1L, db.ExecuteSQL("update Tbl_NoSuchTable set Name = 'x'"))
        Xunit.Assert.Contains("tbl_nosuchtable", db.GetLastErrorString())

        Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
        Dim table As System.Data.DataTable = Nothing
        Xunit.Assert.False(db.GetDatatable("select Name from Tbl_NoSuchTable", adapter, table))
        Xunit.Assert.Equal("", db.GetOneValue("select Name from Tbl_NoSuchTable"))
    End Sub

    ' The T-SQL batches the screens send without ';' between their statements; SCOPE_IDENTITY and @@IDENTITY.
    <Xunit.Fact>
    Public Sub Batches_RunStatementByStatement_WithVariablesIfElseBlocksTempTablesAndScopeIdentity()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim key As String = UniqueKey()
        Try
            ' frm_0_설정_상점_배달불가설정_거리요금제설정2020: DECLARE/SET, then IF NOT EXISTS inserts, ELSE updates.
            Dim upsert As Func(Of String, String) = Function(store) "DECLARE @baemin_id VARCHAR(50), @store_code VARCHAR(50), @db_name VARCHAR(50)  SET @baemin_id = '" & key & "'  SET @store_code = '" & store & "'  SET @db_name = 'AG1' IF NOT EXISTS(SELECT baemin_id FROM tb_store_baemin_id where baemin_id = @baemin_id) INSERT INTO tb_store_baemin_id (baemin_id, store_code, db_name) Values(@baemin_id, @store_code, @db_name) ELSE UPDATE tb_store_baemin_id Set store_code = @store_code, db_name = @db_name where baemin_id = @baemin_id"
            Xunit.Assert.Equal(1L, db.ExecuteSQL(upsert("S1")))
            Xunit.Assert.Equal(1L, db.ExecuteSQL(upsert("S2")))
            Xunit.Assert.Equal("1", db.GetOneValue("select count(*) from tb_store_baemin_id where baemin_id = '" & key & "' and store_code = 'S2'"))

            ' frm_03 (store charge statistics): SELECT @v = sends no result set; the next statement reads @v.
            Xunit.Assert.Equal("S2", db.GetOneValue("Declare @v VarChar(50) " & vbCrLf & " Set @v = '' " & vbCrLf & " Select @v = store_code FROM tb_store_baemin_id WHERE baemin_id = '" & key & "' Order By db_name DESC " & vbCrLf & " Select @v"))

            ' H___1: BEGIN ... END around BEGIN TRAN; UPDATE COMMIT TRAN.
            Xunit.Assert.Equal(1L, db.ExecuteSQL("begin  begin tran; update tb_store_baemin_id set db_name = 'AG2' where baemin_id = '" & key & "' commit tran; end"))

            ' frm_0_0 (calls this month): a #temp table lives for its batch; the pooled connection takes it again without it.
            For run As Integer = 1 To 2
                Dim conn As New System.Data.SqlClient.SqlConnection
                Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
                db.GetReader(conn, "  create table #Temp ( nCount Int ) " & vbCrLf & " INSERT INTO #Temp (nCount) " & vbCrLf & " SELECT COUNT(baemin_id) as nCount FROM tb_store_baemin_id WHERE baemin_id = '" & key & "' and db_name = 'AG2' " & vbCrLf & " SELECT * FROM #Temp ", reader)
                Xunit.Assert.NotNull(reader)
                Xunit.Assert.True(reader.Read())
                Xunit.Assert.Equal(1, CInt(reader("nCount")))
                db.CloseReader(conn, reader)
            Next

            ' frm_0_0 (sales entry): INSERT then SELECT SCOPE_IDENTITY() gives the new row's identity.
            Dim identity As String = db.GetOneValue("INSERT 그룹지연시간설정 (가맹점키, 그룹명칭) VALUES ('" & key & "', 'G') ; SELECT SCOPE_IDENTITY()")
            Xunit.Assert.Equal(db.GetOneValue("select RECNO from 그룹지연시간설정 where 가맹점키 = '" & key & "'"), identity)
            ' frm_4 (drivers): a list followed by SELECT @@IDENTITY in one batch fills the list.
            Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
            Dim table As System.Data.DataTable = Nothing
            Xunit.Assert.True(db.GetDatatable(" SELECT  *  FROM  그룹지연시간설정    WHERE 가맹점키 ='" & key & "' ORDER BY RECNO ASC; SELECT @@IDENTITY;", adapter, table))
            Xunit.Assert.Equal("G", CStr(table.Rows(0)("그룹명칭")))
        Finally
            Exec("delete from tb_store_baemin_id where baemin_id = @p0", key)
            Exec("delete from 그룹지연시간설정 where 가맹점키 = @p0", key)
        End Try
    End Sub

    ' Frm_가상계좌_지사입출_내역보기 and the statistics screens: 'string' aliases name the columns; a CASE that
    ' mixes a text literal with numbers is a number, and fails only where the literal's branch is taken;
    ' DATEPART, LEN (not counting trailing spaces), REPLICATE, ISDATE, ISNULL in its first value's type and
    ' GETDATE()-1 as the day before; '' and ' 23:59:59' compared with a datetime read as on 1900-01-01.
    <Xunit.Fact>
    Public Sub SelectLists_StringAliasesCaseOfTextAndNumbersAndTheirFunctions()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim key As String = UniqueKey()
        Exec("insert into vi_가출금 (A대리점명, A접수, A입력, A결과, A청구금액, A수수료, AISP처리) values (@p0, @p1, @p2, @p3, 1000, 100, '1')", key, New DateTime(2026, 3, 4, 13, 5, 0), "12345  ", "입금")
        Try
            Dim sql As String = "select A대리점명 AS '대리점명', Case AISP처리  when '2' then '연결실패' else A청구금액 + isnull(A수수료, 0) End as '청구액', A대리점명 + '[' + AISP처리 + ']' as '사업장명[사업장ID]', " &
                "DATEPART(hh, A접수) as 시, LEN(A입력) as 길이, REPLICATE('0', 10 - LEN(A입력)) + rtrim(A입력) as 번호, isdate(A결과) as 결과날짜, isdate(A접수) as 접수날짜, ISNULL(A사번, -1) as 사번, datediff(hh, GETDATE()-1, getdate()) as 하루 from vi_가출금 where A대리점명 = '" & key & "' and A접수 >= ' 23:59:59' and A접수 BETWEEN '' AND '2100-01-01'"
            Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
            Dim table As System.Data.DataTable = Nothing
            Xunit.Assert.True(db.GetDatatable(sql, adapter, table))
            Xunit.Assert.Equal({"대리점명", "청구액", "사업장명[사업장ID]"}, table.Columns.Cast(Of System.Data.DataColumn)().Take(3).Select(Function(c) c.ColumnName))
            Dim row As System.Data.DataRow = table.Rows(0)
            Xunit.Assert.Equal(1100, CInt(row("청구액")))
            Xunit.Assert.Equal(key & "[1]", CStr(row("사업장명[사업장ID]")))
            Xunit.Assert.Equal({13, 5, 0, 1, 24}, {CInt(row("시")), CInt(row("길이")), CInt(row("결과날짜")), CInt(row("접수날짜")), CInt(row("하루"))})
            Xunit.Assert.Equal("0000012345", CStr(row("번호")))
            Xunit.Assert.Equal("-1", row("사번"))

            Exec("update vi_가출금 set AISP처리 = '2' where A대리점명 = @p0", key)
            Xunit.Assert.False(db.GetDatatable(sql, adapter, table))
        Finally
            Exec("delete from vi_가출금 where A대리점명 = @p0", key)
        End Try
    End Sub

    ' frm_13 (group deductions): WITH T AS (SELECT * FROM x WHERE ...) UPDATE T changes only the CTE's rows;
    ' char and varchar compare as SQL Server does, without trailing spaces; the delivery-distance save's
    ' DELETE ... OUTPUT deleted.*, ... INTO moves the deleted rows.
    <Xunit.Fact>
    Public Sub UpdateThroughACte_DeleteOutputInto_AndComparisonsIgnoringTrailingSpaces()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim key As String = UniqueKey()
        Exec("insert into tb_store_baemin_id (baemin_id, store_code, db_name) values (@p0, 'S1', 'A'), (@p1, 'S1', 'B')", key & "   ", key & "x")
        Try
            Xunit.Assert.Equal(1L, db.ExecuteSQL("with T as (select * from tb_store_baemin_id  where baemin_id = N'" & key & "' ) update T set  store_code = N'S9' , db_name = N'C' "))
            Xunit.Assert.Equal("S9", db.GetOneValue("select store_code from tb_store_baemin_id where baemin_id = '" & key & "'"))
            Xunit.Assert.Equal("S1", db.GetOneValue("select store_code from tb_store_baemin_id where baemin_id = '" & key & "x'"))
            Xunit.Assert.Equal("1", db.GetOneValue("select count(*) from tb_store_baemin_id where baemin_id in ('" & key & "  ') and baemin_id >= '" & key & "' and baemin_id <= '" & key & " '"))

            Exec("insert into t_배달지역설정_거리_시간 (상점코드, 상호명, 거리, 배달지역, 접수시간) values (@p0, @p0, '1.5', 'True', getdate())", key)
            Xunit.Assert.Equal(1L, db.ExecuteSQL("Delete FROM t_배달지역설정_거리_시간 OUTPUT deleted.*, 'u1', '사용자', '2026-01-02' INTO t_배달지역설정_거리_시간_삭제  Where 상점코드 = '" & key & "'"))
            Xunit.Assert.Equal("0", db.GetOneValue("select count(*) from t_배달지역설정_거리_시간 where 상점코드 = '" & key & "'"))
            Xunit.Assert.Equal("1.5 사용자", db.GetOneValue("select 거리 + ' ' + 삭제자명 from t_배달지역설정_거리_시간_삭제 where 상점코드 = '" & key & "'"))
        Finally
            Exec("delete from tb_store_baemin_id where baemin_id like @p0", key & "%")
            Exec("delete from t_배달지역설정_거리_시간_삭제 where 상점코드 = @p0", key)
        End Try
    End Sub

    ' FRM_0_0_2_아이콘등록: the icon settings live in the mom schema, which schema.sql creates on each start.
    <Xunit.Fact>
    Public Sub IconSettings_AreWrittenAndReadInTheMomSchema()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim key As String = UniqueKey()
        Try
            Xunit.Assert.Equal(0L, db.ExecuteSQL("delete from mom.아이콘관리 where 대리점명='" & key & "'  "))
            Xunit.Assert.Equal(1L, db.ExecuteSQL("insert into mom.아이콘관리 (대리점위치,대리점명,진행아이콘,대기아이콘) values ('" & key & "', '" & key & "', 'run.png', 'wait.png' )"))
            Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
            Dim table As System.Data.DataTable = Nothing
            Xunit.Assert.True(db.GetDatatable("SELECT *   " & vbCrLf & "FROM mom.아이콘관리 " & vbCrLf & "WHERE 대리점위치='" & key & "' " & vbCrLf & "and 대리점명 like '" & key & "' ", adapter, table))
            Xunit.Assert.Equal("run.png", CStr(table.Rows(0)("진행아이콘")))
        Finally
            Exec("delete from mom.아이콘관리 where 대리점명 = @p0", key)
        End Try
    End Sub

End Class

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

    ' A charge time no other test writes.
    Private Shared Function UniqueStamp() As DateTime
        Return New DateTime(1990, 1, 1).AddSeconds(New Random().Next(1, 300000000))
    End Function

    <Xunit.Fact>
    Public Sub ExecuteSQL_WritesRows_AndGetDatatableAndGetReaderReadThemBack()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim stamp As DateTime = UniqueStamp()
        Dim literal As String = "'" & stamp.ToString("yyyy-MM-dd HH:mm:ss") & "'"

        Xunit.Assert.Equal(2L, db.ExecuteSQL("insert into tb_point (est_datetime) values (" & literal & ");insert into tb_point (est_datetime) values (" & literal & ")"))

        Dim adapter As System.Data.SqlClient.SqlDataAdapter = Nothing
        Dim table As System.Data.DataTable = Nothing
        Xunit.Assert.True(db.GetDatatable("select est_datetime from dbo.tb_point WITH (NOLOCK) where est_datetime = " & literal, adapter, table))
        Xunit.Assert.Equal(2, table.Rows.Count)
        Xunit.Assert.Equal(stamp, CDate(table.Rows(0)("est_datetime")))

        Dim conn As New System.Data.SqlClient.SqlConnection
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Xunit.Assert.True(db.GetReader(conn, "select top 1 est_datetime from tb_point where est_datetime = " & literal, reader))
        Xunit.Assert.True(reader.Read())
        Xunit.Assert.Equal(stamp, reader.GetDateTime(0))
        Xunit.Assert.False(reader.Read())
        db.CloseReader(conn, reader)

        Xunit.Assert.Equal(2L, db.ExecuteSQL("delete from tb_point where est_datetime = " & literal))
    End Sub

    ' The server's time is Tbl_WorkRecord's: the current time as yyyy-MM-dd HH:mm:ss, with no row written.
    <Xunit.Fact>
    Public Sub GetOneValue_AndGetSqlDateTime_Answer()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Xunit.Assert.Equal("1", db.GetOneValue("select count(*) from Tbl_WorkRecord"))
        Dim serverTime As DateTime = DateTime.ParseExact(db.GetSqlDateTime(), "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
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

    ' A lock row left behind longer than the timeout is purged when a request for its keyword times out.
    <Xunit.Fact>
    Public Sub LockRequest_TakesAKeywordWhoseLockWasLeftPastTheTimeout()
        Dim db As Global.ZENNENO.DBClass = NewServer()
        Dim keyword As String = "order-" & Guid.NewGuid().ToString()
        Dim serverTime As DateTime = DateTime.ParseExact(db.GetSqlDateTime(), "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Exec("insert into Tbl_ConcurrentControl (LockUserKey, LockKey, LockTime) values (@p0, @p1, @p2)", "left-" & Guid.NewGuid().ToString("N"), keyword, serverTime.AddMinutes(-1))

        Dim taken As String = db.LockRequest(1, keyword, "")
        Xunit.Assert.NotEqual("", taken)
        db.LockFree(taken)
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

End Class

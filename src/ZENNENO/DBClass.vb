' Wraps SQL Server access for the program: each query or statement opens its own pooled
' SqlConnection through Connect, runs under a lock, and reports failure through return values (-1,
' False or "") while the message is kept for GetLastErrorString. SetServer stores the settings,
' and BuildConnectString rebuilds the connection string from them on every connection, so changes
' take effect on the next call. Connect may switch the port between 1433 and 5606 and remember
' that choice in the instance and in a marker file. The lock region builds cross-process locks on
' rows of Tbl_ConcurrentControl: LockRequest inserts rows through ObtainLock, and LockFree deletes
' them by the returned key.
Namespace ZENNENO
Public Class DBClass
    ''' <summary>
    ''' Connection settings filled by SetServer and read by BuildConnectString on each connection,
    ''' so a change applies to the next Connect or GetDatatable call.
    ''' </summary>
    Private m_sUserID As String
    Private m_sPassword As String
    Private m_sDBName As String
    Private m_sServerIp As String
    ''' <summary>
    ''' Not fixed after SetServer: Connect can switch it between 1433 and 5606, and
    ''' BuildConnectString rewrites any value of zero or less to 1433.
    ''' </summary>
    Private m_iServerPort As Integer
    ''' <summary>
    ''' When True, SetLastError also shows each recorded error in a message box, which blocks the
    ''' calling thread until it is closed.
    ''' </summary>
    Private m_bErrorShowFlag As Boolean

    ''' <summary>
    ''' Holds only the latest error; every failure overwrites it and success never clears it.
    ''' </summary>
    Private m_sLastError As String
    ''' <summary>
    ''' Serializes ExecuteNonQuery, ExecuteReader and Fill calls; the connection Open in Connect is
    ''' outside this lock.
    ''' </summary>
    Private m_objDBOperationLock As Object
    ''' <summary>
    ''' Per instance, so each new DBClass checks the marker file once, on its first Connect.
    ''' </summary>
    Private m_bServerFirstChecked As Boolean
    ''' <summary>
    ''' Guards the port check, fallback and marker-file write in Connect so concurrent callers do
    ''' not change m_iServerPort halfway through another caller's attempt.
    ''' </summary>
    Private m_objPortLock As New Object

    '----------------------------------------------------------------------------------------
    '   DBClass
    '   初始化
    '   更新日期:2010/6/27
    '   2010/6/27:修改构造函数的默认参数
    '   2012/11/13:修改默认连接字符串
    '----------------------------------------------------------------------------------------
    Public Sub New(Optional ByVal sServerIP As String = "127.0.0.1", Optional ByVal iServerPort As Integer = 1433)
        ' String literals are interned by the runtime, so every DBClass instance ends up locking
        ' on the same object and statements are serialized across instances, not just within one.
        m_objDBOperationLock = "DBOperationLock"
        m_bServerFirstChecked = False
        ' The defaults go through SetServer so the same storing rules apply as for explicit
        ' settings.
        SetServer(sServerIP, "<database>", "<sql-user>", "", iServerPort)
    End Sub

    '----------------------------------------------------------------------------------------
    '   ErrorShowFlag
    '   get:获取设置的M_bErrorShowFlag的值
    '   set:设置私有变量M_bErrorShowFlag的值
    '   更新日期:2010/8/31
    '----------------------------------------------------------------------------------------
    Public Property ErrorShowFlag() As Boolean
        Get
            Return m_bErrorShowFlag
        End Get
        Set(ByVal value As Boolean)
            Me.m_bErrorShowFlag = value
        End Set
    End Property

    '----------------------------------------------------------------------------------------
    '    获取前一个错误信息
    '   更新日期:2010/6/27
    '----------------------------------------------------------------------------------------
    Public Function GetLastErrorString() As String
        Return m_sLastError
    End Function


    '----------------------------------------------------------------------------------------
    '   BuildConnectString
    '   建立SQL Server联机字符串
    '   更新日期:2010/6/27
    '----------------------------------------------------------------------------------------
    Private Function BuildConnectString() As String
        Dim l_sReturn As String

        ' The corrected port is written back to the field, so later checks in Connect see 1433.
        If m_iServerPort <= 0 Then
            m_iServerPort = 1433
        End If
        l_sReturn = "User ID=" + m_sUserID + ";"
        l_sReturn = l_sReturn + "Password=" + m_sPassword + ";"
        l_sReturn = l_sReturn + "Initial Catalog=" + m_sDBName + ";"
        l_sReturn = l_sReturn + "Data Source=" + m_sServerIp

        If m_iServerPort <> 1433 Then
            l_sReturn = l_sReturn & ", " & m_iServerPort.ToString
        End If

        l_sReturn = l_sReturn & ";"
        l_sReturn = l_sReturn + "Network Address=" + m_sServerIp

        If m_iServerPort <> 1433 Then
            l_sReturn = l_sReturn & ", " & m_iServerPort.ToString
        End If

        l_sReturn = l_sReturn & ";"
        ' Pooling lets the open-and-close-per-call pattern reuse physical connections; the
        ' 300-second Connect Timeout means a failed Open in Connect can wait that long before the
        ' 5606 retry begins.
        l_sReturn = l_sReturn & "Connection Lifetime=0;"
        l_sReturn = l_sReturn & "Packet Size=4096;Connect Timeout=300;"
        l_sReturn = l_sReturn & "persist security info=FALSE;"
        l_sReturn = l_sReturn & "Pooling=TRUE;Min Pool Size=0;Max Pool Size=1024;"
        Return l_sReturn
    End Function

    '----------------------------------------------------------------------------------------
    '   获取连接到的SQL Server IP
    '   更新日期:2010/6/27
    '----------------------------------------------------------------------------------------
    Public Function GetServerIP() As String
        Return Me.m_sServerIp
    End Function

    '----------------------------------------------------------------------------------------
    '   设定要连接的SQL Server的信息
    '   更新日期:2010/6/27
    '   2010/6/27:修改参数的默认值
    '----------------------------------------------------------------------------------------
    Public Sub SetServer(ByVal sServerIp As String, ByVal sDBName As String, ByVal sUserID As String, ByVal sPassword As String, Optional ByVal iServerPort As Integer = 1433)

        ' A blank or whitespace user ID is replaced by a composed string, which is stored in the
        ' shared connection setting and then used as the user ID value in the connection string.
        If sUserID.Trim = "" Then
            Dim l_objUserID As Object = "UID=<user-id>;"
            Dim l_objPassword As Object = "PWD=<password>;"
            Dim l_objOption As Object = "trusted_connection=yes"

            SessionState.ConnectionSettings.sDB_ConnectString = l_objUserID & l_objPassword & l_objOption

            sUserID = SessionState.ConnectionSettings.sDB_ConnectString

        End If

        m_sUserID = sUserID
        m_sPassword = sPassword
        m_sDBName = sDBName
        m_sServerIp = sServerIp
        m_iServerPort = iServerPort

    End Sub

    '----------------------------------------------------------------------------------------
    '   将错误信息赋值
    '   更新日期:2010/6/27
    '   2012/8/2:如果m_bErrorShowFlag=true，则增加弹出错误信息
    '----------------------------------------------------------------------------------------
    Private Sub SetLastError(ByVal e As [Object])
        ' With ErrorShowFlag on, the message box is shown on the thread that hit the error, inside
        ' Connect's lock when called from there.
        m_sLastError = e
        If m_bErrorShowFlag = True Then
            MessageBox.Show(e)
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    '   连接到SQL Server数据库
    '   功能:
    ' 修改日期:2012/3/11
    '----------------------------------------------------------------------------------------
    Public Function Connect(ByRef Conn As SqlClient.SqlConnection) As Boolean
        ' The whole method, including the Return statements, runs inside this lock; leaving by
        ' Return releases it.
        SyncLock m_objPortLock
        '----------------------------------------------------------
        '2012/3/11 增加第一次连接时检查 5606 端口的标记文件是否存在
        '----------------------------------------------------------
        If m_bServerFirstChecked = False Then
            ' A marker file left by an earlier successful 5606 connection makes this instance
            ' start on port 5606 instead of trying 1433 first.
            If System.IO.File.Exists("C:\SQLConnect5606.txt") = True Then
                m_iServerPort = 5606
            End If
            m_bServerFirstChecked = True
        End If


        Try
            ' Conn must already be created and closed; its connection string is overwritten on
            ' each attempt.
            Conn.ConnectionString = BuildConnectString()
            Conn.Open()
        Catch ex As Exception
            ' Only a failure on 1433 triggers a second attempt on 5606; a failure on any other
            ' port, including 5606 itself, is reported at once.
            If m_iServerPort = 1433 Then
                m_iServerPort = 5606

                Try
                    Conn.ConnectionString = BuildConnectString()
                    Conn.Open()
                Catch exc As Exception
                    ' Both ports failed, so the default is restored and the next Connect starts
                    ' again from 1433; the first error message is replaced by the second.
                    m_iServerPort = 1433
                    SetLastError(exc.Message)

                    Return False
                End Try
                '如果连的是 5606, 则检查5606文件在不在，不在则生成
                Try
                    ' After a successful retry the marker file is created so later instances start
                    ' on 5606; failures writing it are ignored because the connection is already
                    ' open.
                    If System.IO.File.Exists("C:\SQLConnect5606.txt") = False Then
                        System.IO.File.AppendAllText("C:\SQLConnect5606.txt", "SQL Server的连接接口为5606")
                    End If
                Catch exc As Exception
                End Try
            Else
                SetLastError(ex.Message)
                Return False
            End If
        End Try

        Return True
        End SyncLock
    End Function

    '----------------------------------------------------------------------------------------
    '   关闭数据库连接
    '   更新日期:2010/5/7
    '   修改日期:2011/10/13 增强处理程序 判断Is conArg isnothing  或者 dbnull
    '----------------------------------------------------------------------------------------
    Public Function Disconnect(ByVal conArg As SqlClient.SqlConnection) As Boolean
        Try
            ' A Nothing connection makes the State check throw; that exception is caught, recorded
            ' and returned as False. An already closed connection returns True without calling
            ' Close.
            If IsDBNull(conArg) = False Then
                If conArg.State = ConnectionState.Open Then
                    conArg.Close()
                End If
            End If
        Catch ex As Exception
            SetLastError(ex.Message)
            Return False
        End Try

        Return True
    End Function

    '----------------------------------------------------------------------------------------
    '   开始事件处理
    '----------------------------------------------------------------------------------------
    Public Sub BeginTrans()
        MessageBox.Show(".....")
        '2010/6/27:请勿使用
    End Sub

    '----------------------------------------------------------------------------------------
    '   完成事件处理
    '   2010/6/27:请勿使用
    '----------------------------------------------------------------------------------------
    Public Sub CommitTrans()
    End Sub

    '----------------------------------------------------------------------------------------
    '   RollbackTrans
    '   回滚事件处理
    '   2010/6/27:请勿使用
    '----------------------------------------------------------------------------------------
    Public Sub RollbackTrans()
    End Sub

    '----------------------------------------------------------------------------------------
    '   执行sql语句(不带返回值)
    '   参数:查询语句
    '   返回:影响的行数
    '   更新日期:2010/6/27
    '   2010/6/27:将错误信息写到m_sLastError中；增加m_bErrorShowFLag的描述
    '----------------------------------------------------------------------------------------
    Public Function ExecuteSQL(ByVal sSQL As String) As Long
        Dim l_lRows As Long
        l_lRows = 0

        Dim sqlcoma As New SqlClient.SqlCommand

        '-------------------------------------------------------------------------------
        '   连线到SQL Serve并执行语句
        '-------------------------------------------------------------------------------
        Dim conDB As New SqlClient.SqlConnection

        Try
            ' Connect normally returns False instead of throwing, and that result is not checked
            ' here; with no open connection the command below fails and its catch returns -1.
            Me.Connect(conDB)
        Catch exc As Exception
            SetLastError(exc.Message)
            conDB.Close()
            Return -1
        End Try

        Try
            sqlcoma.Connection = conDB
            sqlcoma.CommandText = sSQL

            ' ExecuteNonQuery counts rows changed by INSERT, UPDATE and DELETE; a SELECT in the
            ' batch adds nothing, so a batch that changes nothing returns 0.
            SyncLock m_objDBOperationLock
                l_lRows = sqlcoma.ExecuteNonQuery()
            End SyncLock

        Catch exc As Exception
            SetLastError(exc.Message)
            ' -1 marks failure; callers such as ObtainLock treat any value that is not positive as
            ' "nothing inserted".
            l_lRows = -1
        End Try

        Try

            ' Closing returns the connection to the pool; an error here is ignored so the row
            ' count is still returned.
            conDB.Close()
        Catch exc As Exception
        End Try


        Return l_lRows

    End Function

    ''' <summary>
    ''' Same flow as ExecuteSQL, but the byte array is bound as an Image parameter named
    ''' pUnitImgOUT, which sSQL must reference. Returns the affected row count, or -1 on failure.
    ''' </summary>
    Public Function ExecuteSQL_AddPic(ByVal sSQL As String, ByRef baImage As Byte()) As Long
        Dim l_lRows As Long
        l_lRows = 0

        Dim sqlcoma As New SqlClient.SqlCommand

        '-------------------------------------------------------------------------------
        '   连线到SQL Serve并执行语句
        '-------------------------------------------------------------------------------
        Dim conDB As New SqlClient.SqlConnection

        Try
            Me.Connect(conDB)
        Catch exc As Exception
            SetLastError(exc.Message)
            Return -1
        End Try

        Try
            sqlcoma.Connection = conDB
            sqlcoma.Parameters.Add("pUnitImgOUT", SqlDbType.Image).Value = baImage
            sqlcoma.CommandText = sSQL

            SyncLock m_objDBOperationLock
                l_lRows = sqlcoma.ExecuteNonQuery()
            End SyncLock

        Catch exc As Exception
            SetLastError(exc.Message)
            l_lRows = -1
        End Try

        Try

            conDB.Close()
        Catch exc As Exception
        End Try


        Return l_lRows

    End Function

    '----------------------------------------------------------------------------------------
    '   关闭读取窗体，关闭数据库连接
    '   更新日期:2011/10/16 防止文件被占用情况
    '----------------------------------------------------------------------------------------
    Public Function CloseReader(ByRef conDB As SqlClient.SqlConnection, ByRef reader As SqlClient.SqlDataReader) As Boolean
        ' Each step has its own Try so a Nothing or already closed reader does not stop the
        ' connection from being closed; the result is always True.
        Try
            reader.Close()
        Catch e As Exception
        End Try

        Try
            Disconnect(conDB)
        Catch e As Exception
        End Try

        Return True
    End Function

    '----------------------------------------------------------------------------------------
    '   GetOneValue
    '   更新日期：2010/8/13
    '----------------------------------------------------------------------------------------
    Public Function GetOneValue(ByVal sSQL As String) As String
        Dim conDB As New SqlClient.SqlConnection
        Dim reader As SqlClient.SqlDataReader = Nothing
        ' GetReader also returns False when the query succeeds with no rows, so both empty and
        ' failed queries give "" here, and the connection is closed in either case.
        If GetReader(conDB, sSQL, reader) = False Then
            CloseReader(conDB, reader)
            Return ""
        End If

        If reader.HasRows = True Then
            reader.Read()
            ' Only column 0 of the first row is read; a NULL value gives "" because DBNull
            ' converts to an empty string.
            Dim s As String = reader.Item(0).ToString
            CloseReader(conDB, reader)
            Return s
        Else
            CloseReader(conDB, reader)
            Return ""
        End If
    End Function

    '----------------------------------------------------------------------------------------
    '   作用：为查询取得单行stSqlCmd ,
    '   是数据连接管理，出错信息填入数组stError()
    '   参数：conDB:数据库连接, sSQL：SQL脚本
    '   更新日期：2010/5/8
    '   2010/5/8:OC检查判断错误问题，当DB Online时，取回空值(StringNull)时，
    '            Conn.Status为ConnOpen，而不是Conn.ConnDisconnect
    '   修改日期:2011/10/12 增加 对网络中断 连接情况的判断
    '----------------------------------------------------------------------------------------
    Public Function GetReader(ByRef conDB As SqlClient.SqlConnection, ByVal sSQL As String, ByRef reader As SqlClient.SqlDataReader) As Boolean
        Dim l_bReturn As Boolean
        Dim l_sqlcom As New SqlClient.SqlCommand

        ' Whatever reader and connection the caller passed in are closed first, so reusing the
        ' same variables for a new query does not leave the old connection open.
        CloseReader(conDB, reader)

        ' The caller's variable is replaced with the new connection, which stays open after return
        ' so the reader can be used; the caller must pass both to CloseReader.
        conDB = New SqlClient.SqlConnection

        'Connect the DataBase
        Try
            Me.Connect(conDB)
        Catch exc As Exception
            SetLastError(exc.Message)
            Return False
        End Try

        l_sqlcom.CommandType = CommandType.Text
        l_sqlcom.CommandText = sSQL
        l_sqlcom.Connection = conDB

        Try
            SyncLock m_objDBOperationLock
                ' Only the execution holds the shared lock; reading rows later happens outside it.
                reader = l_sqlcom.ExecuteReader()
            End SyncLock
        Catch exc As Exception
            SetLastError(exc.Message)
            Return False
        End Try


        Try
            ' True means at least one row; False is also returned for a valid, empty result, with
            ' the reader and connection still open, and for failures, where reader may be Nothing.
            If reader.HasRows = True Then
                l_bReturn = True
            Else
                l_bReturn = False
            End If
        Catch ex As Exception

            System.Console.Write(ex.Message)
            System.Console.WriteLine("ProcessName is：" + sSQL + "，HasRows encounters abnormality")
            l_bReturn = False
        End Try

        Return l_bReturn

    End Function


    '----------------------------------------------------------------------------------------
    '   获取值到入参时定义好的DataTable
    '   增加:2010/6/27
    '   更新日期:2010/6/27
    '   2010/6/27:修改接收错误值的方式
    '   2010/8/13:增加判断adapter 和 dt是否销毁了，防止内存泄露。如果已经销毁，Catch error
    '----------------------------------------------------------------------------------------
    Public Function GetDatatable(ByVal sSQL As String, ByRef adapter As SqlClient.SqlDataAdapter, ByRef dt As DataTable) As Boolean

        ' Any previous adapter is disposed and replaced, so the caller always gets a new one;
        ' errors while disposing are ignored.
        If adapter Is Nothing Then
        Else
            Try
                adapter.Dispose()
                adapter = Nothing
            Catch ex As Exception

            End Try
        End If
        ' The adapter gets a connection string instead of going through Connect, so it uses the
        ' current port without the 5606 fallback or the marker-file check.
        adapter = New SqlClient.SqlDataAdapter(sSQL, BuildConnectString)

        If dt Is Nothing Then
        Else
            Try
                dt.Clear()
                dt = Nothing
            Catch ex As Exception

            End Try
        End If
        ' The caller's table is cleared and a new one is created, so references to the old table
        ' no longer see the result.
        dt = New DataTable

        Try
            SyncLock m_objDBOperationLock
                ' Fill opens and closes its own connection; on failure dt stays as an empty new
                ' table and False is returned.
                adapter.Fill(dt)
            End SyncLock

        Catch exc As Exception
            SetLastError(exc.Message)
            Return False
        End Try

        Return True
    End Function

    '----------------------------------------------------------------------------------------
    '   测试GetReader是否可以正常运行
    '   更新日期:2010/5/8
    '   2010/5/8:新增加函数
    '----------------------------------------------------------------------------------------
    Public Function GetReaderUsage() As Boolean
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim conDB As New SqlClient.SqlConnection
        Dim sSQL As String
        sSQL = "select UnitID from Tbl_Unit"

        Try

            GetReader(conDB, sSQL, reader)
            ' A test that shows two message boxes per UnitID; any failure, including a Nothing
            ' reader after a failed query, ends in the Catch and returns False.
            While reader.Read()
                MessageBox.Show("Row2:" & reader("UnitID"))
                MessageBox.Show("Row1:" & Convert.ToInt32(reader("UnitID")))
            End While

            CloseReader(conDB, reader)

            Return True
        Catch ex As Exception
            CloseReader(conDB, reader)
            Return False
        End Try
    End Function


    Public Function CheckTableExists(ByVal sTableName As String) As Boolean
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim conDB As New SqlClient.SqlConnection
        Dim sSQL As String
        ' The name is bracket-quoted part by part before being placed in the statement.
        sSQL = "select 1 from " & QuoteTableName(sTableName)

        Dim results As Boolean

        Try
            results = GetReader(conDB, sSQL, reader)
        Catch ex As Exception
            results = False
            CloseReader(conDB, reader)
            Return False
        End Try

        ' A non-Nothing reader means the statement ran, so an existing but empty table counts as
        ' existing even though GetReader returned False; a missing table makes ExecuteReader throw
        ' and leaves reader as Nothing.
        If reader IsNot Nothing Then
            results = True
        End If

        CloseReader(conDB, reader)

        Return results
    End Function

    ''' <summary>
    ''' Splits on dots, strips one existing pair of brackets and re-quotes each part, doubling any
    ''' "]" inside: "dbo.My]Tab" gives "[dbo].[My]]Tab]", "[dbo].[T]" stays "[dbo].[T]", and empty
    ''' parts stay empty, so "db..T" gives "[db]..[T]". Nothing gives "".
    ''' </summary>
    Private Function QuoteTableName(ByVal sTableName As String) As String
        If sTableName Is Nothing Then
            Return ""
        End If

        Dim l_sParts As String() = sTableName.Trim.Split("."c)
        For i As Integer = 0 To l_sParts.Length - 1
            Dim l_sPart As String = l_sParts(i).Trim
            If l_sPart.Length >= 2 AndAlso l_sPart.StartsWith("[") AndAlso l_sPart.EndsWith("]") Then
                l_sPart = l_sPart.Substring(1, l_sPart.Length - 2).Replace("]]", "]")
            End If
            If l_sPart = "" Then
                l_sParts(i) = ""
            Else
                l_sParts(i) = "[" & l_sPart.Replace("]", "]]") & "]"
            End If
        Next
        Return String.Join(".", l_sParts)
    End Function

    Public Function GetSqlDateTime() As String
        ' MAX over an empty table still returns one NULL row, so the result is "" both then and
        ' when the query fails.
        Return GetOneValue("select max(ComputerDateTime) from Tbl_WorkRecord")
    End Function

    '2011/5/13

    Public Function GetSqlDateTime2() As String
        Return GetOneValue("SELECT max(ComputerDateTime) FROM Tbl_WorkRecord")
    End Function

#Region "解决并发控制"
    '----------------------------------------------------------------------------------------
    '   生成唯一标识
    '   更新日期:2010/6/27
    '   2010/6/27:修改GetGUID的注释
    '----------------------------------------------------------------------------------------
    Private Function GetGUID() As String
        Dim l_lValue As Long
        l_lValue = 0

        Dim l_sReturn As String
        l_sReturn = ""

        l_lValue = Now.Ticks

        ' Format is "t:" plus the current ticks plus "g:" plus a new GUID, so the key is never
        ' empty and is unique per call.
        l_sReturn = "t:" & l_lValue.ToString & "g:" & System.Guid.NewGuid.ToString

        Return l_sReturn
    End Function

    '----------------------------------------------------------------------------------------
    '   解锁
    '   更新日期:2010/6/27
    '   2010/6/27：只有在锁超时且还没有解锁成功的情况下，之后有多个线程竞争，一个解锁即可；
    '              所以，对并发控制表中的数据没有处着急删除的情况，等一段时间，对数据集合
    '              进行统一删除；删除数据集合可通过ExecuteSQL来进行。
    '----------------------------------------------------------------------------------------
    Private Sub UnLockTimeoutLocks()
        Dim l_sSQL As String
        l_sSQL = ""

        ' Only rows older than the limit are deleted, so locks held by requests still running
        ' remain. The limit is the program's constant, written into the statement as a number.
        Const cLockTimeoutSeconds As Integer = 6
        ' With the constant 6 the cutoff is 7 seconds: a row locked at 10:00:00 is deleted at
        ' 10:00:08, when DATEDIFF gives 8, but kept at 10:00:07. DATEDIFF counts second
        ' boundaries, so the real age may be slightly less.
        l_sSQL = "Delete Tbl_ConcurrentControl Where DATEDIFF(ss, LockTime, dbo.GetDate()) > " & (cLockTimeoutSeconds + 1)
        ' The trailing SELECT does not change the row count that ExecuteSQL returns, which here is
        ' the number of rows deleted.
        l_sSQL = l_sSQL & ";select getdate()"

        '2010/6/27:如果没有数据删除，则ExecuteSQL返回0
        ExecuteSQL(l_sSQL)

    End Sub

    '----------------------------------------------------------------------------------------
    '   替换换行符
    '   更新日期:2010/6/27
    '----------------------------------------------------------------------------------------
    Private Function ReplaceEnter(ByVal sText As String) As String
        ' CRLF becomes CR and each single quote is doubled so the value can sit inside a '...'
        ' literal; for example it's becomes it''s.
        Return sText.Replace(Chr(13) & Chr(10), Chr(13)).Replace("'", "''")
    End Function


    '----------------------------------------------------------------------------------------
    '   获取锁
    '   更新日期:2010/6/27
    '   2010/6/27:当LockRequest的结束条件持续6秒没有获取到锁情况时，
    '            不能返回最后一个获取到的LockKey
    '----------------------------------------------------------------------------------------
    Private Function ObtainLock(ByVal iTimeoutSeconds As Integer, ByVal sLockKey As String, ByVal sLockUserKey As String) As Boolean
        Dim l_lRows As Long

        Dim l_sSQL As String

        ' A blank keyword needs no lock and succeeds without inserting a row; LockRequest relies
        ' on this when the second keyword is empty.
        If sLockUserKey.Equals("") = True Then
            Return True
        End If

        l_sSQL = ""

        ' The row stores the request key in LockUserKey and the keyword in LockKey, and is
        ' inserted only when no row already holds that keyword in LockKey, so a positive row count
        ' means this request now owns the keyword.
        l_sSQL = "Insert into Tbl_ConcurrentControl(LockUserKey, LockKey, LockTime)"
        l_sSQL = l_sSQL & " select '" & ReplaceEnter(sLockKey) & "', '" & ReplaceEnter(sLockUserKey) & "'"
        l_sSQL = l_sSQL & ", dbo.GetDate()"
        l_sSQL = l_sSQL & " where not exists"
        l_sSQL = l_sSQL & " ("
        l_sSQL = l_sSQL & " select 1 from Tbl_ConcurrentControl"
        l_sSQL = l_sSQL & " where LockKey = '" & ReplaceEnter(sLockUserKey) & "'"
        l_sSQL = l_sSQL & " )"
        l_sSQL = l_sSQL & ";"

        l_lRows = 0
        ' Two attempts per iteration, 500 ms apart, so iTimeoutSeconds = 3 gives six attempts over
        ' about three seconds plus statement time; zero or a negative value skips the loop and
        ' goes straight to the cleanup and final try.
        For i As Integer = 0 To iTimeoutSeconds - 1
            l_lRows = ExecuteSQL(l_sSQL)
            If 0 < l_lRows Then
                Return True
            End If
            System.Threading.Thread.Sleep(500)
            l_lRows = ExecuteSQL(l_sSQL)
            If 0 < l_lRows Then
                Return True
            End If
            System.Threading.Thread.Sleep(500)
        Next

        ' After waiting, locks older than the cleanup cutoff are deleted, since their owners may
        ' have ended without calling LockFree, and one last insert is tried.
        Me.UnLockTimeoutLocks()

        l_lRows = ExecuteSQL(l_sSQL)
        If 0 < l_lRows Then
            Return True
        Else
            Return False
        End If
    End Function

    '----------------------------------------------------------------------------------------
    '   lock request
    '   功能:锁请求
    '   修改时间：2016/7/14
    '   2016/7/14:单独使用时，不使用WRM，使用自主程式
    '----------------------------------------------------------------------------------------
    Public Function LockRequest(ByVal iTimeoutSeconds As Integer, ByVal sKeyword1 As String, ByVal sKeyword2 As String) As String
        Dim l_bResult As Boolean
        l_bResult = False

        '生成新的GUID
        Dim l_sLockKey As String
        ' This key becomes the LockUserKey of every row this request inserts, so one LockFree call
        ' can delete all of them.
        l_sLockKey = Me.GetGUID()

        If l_sLockKey.Equals("") = True Then
            Return ""
        End If

        ' Both keywords must be non-Nothing. Equal keywords are reduced to one, because a second
        ' insert for the same keyword would find this request's own row and wait for the full
        ' timeout.
        If sKeyword2.Equals(sKeyword1) = True Then
            sKeyword2 = ""
        End If

        ' The first keyword is taken before the second; a failure returns "" after LockFree
        ' removes anything already inserted under this key.
        l_bResult = ObtainLock(iTimeoutSeconds, l_sLockKey, sKeyword1)
        If l_bResult = False Then
            '没有获取到锁的情况
            Me.LockFree(l_sLockKey)
            Return ""
        End If

        ' If the second keyword cannot be taken, the row already held for the first keyword is
        ' deleted so it does not block others until cleanup.
        l_bResult = ObtainLock(iTimeoutSeconds, l_sLockKey, sKeyword2)
        If l_bResult = False Then
            '没有获取到锁的情况
            Me.LockFree(l_sLockKey)
            Return ""
        End If

        ' The caller must pass this key to LockFree when finished; otherwise the rows stay until a
        ' later ObtainLock cleanup deletes them as stale.
        Return l_sLockKey

    End Function

    '----------------------------------------------------------------------------------------
    '   lock free
    '   功能:锁删除
    '   修改时间：2016/7/14
    '   2016/7/14:单独使用时，不使用WRM，使用自主程式
    '----------------------------------------------------------------------------------------
    Public Function LockFree(ByVal sLockUserKey As String) As Boolean
        Dim l_sSQL As String
        l_sSQL = ""

        l_sSQL = "Delete Tbl_ConcurrentControl"
        ' Deletes every row inserted under the key LockRequest returned; an unknown or already
        ' freed key deletes nothing, and the result is True in all cases.
        l_sSQL = l_sSQL & " Where LockUserKey = '" & ReplaceEnter(sLockUserKey) & "';select getdate()"

        ExecuteSQL(l_sSQL)

        Return True
    End Function
#End Region

End Class
End Namespace

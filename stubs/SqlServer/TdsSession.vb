' SQL Server replacement: one client connection. Reads TDS 7.4 messages (PRELOGIN, LOGIN7, SQL batch,
' RPC sp_executesql, attention), runs each statement on its own PostgreSQL connection and answers with
' COLMETADATA/ROW, DONE and ERROR tokens.

Public Class TdsSession

    Private ReadOnly m_client As TcpClient
    Private ReadOnly m_spid As Integer
    Private m_stream As NetworkStream
    Private m_packetSize As Integer = 4096
    Private m_pg As NpgsqlConnection
    Private ReadOnly m_translator As New SqlTranslator()

    Public Sub New(client As TcpClient, spid As Integer)
        m_client = client
        m_spid = spid
    End Sub

    Public Sub Run()
        Try
            m_client.NoDelay = True
            m_stream = m_client.GetStream()
            Do
                Dim type As Integer
                Dim status As Integer
                Dim data As Byte() = ReadMessage(type, status)
                If data Is Nothing Then Exit Do
                ' A pooled connection taken again (RESETCONNECTION): its #temp tables go, as SQL Server's do.
                If (status And 8) <> 0 AndAlso m_pg IsNot Nothing Then
                    Using cmd As New NpgsqlCommand("DISCARD TEMP", m_pg)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
                Select Case type
                    Case &H12 : OnPrelogin()
                    Case &H10 : OnLogin(data)
                    Case 1 : OnBatch(data)
                    Case 3 : OnRpc(data)
                    Case 6
                        Dim w As New TdsWriter()
                        w.WriteDone(TdsWriter.TokDone, TdsWriter.DoneAttn, 0, 0)
                        w.Send(m_stream, m_packetSize, m_spid)
                    Case Else
                        SendError(50000, "The SQL Server replacement does not take TDS message type " & type & ".")
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("session " & m_spid & ": " & ex.ToString())
        Finally
            If m_pg IsNot Nothing Then m_pg.Dispose()
            m_client.Close()
        End Try
    End Sub

    ' One message: the payloads of packets up to the one marked end of message. Nothing at end of stream.
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim all As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(header, 8) Then Return Nothing
            If all.Length = 0 Then status = header(1)
            type = header(0)
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            Dim payload(length - 9) As Byte
            If length > 8 AndAlso Not ReadFully(payload, length - 8) Then Return Nothing
            all.Write(payload, 0, length - 8)
            If (header(1) And 1) = 1 Then Exit Do
        Loop
        Return all.ToArray()
    End Function

    Private Function ReadFully(buf As Byte(), count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = m_stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ' PRELOGIN answer: version 15.0.2000, encryption not supported (ENCRYPT_NOT_SUP), no instance, no MARS.
    Private Sub OnPrelogin()
        Dim w As New TdsWriter()
        Dim values As Byte()() = {New Byte() {15, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim options As Byte() = {0, 1, 2, 4}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            w.WriteByte(options(i))
            w.WriteByte(offset >> 8) : w.WriteByte(offset And &HFF)
            w.WriteByte(0) : w.WriteByte(values(i).Length)
            offset += values(i).Length
        Next
        w.WriteByte(&HFF)
        For Each v As Byte() In values
            w.WriteBytes(v)
        Next
        w.Send(m_stream, m_packetSize, m_spid)
    End Sub

    ' LOGIN7: any user and password are taken; the database name and packet size are echoed back.
    Private Sub OnLogin(data As Byte())
        Dim requested As Integer = BitConverter.ToInt32(data, 8)
        If requested >= 512 AndAlso requested <= 32767 Then m_packetSize = requested
        Dim dbOffset As Integer = BitConverter.ToUInt16(data, 68)
        Dim dbLength As Integer = BitConverter.ToUInt16(data, 70)
        Dim database As String = Encoding.Unicode.GetString(data, dbOffset, dbLength * 2)
        If database = "" Then database = "master"

        Dim w As New TdsWriter()
        Try
            m_pg = New NpgsqlConnection(Program.PgConnectString)
            m_pg.Open()
        Catch ex As Exception
            w.WriteError(4060, 1, 14, "Cannot open database """ & database & """ requested by the login: " & ex.Message, 1)
            w.WriteDone(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
            w.Send(m_stream, m_packetSize, m_spid)
            Return
        End Try
        w.WriteEnvChange(1, database, "master")
        Dim collation As New TdsWriter()
        collation.WriteByte(7)
        collation.WriteByte(5) : collation.WriteBytes(TdsWriter.Collation)
        collation.WriteByte(0)
        w.WriteSized(TdsWriter.TokEnvChange, collation)
        w.WriteEnvChange(4, m_packetSize.ToString(), "4096")
        Dim ack As New TdsWriter()
        ack.WriteByte(1)
        ack.WriteBytes(New Byte() {&H74, 0, 0, 4})
        ack.WriteBVarchar("Microsoft SQL Server")
        ack.WriteBytes(New Byte() {15, 0, 7, 208})
        w.WriteSized(TdsWriter.TokLoginAck, ack)
        w.WriteDone(TdsWriter.TokDone, 0, 0, 0)
        w.Send(m_stream, m_packetSize, m_spid)
    End Sub

    Private Shared Function SkipAllHeaders(data As Byte()) As Integer
        If data.Length < 4 Then Return 0
        Return BitConverter.ToInt32(data, 0)
    End Function

    Private Sub OnBatch(data As Byte())
        Dim start As Integer = SkipAllHeaders(data)
        Dim sql As String = Encoding.Unicode.GetString(data, start, data.Length - start)
        Dim w As New TdsWriter()
        RunBatch(sql, New List(Of NpgsqlParameter)(), w, False)
        w.Send(m_stream, m_packetSize, m_spid)
    End Sub

    ' RPC: only sp_executesql (by id 10 or by name), its statement, declaration and named values.
    Private Sub OnRpc(data As Byte())
        Dim r As New TdsReader(data, SkipAllHeaders(data))
        Dim w As New TdsWriter()
        Dim name As String
        Dim nameLength As Integer = r.ReadUShort()
        If nameLength = &HFFFF Then
            Dim procId As Integer = r.ReadUShort()
            name = If(procId = 10, "sp_executesql", "#" & procId)
        Else
            name = r.ReadUnicode(nameLength)
        End If
        r.ReadUShort()
        Dim values As New List(Of KeyValuePair(Of String, Object))()
        Try
            While Not r.AtEnd AndAlso r.Peek() <> &HFF AndAlso r.Peek() <> &HFE AndAlso r.Peek() <> &H80
                Dim paramName As String = r.ReadBVarchar()
                r.ReadByte()
                values.Add(New KeyValuePair(Of String, Object)(paramName, r.ReadTypedValue()))
            End While
        Catch ex As Exception
            w.WriteError(8016, 1, 16, "The RPC parameters could not be read: " & ex.Message, 1)
            w.WriteDone(TdsWriter.TokDoneProc, TdsWriter.DoneError, 0, 0)
            w.Send(m_stream, m_packetSize, m_spid)
            Return
        End Try
        If Not name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            w.WriteError(2812, 62, 16, "Could not find stored procedure '" & name & "'.", 1)
            w.WriteDone(TdsWriter.TokDoneProc, TdsWriter.DoneError, 0, 0)
            w.Send(m_stream, m_packetSize, m_spid)
            Return
        End If
        Dim parameters As New List(Of NpgsqlParameter)()
        For i As Integer = 2 To values.Count - 1
            parameters.Add(New NpgsqlParameter(values(i).Key.TrimStart("@"c), If(values(i).Value, DBNull.Value)))
        Next
        Dim failed As Boolean = RunBatch(CStr(values(0).Value), parameters, w, True)
        w.WriteByte(TdsWriter.TokReturnStatus)
        w.WriteInt(If(failed, -6, 0))
        w.WriteDone(TdsWriter.TokDoneProc, If(failed, TdsWriter.DoneError, 0), 0, 0)
        w.Send(m_stream, m_packetSize, m_spid)
    End Sub

    Private Sub SendError(number As Integer, message As String)
        Dim w As New TdsWriter()
        w.WriteError(number, 1, 16, message, 1)
        w.WriteDone(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
        w.Send(m_stream, m_packetSize, m_spid)
    End Sub

    ' Runs the statements of one batch in order; the first failure ends the batch with an ERROR token.
    ' IF runs its condition and skips the branch not taken; a statement that sets variables sends
    ' nothing and hands their values on as parameters. Returns True when a statement failed.
    Private Function RunBatch(sql As String, parameters As List(Of NpgsqlParameter), w As TdsWriter, inProc As Boolean) As Boolean
        Dim doneToken As Byte = If(inProc, TdsWriter.TokDoneInProc, TdsWriter.TokDone)
        Dim statements As List(Of TsqlStatement)
        Try
            statements = m_translator.Translate(sql)
        Catch ex As Exception
            w.WriteError(102, 1, 15, ex.Message, 1)
            w.WriteDone(doneToken, TdsWriter.DoneError Or If(inProc, TdsWriter.DoneMore, 0), 0, 0)
            Return True
        End Try
        Dim values As New List(Of NpgsqlParameter)(parameters)
        ' The DONE of the last statement run waits until it is known whether more follow.
        Dim pending As Long() = Nothing
        Dim flush As Action = Sub()
                                  If pending IsNot Nothing Then w.WriteDone(doneToken, CInt(pending(0)) Or TdsWriter.DoneMore, CInt(pending(1)), pending(2))
                                  pending = Nothing
                              End Sub
        Dim i As Integer = 0
        While i < statements.Count
            Dim s As TsqlStatement = statements(i)
            If s.Kind = "ELSE" Then
                i = SqlTranslator.Span(statements, i + 1)
                Continue While
            End If
            If s.Sql Is Nothing Then
                i += 1
                Continue While
            End If
            Try
                Using cmd As New NpgsqlCommand(s.Sql, m_pg)
                    For Each p As NpgsqlParameter In values
                        If s.Sql.IndexOf("@" & p.ParameterName, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.Add(p.Clone())
                    Next
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                        If s.Kind = "IF" Then
                            If reader.Read() AndAlso Not reader.IsDBNull(0) AndAlso Convert.ToBoolean(reader.GetValue(0)) Then
                                i += 1
                            Else
                                i = SqlTranslator.Span(statements, i + 1)
                                If i < statements.Count AndAlso statements(i).Kind = "ELSE" Then i += 1
                            End If
                            Continue While
                        ElseIf s.Assign.Length > 0 Then
                            While reader.Read()
                                For k As Integer = 0 To s.Assign.Length - 1
                                    Dim name As String = s.Assign(k)
                                    values.RemoveAll(Function(p) String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase))
                                    values.Add(New NpgsqlParameter(name, reader.GetValue(k)) With {.DataTypeName = reader.GetDataTypeName(k)})
                                Next
                            End While
                        ElseIf reader.FieldCount > 0 Then
                            flush()
                            pending = {TdsWriter.DoneCount, &HC1, ResultSet.Write(reader, w, m_translator)}
                        Else
                            flush()
                            Dim verb As String = s.Sql.TrimStart().Split(" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf)(0).ToUpperInvariant()
                            Dim curCmd As Integer = 0
                            Select Case verb
                                Case "INSERT", "WITH" : curCmd = &HC3
                                Case "DELETE" : curCmd = &HC4
                                Case "UPDATE" : curCmd = &HC5
                            End Select
                            If curCmd <> 0 AndAlso reader.RecordsAffected >= 0 Then
                                pending = {TdsWriter.DoneCount, curCmd, reader.RecordsAffected}
                            Else
                                pending = {0, 0, 0}
                            End If
                        End If
                    End Using
                End Using
            Catch ex As Exception
                flush()
                Dim pgEx As PostgresException = TryCast(ex, PostgresException)
                w.WriteError(If(pgEx Is Nothing, 50000, ErrorNumber(pgEx.SqlState)), 1, 16, If(pgEx Is Nothing, ex.Message, pgEx.MessageText), i + 1)
                w.WriteDone(doneToken, TdsWriter.DoneError Or If(inProc, TdsWriter.DoneMore, 0), 0, 0)
                Return True
            End Try
            i += 1
        End While
        If pending IsNot Nothing Then
            w.WriteDone(doneToken, CInt(pending(0)) Or If(inProc, TdsWriter.DoneMore, 0), CInt(pending(1)), pending(2))
        ElseIf Not inProc Then
            w.WriteDone(doneToken, 0, 0, 0)
        End If
        Return False
    End Function

    ' The SQL Server error number that matches PostgreSQL's SQLSTATE, where the program could tell them apart.
    Private Shared Function ErrorNumber(state As String) As Integer
        Select Case state
            Case "42P01" : Return 208
            Case "42703" : Return 207
            Case "42601" : Return 102
            Case "23505" : Return 2627
            Case "23502" : Return 515
            Case "22P02" : Return 245
            Case "22007", "22008" : Return 241
            Case "22003" : Return 8115
            Case "22012" : Return 8134
            Case Else : Return 50000
        End Select
    End Function

End Class

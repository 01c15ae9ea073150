' SQL Server replacement: turns one PostgreSQL result into COLMETADATA and ROW tokens in the SQL Server
' types that SqlClient hands the program: int/smallint/bigint, decimal, float, bit, datetime, nvarchar
' and varbinary (the (max) forms when a value is longer than 4000 characters or 8000 bytes).

Public Class ResultSet

    Private Enum Kind
        Bit
        Int
        Dec
        Flt
        DateTime
        NVarChar
        VarBinary
    End Enum

    Private Class Column
        Public Name As String
        Public Kind As Kind
        Public Size As Integer
        Public Scale As Integer
        Public Max As Boolean
    End Class

    ' Reads every row, then writes COLMETADATA and one ROW token a row. Returns the number of rows.
    Public Shared Function Write(reader As NpgsqlDataReader, w As TdsWriter, translator As SqlTranslator) As Long
        Dim cols As New List(Of Column)()
        For i As Integer = 0 To reader.FieldCount - 1
            Dim c As New Column()
            Dim name As String = reader.GetName(i)
            c.Name = If(name = "?column?", "", translator.OriginalName(name))
            Dim t As Type = reader.GetFieldType(i)
            If t Is GetType(Boolean) Then
                c.Kind = Kind.Bit : c.Size = 1
            ElseIf t Is GetType(Short) OrElse t Is GetType(Byte) OrElse t Is GetType(SByte) Then
                c.Kind = Kind.Int : c.Size = 2
            ElseIf t Is GetType(Integer) Then
                c.Kind = Kind.Int : c.Size = 4
            ElseIf t Is GetType(Long) Then
                c.Kind = Kind.Int : c.Size = 8
            ElseIf t Is GetType(Decimal) Then
                c.Kind = Kind.Dec : c.Size = 17
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                c.Kind = Kind.Flt : c.Size = 8
            ElseIf t Is GetType(DateTime) OrElse t Is GetType(DateTimeOffset) Then
                c.Kind = Kind.DateTime : c.Size = 8
            ElseIf t Is GetType(Byte()) Then
                c.Kind = Kind.VarBinary : c.Size = 8000
            Else
                c.Kind = Kind.NVarChar : c.Size = 8000
            End If
            cols.Add(c)
        Next

        Dim rows As New List(Of Object())()
        Dim intDigits(cols.Count - 1) As Integer
        While reader.Read()
            Dim values(cols.Count - 1) As Object
            For i As Integer = 0 To cols.Count - 1
                Dim v As Object = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                If v IsNot Nothing Then
                    Select Case cols(i).Kind
                        Case Kind.NVarChar
                            v = ToText(v)
                            If CStr(v).Length > 4000 Then cols(i).Max = True
                        Case Kind.VarBinary
                            If CType(v, Byte()).Length > 8000 Then cols(i).Max = True
                        Case Kind.Dec
                            Dim d As Decimal = CDec(v)
                            cols(i).Scale = Math.Max(cols(i).Scale, d.Scale)
                            intDigits(i) = Math.Max(intDigits(i), Decimal.Truncate(Math.Abs(d)).ToString(Globalization.CultureInfo.InvariantCulture).Length)
                        Case Kind.DateTime
                            If TypeOf v Is DateTimeOffset Then
                                v = CType(v, DateTimeOffset).LocalDateTime
                            ElseIf CDate(v).Kind = DateTimeKind.Utc Then
                                v = CDate(v).ToLocalTime()
                            End If
                    End Select
                End If
                values(i) = v
            Next
            rows.Add(values)
        End While
        For i As Integer = 0 To cols.Count - 1
            If cols(i).Kind = Kind.Dec Then cols(i).Scale = Math.Min(cols(i).Scale, 38 - intDigits(i))
        Next

        w.WriteByte(TdsWriter.TokColMetadata)
        w.WriteUShort(cols.Count)
        For Each c As Column In cols
            w.WriteInt(0)
            w.WriteUShort(1)
            Select Case c.Kind
                Case Kind.Bit : w.WriteByte(&H68) : w.WriteByte(1)
                Case Kind.Int : w.WriteByte(&H26) : w.WriteByte(c.Size)
                Case Kind.Dec : w.WriteByte(&H6A) : w.WriteByte(17) : w.WriteByte(38) : w.WriteByte(c.Scale)
                Case Kind.Flt : w.WriteByte(&H6D) : w.WriteByte(8)
                Case Kind.DateTime : w.WriteByte(&H6F) : w.WriteByte(8)
                Case Kind.NVarChar
                    w.WriteByte(&HE7) : w.WriteUShort(If(c.Max, &HFFFF, 8000)) : w.WriteBytes(TdsWriter.Collation)
                Case Kind.VarBinary
                    w.WriteByte(&HA5) : w.WriteUShort(If(c.Max, &HFFFF, 8000))
            End Select
            w.WriteBVarchar(c.Name)
        Next

        For Each values As Object() In rows
            w.WriteByte(TdsWriter.TokRow)
            For i As Integer = 0 To cols.Count - 1
                WriteValue(w, cols(i), values(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function ToText(v As Object) As String
        If TypeOf v Is Guid Then Return CType(v, Guid).ToString().ToUpperInvariant()
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Private Shared Sub WriteValue(w As TdsWriter, c As Column, v As Object)
        Select Case c.Kind
            Case Kind.Bit
                If v Is Nothing Then w.WriteByte(0) Else w.WriteByte(1) : w.WriteByte(If(CBool(v), 1, 0))
            Case Kind.Int
                If v Is Nothing Then
                    w.WriteByte(0)
                Else
                    w.WriteByte(c.Size)
                    Select Case c.Size
                        Case 2 : w.WriteUShort(CInt(Convert.ToInt16(v)) And &HFFFF)
                        Case 4 : w.WriteInt(CInt(v))
                        Case Else : w.WriteLong(CLng(v))
                    End Select
                End If
            Case Kind.Flt
                If v Is Nothing Then w.WriteByte(0) Else w.WriteByte(8) : w.WriteBytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case Kind.Dec
                If v Is Nothing Then
                    w.WriteByte(0)
                Else
                    Dim d As Decimal = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
                    Dim scaled As System.Numerics.BigInteger = System.Numerics.BigInteger.Parse(Math.Abs(d).ToString("F" & c.Scale, Globalization.CultureInfo.InvariantCulture).Replace(".", ""))
                    Dim bytes(15) As Byte
                    Dim raw As Byte() = scaled.ToByteArray(isUnsigned:=True, isBigEndian:=False)
                    Array.Copy(raw, bytes, Math.Min(raw.Length, 16))
                    w.WriteByte(17)
                    w.WriteByte(If(d < 0, 0, 1))
                    w.WriteBytes(bytes)
                End If
            Case Kind.DateTime
                If v Is Nothing Then
                    w.WriteByte(0)
                Else
                    Dim dt As DateTime = CDate(v)
                    Dim days As Integer = CInt((dt.Date - New DateTime(1900, 1, 1)).TotalDays)
                    Dim ticks300 As Long = CLng(Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                    If ticks300 >= 300L * 86400 Then days += 1 : ticks300 -= 300L * 86400
                    w.WriteByte(8)
                    w.WriteInt(days)
                    w.WriteUInt(CUInt(ticks300))
                End If
            Case Kind.NVarChar
                WriteBytesValue(w, c, If(v Is Nothing, Nothing, Encoding.Unicode.GetBytes(CStr(v))))
            Case Kind.VarBinary
                WriteBytesValue(w, c, CType(v, Byte()))
        End Select
    End Sub

    Private Shared Sub WriteBytesValue(w As TdsWriter, c As Column, b As Byte())
        If c.Max Then
            If b Is Nothing Then
                w.WriteULong(ULong.MaxValue)
            Else
                w.WriteULong(CULng(b.Length))
                If b.Length > 0 Then w.WriteInt(b.Length) : w.WriteBytes(b)
                w.WriteInt(0)
            End If
        ElseIf b Is Nothing Then
            w.WriteUShort(&HFFFF)
        Else
            w.WriteUShort(b.Length)
            w.WriteBytes(b)
        End If
    End Sub

End Class

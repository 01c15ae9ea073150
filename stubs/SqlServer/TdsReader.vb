' SQL Server replacement: reads the parts of an RPC request (MS-TDS): B_VARCHAR names and the typed
' parameter values that SqlClient sends (TYPE_INFO followed by the value), as .NET values for Npgsql.

Public Class TdsReader

    Private ReadOnly m_data As Byte()
    Private m_pos As Integer

    Public Sub New(data As Byte(), start As Integer)
        m_data = data
        m_pos = start
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return m_pos >= m_data.Length
        End Get
    End Property

    Public Function Peek() As Integer
        Return m_data(m_pos)
    End Function

    Public Function ReadByte() As Integer
        m_pos += 1
        Return m_data(m_pos - 1)
    End Function

    Public Function ReadBytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(m_data, m_pos, b, 0, n)
        m_pos += n
        Return b
    End Function

    Public Function ReadUShort() As Integer
        m_pos += 2
        Return BitConverter.ToUInt16(m_data, m_pos - 2)
    End Function

    Public Function ReadInt() As Integer
        m_pos += 4
        Return BitConverter.ToInt32(m_data, m_pos - 4)
    End Function

    Public Function ReadUnicode(chars As Integer) As String
        Return Encoding.Unicode.GetString(ReadBytes(chars * 2))
    End Function

    Public Function ReadBVarchar() As String
        Return ReadUnicode(ReadByte())
    End Function

    ' Partially length-prefixed bytes: total length, then chunks until a zero-length chunk.
    Private Function ReadPlp() As Byte()
        Dim total As ULong = BitConverter.ToUInt64(m_data, m_pos)
        m_pos += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim all As New MemoryStream()
        Do
            Dim n As Integer = ReadInt()
            If n = 0 Then Exit Do
            all.Write(m_data, m_pos, n)
            m_pos += n
        Loop
        Return all.ToArray()
    End Function

    Private Shared Function LittleEndianInteger(b As Byte()) As System.Numerics.BigInteger
        Return New System.Numerics.BigInteger(b, isUnsigned:=True, isBigEndian:=False)
    End Function

    Private Shared Function TimeOfDayTicks(b As Byte(), count As Integer, scale As Integer) As Long
        Dim units As Long = 0
        For i As Integer = count - 1 To 0 Step -1
            units = (units << 8) Or b(i)
        Next
        Return units * CLng(Math.Pow(10, 7 - scale))
    End Function

    Private Shared Function DaysFromYearOne(b As Byte(), start As Integer) As Integer
        Return b(start) Or (CInt(b(start + 1)) << 8) Or (CInt(b(start + 2)) << 16)
    End Function

    Private Shared Function DecodeDateTime(b As Byte()) As Object
        If b.Length = 4 Then
            Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
        End If
        Dim days As Integer = BitConverter.ToInt32(b, 0)
        Dim ticks300 As Long = BitConverter.ToUInt32(b, 4)
        Return New DateTime(1900, 1, 1).AddDays(days).AddTicks(CLng(Math.Round(ticks300 * 10000000.0 / 300.0)))
    End Function

    Private Shared Function DecodeMoney(b As Byte()) As Object
        If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
        Dim v As Long = (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)
        Return v / 10000D
    End Function

    ' TYPE_INFO and value of one parameter. DBNull for a null value.
    Public Function ReadTypedValue() As Object
        Dim t As Integer = ReadByte()
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30 : Return CShort(ReadByte())
            Case &H32 : Return ReadByte() <> 0
            Case &H34 : Return BitConverter.ToInt16(ReadBytes(2), 0)
            Case &H38 : Return ReadInt()
            Case &H7F : Return BitConverter.ToInt64(ReadBytes(8), 0)
            Case &H3B : Return BitConverter.ToSingle(ReadBytes(4), 0)
            Case &H3E : Return BitConverter.ToDouble(ReadBytes(8), 0)
            Case &H3C : Return DecodeMoney(ReadBytes(8))
            Case &H7A : Return DecodeMoney(ReadBytes(4))
            Case &H3D : Return DecodeDateTime(ReadBytes(8))
            Case &H3A : Return DecodeDateTime(ReadBytes(4))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                ReadByte()
                Dim n As Integer = ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = ReadBytes(n)
                Select Case t
                    Case &H26
                        Select Case n
                            Case 1 : Return CShort(b(0))
                            Case 2 : Return BitConverter.ToInt16(b, 0)
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E : Return DecodeMoney(b)
                    Case &H6F : Return DecodeDateTime(b)
                    Case Else : Return New Guid(b)
                End Select
            Case &H6A, &H6C
                ReadByte()
                ReadByte()
                Dim scale As Integer = ReadByte()
                Dim n As Integer = ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim positive As Boolean = ReadByte() = 1
                Dim magnitude As System.Numerics.BigInteger = LittleEndianInteger(ReadBytes(n - 1))
                Dim value As Decimal = Decimal.Parse(magnitude.ToString(), Globalization.CultureInfo.InvariantCulture)
                For i As Integer = 1 To scale
                    value /= 10D
                Next
                Return If(positive, value, -value)
            Case &H28
                Dim n As Integer = ReadByte()
                If n = 0 Then Return DBNull.Value
                Return New DateTime(1, 1, 1).AddDays(DaysFromYearOne(ReadBytes(3), 0))
            Case &H29, &H2A, &H2B
                Dim scale As Integer = ReadByte()
                Dim n As Integer = ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = ReadBytes(n)
                Dim timeBytes As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim ticks As Long = TimeOfDayTicks(b, timeBytes, scale)
                If t = &H29 Then Return New TimeSpan(ticks)
                Dim value As DateTime = New DateTime(1, 1, 1).AddDays(DaysFromYearOne(b, timeBytes)).AddTicks(ticks)
                If t = &H2B Then value = value.AddMinutes(BitConverter.ToInt16(b, timeBytes + 3))
                Return value
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim maxLength As Integer = ReadUShort()
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then ReadBytes(5)
                Dim b As Byte()
                If maxLength = &HFFFF Then
                    b = ReadPlp()
                Else
                    Dim n As Integer = ReadUShort()
                    b = If(n = &HFFFF, Nothing, ReadBytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                Select Case t
                    Case &HA5, &HAD : Return b
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(b)
                    Case Else : Return Encoding.Latin1.GetString(b)
                End Select
            Case &H22, &H23, &H63
                ReadInt()
                If t <> &H22 Then ReadBytes(5)
                Dim n As Integer = ReadInt()
                If n = -1 Then Return DBNull.Value
                Dim b As Byte() = ReadBytes(n)
                Select Case t
                    Case &H22 : Return b
                    Case &H63 : Return Encoding.Unicode.GetString(b)
                    Case Else : Return Encoding.Latin1.GetString(b)
                End Select
            Case Else
                Throw New NotSupportedException("parameter type 0x" & t.ToString("X2"))
        End Select
    End Function

End Class

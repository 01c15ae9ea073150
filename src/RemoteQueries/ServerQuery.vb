Imports System.Net.Sockets
Imports System.Text

Namespace RemoteQueries
Module ServerQuery

    Public Function QueryRecordTotals(ByVal agent As String, _
                                ByVal FromDate As String, _
                                ByVal ToDate As String, _
                                ByRef outCount As Long, _
                                ByRef outTotalCost As Long) As Boolean
        Dim sendstr As String = ""
        Dim rtnstr As String = ""
        Dim rtnmsg As String = ""

        ' This is a plain string comparison. It orders dates correctly only when both use the same
        ' fixed-width layout.
        If ToDate < FromDate Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1393792))
            Return False
        End If

        ' Trim removes dashes only at the ends. 20240131 passes, but 2024-01-31 is ten characters
        ' and is rejected.
        If ToDate.Trim("-"c).Length <> 8 Or FromDate.Trim("-"c).Length <> 8 Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1393830))
            Return False
        End If

        ' The padding string is appended and the result cut to ten characters, giving a
        ' fixed-width field.
        Dim strAgent As String = (Left(agent.Trim & StringTable.StringTable.GetResourceString(1393882), 10))
        ' Drops the century: 20240131 becomes 240131.
        Dim strFromDate As String = FromDate.Trim("-"c).Substring(2)
        Dim strToDate As String = ToDate.Trim("-"c).Substring(2)

        If Not SocketCommQue(StringTable.StringTable.GetResourceString(1393906), 10031, StringTable.StringTable.GetResourceString(1393934) & _
                        strAgent & _
                         strFromDate & _
                         strToDate, sendstr, rtnmsg) Then
            ' On a failed exchange both totals are reset to zero.
            outCount = 0
            outTotalCost = 0
            Return False
        Else
            Return GetQdataFromString(sendstr, outCount, outTotalCost)
        End If
    End Function
    Private Function GetQdataFromString(ByVal strQ As String, _
                                        ByRef outCount As Long, _
                                        ByRef outTotalCost As Long) As Boolean
        Dim s20 As String = ""

        outCount = 0
        outTotalCost = 0

        If strQ.Length <= 4 Then
            Return False
        End If

        If strQ.Substring(0, 4).Equals(StringTable.StringTable.GetResourceString(1393946)) Then
            Return True
        End If

        If strQ.Length <= 6 Then
            Return False
        End If

        If strQ.Substring(4, 3).ToUpper.Equals(StringTable.StringTable.GetResourceString(1393958)) Then
            Return False
        End If

        ' Each record is 20 characters after the 4-character header: a 4-character code, a 6-digit
        ' count and a 10-digit amount. For 0000 000012 0000050000 this adds 12 and 50000.
        Dim work As String = strQ.Substring(4)
        Try
            While Not work.Equals("")
                ' A trailing fragment shorter than 20 characters throws here. The Catch clears the
                ' sums and reports failure.
                s20 = work.Substring(0, 20)
                work = work.Substring(20)
                Dim s4 As String = s20.Substring(0, 4)  '결과코드 
                Dim s6 As String = s20.Substring(4, 6)
                Dim s10 As String = s20.Substring(10, 10)
                ' Val reads leading digits and gives 0 for text that has none.
                outCount += Val(s6) '건수 
                outTotalCost += Val(s10) '금액
            End While
        Catch ex As Exception
            outCount = 0
            outTotalCost = 0
            Return False
        End Try
        Return True
    End Function
    Private Function SocketCommQue(ByVal IPAddress As String, _
                                    ByVal PortNo As Integer, _
                                    ByVal SendStr As String, _
                                    ByRef RtnStr As String, _
                                    ByRef RtnMessage As String) As Boolean
        RtnStr = ""
        RtnMessage = ""
        Dim i As Integer = 0

        While True

            ' A fresh connection is made on every attempt. After the third failure the method
            ' returns False.
            Dim client As New TcpClient
            Dim netwStream As NetworkStream
            Dim dataSend() As Byte
            Dim dataReveived() As Byte
            Dim chunkBuf As String
            Dim readLen As Integer

            Try
                ' IPAddress.Parse accepts only a numeric address, not a host name.
                client.Connect(System.Net.IPAddress.Parse(IPAddress), PortNo)
                '보내기
                dataSend = New Byte(10000) {}
                ' The request and reply are both encoded with the system ANSI code page.
                dataSend = Encoding.Default.GetBytes(SendStr)
                netwStream = client.GetStream()
                netwStream.Write(dataSend, 0, dataSend.Length)
                ' 받기 
                chunkBuf = ""
                dataReveived = New Byte(1000) {}
                RtnStr = ""
                Do
                    readLen = netwStream.Read(dataReveived, 0, dataReveived.Length)
                    If readLen <= 0 Then
                        Exit Do
                    End If
                    chunkBuf = Encoding.Default.GetString(dataReveived, 0, readLen)
                    ' NUL padding is removed. A chunk made only of NULs ends the reply.
                    chunkBuf = chunkBuf.TrimEnd(ChrW(0))

                    If chunkBuf.Length <= 0 Then
                        Exit Do
                    End If

                    RtnStr &= chunkBuf
                    ' The buffer holds 1001 bytes. A shorter read is taken as the end of the
                    ' reply.
                    If readLen < 1001 Then
                        Exit Do
                    End If
                Loop
                Try
                    client.Close()
                    client = Nothing
                Catch ex As Exception
                End Try
                Return True
            Catch ex As Exception
                RtnMessage = ex.Message
                RtnStr = ""
                Try
                    client.Close()
                    client = Nothing
                Catch ex1 As Exception
                End Try
            End Try
            i += 1
            If i > 2 Then
                Return False
            End If
        End While
        Return False
    End Function
End Module
End Namespace

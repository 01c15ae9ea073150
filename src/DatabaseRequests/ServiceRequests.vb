' Sends a JSON-style request by writing it through the database and then waits for a reply row.
' Each public function returns an empty string on success or a Chinese status message otherwise.
' Both follow the same order: validate arguments, build the message text, run one statement
' assembled from resource-string fragments with the topic, device id, unit and message spliced in,
' look up a reply topic, then poll the Alink table once a second. GetJsonValue is used only on the
' timeout path to pull a Topic value out of the stored reply.
Namespace DatabaseRequests
Module ServiceRequests

    ''' <summary>
    ''' Returns the raw text between the first quoted key and a later occurrence of that key opening
    ''' an object, with every colon and space removed while quotes and commas are kept. For key
    ''' Topic and text "Topic": abc{"Topic"..., the value starts at 0 + 5 + 2 = 7 and the brace is
    ''' at 12, so Substring(7, 5) gives ": abc" and the result is abc. Returns an empty string when
    ''' either pattern is absent.
    ''' </summary>
    Private Function GetJsonValue(ByVal json As String, ByVal key As String) As Object
        Dim sJsonCode As String

        Dim endPos As Integer
        Dim startPos As Integer

        Dim sValue As String

        startPos = json.IndexOf(ChrW(34) + key + ChrW(34))

        sValue = ""

        If startPos < 0 Then
            Return sValue
        End If

        endPos = json.IndexOf(ChrW(123) + ChrW(34) + key + ChrW(34))

        If endPos < 0 Then
            Return sValue
        End If

        ' Because {"key" itself contains "key", a match found only inside the brace form gives
        ' endPos = startPos - 1 and is rejected here. A value comes back only when a bare "key"
        ' precedes a later {"key".
        If endPos <= startPos Then
            Return sValue
        End If

        sJsonCode = json.Substring(startPos + key.Length + 2, endPos - (startPos + key.Length + 2))

        sValue = sJsonCode.Replace(ChrW(58), "").Replace(ChrW(32), "")

        Return sValue

    End Function

    ''' <summary>
    ''' Sends a pack record and waits roughly 31 seconds at most for its reply. An empty return
    ''' means the reply was Ready; anything else is a message for the user. Only unit, packNo and
    ''' grade are required, and the other arguments may be empty.
    ''' </summary>
    Public Function SubmitAndAwaitResult(ByVal unit As String, ByVal packNo As String, ByVal grade As String, _
                                ByVal room As String, ByVal area As String, ByVal totalWeight As String, _
                                ByVal weight As String, ByVal level As String, ByVal fpId As String, _
                                ByVal fpUnit As String, ByVal fpQty As String, ByVal newPackNo As String) As String

        Dim af_Topic As String
        Dim af_DeviceID As String

        Dim sMessage As String

        Dim sql As String

        Dim lReturn As Long
        Dim sReply As String
        Dim sTopic As String

        af_Topic = "fossdev"
        af_DeviceID = "maxhm_dev01"

        sMessage = ""

        ' Or evaluates all three comparisons, and any empty required value returns the
        ' parameter-error message before anything is sent.
        If unit = "" Or packNo = "" Or grade = "" Then
            Return "參數錯誤"
        End If

        sMessage = ""
        ' The message body is built by plain concatenation. Argument text is inserted verbatim,
        ' and every value, numeric ones included, is quoted as a JSON string.
        sMessage += vbCrLf & "{" & vbCrLf & "    ""unit"":""" & unit & ""","
        sMessage += vbCrLf & "    ""packno"":""" & packNo & ""","
        sMessage += vbCrLf & "    ""grade"":""" & grade & ""","
        sMessage += vbCrLf & "    ""room"":""" & room & ""","
        sMessage += vbCrLf & "    ""area"":""" & area & ""","
        sMessage += vbCrLf & "    ""total_weight"":""" & totalWeight & ""","
        sMessage += vbCrLf & "    ""weight"":""" & weight & ""","
        sMessage += vbCrLf & "    ""level"":""" & level & ""","
        sMessage += vbCrLf & "    ""fp_id"":""" & fpId & ""","
        sMessage += vbCrLf & "    ""fp_unit"":""" & fpUnit & ""","
        sMessage += vbCrLf & "    ""fp_qty"":""" & fpQty & ""","
        sMessage += vbCrLf & "    ""newpackno"":""" & newPackNo & """" & vbCrLf & "}"

        sql = ""
        sql += StringTable.StringTable.GetResourceString(162266)
        sql += StringTable.StringTable.GetResourceString(162330)
        sql += StringTable.StringTable.GetResourceString(162336)
        sql += StringTable.StringTable.GetResourceString(162386)
        ' Single quotes in the unit and message are doubled before they go into the statement
        ' text, while the topic and device id are constants inserted unchanged.
        sql += StringTable.StringTable.GetResourceString(162394) & af_Topic & StringTable.StringTable.GetResourceString(162414) & af_DeviceID & StringTable.StringTable.GetResourceString(162426) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(162438) & sMessage.Replace("'", "''") & StringTable.StringTable.GetResourceString(162450)
        sql += StringTable.StringTable.GetResourceString(162458)
        sql += StringTable.StringTable.GetResourceString(162498)
        sql += StringTable.StringTable.GetResourceString(162504)
        sql += StringTable.StringTable.GetResourceString(162616) & af_Topic & StringTable.StringTable.GetResourceString(162648)
        sql += StringTable.StringTable.GetResourceString(162656) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(162684)
        sql += StringTable.StringTable.GetResourceString(162692) & af_DeviceID & StringTable.StringTable.GetResourceString(162720)
        sql += StringTable.StringTable.GetResourceString(162728)
        sql += StringTable.StringTable.GetResourceString(162824)

        lReturn = DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql)

        If lReturn <= 0 Then
            Return "傳送失敗"
        End If

        sTopic = ""
        ' A second statement, keyed on the same topic and unit, must yield the reply topic to
        ' poll. An empty result ends the call with the send-failure message.
        sql = StringTable.StringTable.GetResourceString(162926)
        sql += StringTable.StringTable.GetResourceString(163038) & af_Topic & StringTable.StringTable.GetResourceString(163070)
        sql += StringTable.StringTable.GetResourceString(163078) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(163106)
        sql += StringTable.StringTable.GetResourceString(163114)
        sql += StringTable.StringTable.GetResourceString(163208)

        sTopic = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

        If sTopic.Equals("") Then
            Return "傳送失敗,取不到回傳Topic"
        End If

        sReply = ""

        ' Polls 31 times (0 To 30), one second apart. Sleep blocks the calling thread, so DoEvents
        ' lets the form process queued messages between waits.
        For ii As Integer = 0 To 30

            System.Threading.Thread.Sleep(1000)
            System.Windows.Forms.Application.DoEvents()

            '檢查回傳
            sql = vbCrLf & "select MESSAGE from Alink "
            sql += vbCrLf & " where REPLY_TOPIC = " & Chr(39) & sTopic.Replace("'", "''") & Chr(39) & ""

            sReply = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

            ' Ready is the only success reply. Any other value, including an empty one when no row
            ' matches yet, keeps the loop polling.
            If sReply.Equals("Ready") Then
                Return ""
            End If

            If sReply.Equals("timeout") Then
                ' On timeout the same row is read again, and GetJsonValue pulls any Topic value
                ' from it to append to the message. If the text has no "Topic" followed by a later
                ' {"Topic", the suffix is empty.
                sql = vbCrLf & "select MESSAGE from Alink "
                sql += vbCrLf & " where REPLY_TOPIC = " & Chr(39) & sTopic.Replace("'", "''") & Chr(39) & ""

                sReply = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

                af_Topic = CStr(GetJsonValue(sReply, "Topic"))

                Return "傳送逾時,請稍後再試," + af_Topic

            End If

        Next

        ' Reached when none of the 31 polls saw Ready or timeout.
        Return "傳送逾時,請稍後再試"

    End Function


    ''' <summary>
    ''' Runs the same send-and-poll flow as SubmitAndAwaitResult for an item record. It requires a
    ''' non-empty unit and a positive item, and maps isNeglected to the result value NEGLIGE instead
    ''' of PASS.
    ''' </summary>
    Public Function SubmitRecordAndPoll(ByVal unit As String, ByVal item As Long, ByVal equipment As String, _
                               ByVal operatorName As String, ByVal isNeglected As Boolean) As String

        Dim af_Topic As String
        Dim af_DeviceID As String

        Dim sMessage As String

        Dim sql As String

        Dim lReturn As Long
        Dim sReply As String
        Dim sTopic As String

        af_Topic = "fossdev"
        af_DeviceID = "maxhm_dev01"

        sMessage = ""

        If unit = "" Or item <= 0 Then
            Return "參數錯誤"
        End If

        Dim af_result As String

        af_result = "PASS"

        If isNeglected = True Then
            af_result = "NEGLIGE"
        End If

        sMessage = ""
        sMessage += vbCrLf & "{" & vbCrLf & "    ""unit"":""" & unit & ""","
        ' item is converted with CStr and sent quoted, like the other fields.
        sMessage += vbCrLf & "    ""item"":""" & CStr(item) & ""","
        sMessage += vbCrLf & "    ""equipment"":""" & equipment & ""","
        sMessage += vbCrLf & "    ""operator"":""" & operatorName & """,  "
        sMessage += vbCrLf & "    ""result"":""" & af_result & """" & vbCrLf & "}"

        sql = ""
        sql += StringTable.StringTable.GetResourceString(163918)
        sql += StringTable.StringTable.GetResourceString(163982)
        sql += StringTable.StringTable.GetResourceString(163988)
        sql += StringTable.StringTable.GetResourceString(164038)
        sql += StringTable.StringTable.GetResourceString(164046) & af_Topic & StringTable.StringTable.GetResourceString(164066) & af_DeviceID & StringTable.StringTable.GetResourceString(164078) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(164090) & sMessage.Replace("'", "''") & StringTable.StringTable.GetResourceString(164102)
        sql += StringTable.StringTable.GetResourceString(164110)
        sql += StringTable.StringTable.GetResourceString(164150)
        sql += StringTable.StringTable.GetResourceString(164156)
        sql += StringTable.StringTable.GetResourceString(164268) & af_Topic & StringTable.StringTable.GetResourceString(164300)
        sql += StringTable.StringTable.GetResourceString(164308) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(164336)
        sql += StringTable.StringTable.GetResourceString(164344) & af_DeviceID & StringTable.StringTable.GetResourceString(164372)
        sql += StringTable.StringTable.GetResourceString(164380)
        sql += StringTable.StringTable.GetResourceString(164474)

        lReturn = DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql)

        If lReturn <= 0 Then
            Return "傳送失敗"
        End If

        sTopic = ""
        ' The reply-topic lookup and the polling loop below mirror SubmitAndAwaitResult, using
        ' their own resource-string fragments.
        sql = StringTable.StringTable.GetResourceString(164512)
        sql += StringTable.StringTable.GetResourceString(164624) & af_Topic & StringTable.StringTable.GetResourceString(164656)
        sql += StringTable.StringTable.GetResourceString(164664) & unit.Replace("'", "''") & StringTable.StringTable.GetResourceString(164692)
        sql += StringTable.StringTable.GetResourceString(164700)
        sql += StringTable.StringTable.GetResourceString(164794)

        sTopic = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

        If sTopic.Equals("") Then
            Return "傳送失敗,取不到回傳Topic"
        End If

        sReply = ""

        For ii As Integer = 0 To 30

            System.Threading.Thread.Sleep(1000)
            System.Windows.Forms.Application.DoEvents()

            '檢查回傳
            sql = vbCrLf & "select MESSAGE from Alink "
            sql += vbCrLf & " where REPLY_TOPIC = " & Chr(39) & sTopic.Replace("'", "''") & Chr(39) & ""

            sReply = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

            If sReply.Equals("Ready") Then
                Return ""
            End If

            ' Timeout handling re-reads the reply and appends the extracted Topic, as in the pack
            ' request.
            If sReply.Equals("timeout") Then
                sql = vbCrLf & "select MESSAGE from Alink "
                sql += vbCrLf & " where REPLY_TOPIC = " & Chr(39) & sTopic.Replace("'", "''") & Chr(39) & ""

                sReply = DataAccess2.ServerRegistry.Server01.GetOneValue(sql)

                af_Topic = CStr(GetJsonValue(sReply, "Topic"))

                Return "傳送逾時,請稍後再試," + af_Topic

            End If

        Next

        ' Returned after 31 polls that saw neither Ready nor timeout.
        Return "傳送逾時,請稍後再試"

    End Function

End Module
End Namespace

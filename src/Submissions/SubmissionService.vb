Namespace Submissions
Module SubmissionService
    ''' <summary>
    ''' Plain holder for one submission, with eighteen string fields that all start as empty
    ''' strings. Only InsertRecord reads it, and it splices every field into one statement. The
    ''' fields keep their empty defaults only when a record is built outside CreateAndSubmit,
    ''' because CreateAndSubmit overwrites all of them from its arguments.
    ''' </summary>
    Public Class SubmissionRecord
        Public ReceiverCode As String = ""
        Public Branch As String = ""
        Public Department As String = ""
        Public Sequence As String = ""
        Public Category As String = ""
        Public CarrierNumber As String = ""
        Public Priority As String = ""
        Public Reference As String = ""
        Public Quantity As String = ""
        Public Unit As String = ""
        Public DocumentType As String = ""
        Public Note As String = ""
        Public Owner As String = ""
        Public Route As String = ""
        Public Comment As String = ""
        Public Custodian As String = ""
        Public Source As String = ""
        Public Target As String = ""
    End Class

    ''' <summary>
    ''' Copies its eighteen positional arguments into a fresh SubmissionRecord and hands it to
    ''' SubmitRecord, so it returns whatever SubmitRecord returns. Callers must keep the argument
    ''' order exactly, since every parameter is a String and a swapped pair compiles without error.
    ''' A Nothing argument is stored as is and raises a NullReferenceException later, when EscapeSql
    ''' calls Replace on it.
    ''' </summary>
    Function CreateAndSubmit(ByVal ReceiverCode As String, ByVal Branch As String, ByVal Department As String, ByVal Sequence As String, ByVal Category As String, ByVal CarrierNumber As String, ByVal Priority As String, ByVal Reference As String, ByVal Quantity As String, ByVal Unit As String, ByVal DocumentType As String, ByVal Note As String, ByVal Owner As String, ByVal Route As String, ByVal Comment As String, ByVal Custodian As String, ByVal Source As String, ByVal Target As String) As String

        Dim record As New SubmissionRecord
        record.ReceiverCode = ReceiverCode
        record.Branch = Branch
        record.Department = Department
        record.Sequence = Sequence
        record.Category = Category
        record.CarrierNumber = CarrierNumber
        record.Priority = Priority
        record.Reference = Reference
        record.Quantity = Quantity
        record.Unit = Unit
        record.DocumentType = DocumentType
        record.Note = Note
        record.Owner = Owner
        record.Route = Route
        record.Comment = Comment
        record.Custodian = Custodian
        record.Source = Source
        record.Target = Target

        ' Inserting the record and polling for its outcome both happen inside SubmitRecord, so
        ' this call blocks until a result, a failure message or the timeout text comes back.
        Return SubmitRecord(record)
    End Function

    ''' <summary>
    ''' Builds a generated number from three parts: the current database name, one value read from
    ''' the server, and the current timestamp. Two fixed table strings separate the parts. The
    ''' result has the form DatabaseName + separator + value + separator + timestamp.
    ''' </summary>
    Private Function BuildSourceNumber() As String

        Dim SQL As String = ""
        SQL = StringTable.StringTable.GetResourceString(156976) '新建旧保密鉴定编号
        ' GetOneValue returns a single value, and B is used as text without any check, so an empty
        ' result just leaves that part of the number blank.
        Dim B As String = DataAccess2.ServerRegistry.Server01.GetOneValue(SQL)

        Dim r As String = AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(157152) & B & StringTable.StringTable.GetResourceString(157158) & ScriptTools.Helpers.FormatCurrentTimestamp()
        Return r
    End Function

    ''' <summary>
    ''' Reads a block of text, picks out each field with ExtractBetween using fixed markers, maps
    ''' two coded characters, then submits everything through CreateAndSubmit. It returns either a
    ''' fixed message for a malformed code or the result of the submission.
    ''' </summary>
    Function ParseRecord(ByVal text As String) As String

        ' The extracted code must be exactly two characters long. Its first character becomes xh
        ' and its second becomes xk, and each is then mapped on its own.
        Dim tz1 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157164))

        ' Any other length, including an empty result when the marker is missing, returns the
        ' fixed message at once. In that case nothing is queried or submitted.
        If tz1.Length <> 2 Then
            Return StringTable.StringTable.GetResourceString(157176)
        End If
        Dim xh As String = ""
        Dim xk As String = ""

        xh = tz1.Substring(0, 1)
        xk = tz1.Substring(1, 1)

        ' These five checks are separate Ifs, not an ElseIf chain, so they run in order on the
        ' current value. If a replacement happens to equal a later match string, it is replaced
        ' again. Keep the order when adding cases. A character that matches none of the checks
        ' passes through unchanged.
        If (xh.Equals(StringTable.StringTable.GetResourceString(157200))) Then
            xh = StringTable.StringTable.GetResourceString(157206)
        End If
        If (xh.Equals(StringTable.StringTable.GetResourceString(157214))) Then
            xh = StringTable.StringTable.GetResourceString(157220)
        End If
        If (xh.Equals(StringTable.StringTable.GetResourceString(157228))) Then
            xh = StringTable.StringTable.GetResourceString(157234)
        End If
        If (xh.Equals(StringTable.StringTable.GetResourceString(157244))) Then
            xh = StringTable.StringTable.GetResourceString(157250)
        End If
        If (xh.Equals(StringTable.StringTable.GetResourceString(157258))) Then
            xh = StringTable.StringTable.GetResourceString(157264)
        End If
        ' The second character goes through its own five chained substitutions, which work the
        ' same way as those for the first character.
        If (xk.Equals(StringTable.StringTable.GetResourceString(157272))) Then
            xk = StringTable.StringTable.GetResourceString(157278)
        End If
        If (xk.Equals(StringTable.StringTable.GetResourceString(157286))) Then
            xk = StringTable.StringTable.GetResourceString(157292)
        End If
        If (xk.Equals(StringTable.StringTable.GetResourceString(157300))) Then
            xk = StringTable.StringTable.GetResourceString(157306)
        End If
        If (xk.Equals(StringTable.StringTable.GetResourceString(157316))) Then
            xk = StringTable.StringTable.GetResourceString(157322)
        End If
        If (xk.Equals(StringTable.StringTable.GetResourceString(157330))) Then
            xk = StringTable.StringTable.GetResourceString(157336)
        End If


        ' Each remaining field is the text found next to its own marker. Which field ends up in
        ' which record slot depends only on where it sits in the CreateAndSubmit call below.
        Dim tu21 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157344))
        Dim tu22 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157356))
        Dim tu4 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157368))
        Dim tu6 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157382))
        Dim tu11 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157394))
        Dim tu13 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157406))
        Dim tu14 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157418))
        Dim tu3 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157430))
        Dim tu12 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157444))
        Dim tu8 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157456))
        Dim tu19 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157468))
        Dim tu90 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157476))
        Dim tu17 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157486))
        Dim tu92 As String = ScriptTools.Helpers.ExtractBetween(text, StringTable.StringTable.GetResourceString(157498))


        Dim tu18 As String
        ' The generated number is built on every call, which costs one server query, even when the
        ' text already supplies its own value.
        tu18 = BuildSourceNumber()
        ' An empty extracted value falls back to the generated number. In that case the last two
        ' arguments below, Source and Target, carry the same string.
        If tu17.Equals("") Then tu17 = tu18

        ' The positions map the values as follows. The first argument is a fixed table string for
        ' ReceiverCode, xh becomes Branch, xk becomes Reference, tu18 becomes Source and tu17
        ' becomes Target.
        Return CreateAndSubmit(StringTable.StringTable.GetResourceString(157510), xh, tu21, tu22, tu4, tu6, tu11, xk, tu13, tu14, tu3, tu12, tu8, tu19, tu90, tu92, tu18, tu17)


    End Function

    ''' <summary>
    ''' Runs the two phases in order: insert the record to get an id, then poll that id for an
    ''' outcome.
    ''' </summary>
    Function SubmitRecord(ByVal record As SubmissionRecord) As String
        Dim s51 As String = InsertRecord(record)
        ' An empty id from the insert means there is nothing to poll, so it returns a fixed
        ' failure text straight away and skips the roughly ten-second wait.
        If s51.Equals("") Then Return StringTable.StringTable.GetResourceString(157526)
        ' Both the matching branch and the fall-through return T1 unchanged. The caller therefore
        ' always gets the polled text, the failure text or the timeout text.
        Dim T1 As String = WaitForResult(s51)
        If (T1.Equals(StringTable.StringTable.GetResourceString(157552))) Then
            Return T1
        End If
        Return T1
    End Function

    ''' <summary>
    ''' Polls the server by record id until it reports one of two recognised states, or until the
    ''' try limit is reached. This blocks the calling thread.
    ''' </summary>
    Private Function WaitForResult(ByVal recordId As String) As String
        Dim SQL As String = ""
        Dim tu32 As String = ""
        Dim ts As Integer = 0

        Do
            ' Each attempt first sleeps 500 ms and then runs Application.DoEvents. Queued window
            ' messages are handled between polls, so UI event handlers can run re-entrantly while
            ' a submission is still waiting.
            Threading.Thread.Sleep(500)
            Application.DoEvents()
            SQL = StringTable.StringTable.GetResourceString(157560) & EscapeSql(recordId) & StringTable.StringTable.GetResourceString(157688)
            tu32 = DataAccess2.ServerRegistry.Server01.GetOneValue(SQL)

            ' The first recognised state returns a fixed text. The query result itself is
            ' discarded.
            If (tu32.Equals(StringTable.StringTable.GetResourceString(157694))) Then Return StringTable.StringTable.GetResourceString(157702)
            ' The second recognised state runs a follow-up query for the same id. It returns a
            ' fixed prefix joined to that value, which is just the prefix when the value is empty.
            If (tu32.Equals(StringTable.StringTable.GetResourceString(157710))) Then
                SQL = StringTable.StringTable.GetResourceString(157718) & EscapeSql(recordId) & StringTable.StringTable.GetResourceString(157850)
                tu32 = DataAccess2.ServerRegistry.Server01.GetOneValue(SQL)
                Return StringTable.StringTable.GetResourceString(157856) & tu32
            End If

            ' ts starts at 0 and goes up once per unanswered poll, and the loop stops once ts
            ' exceeds 20. This gives 21 polls, for example ts = 21 after the last one, which means
            ' about 10.5 seconds of sleep before the timeout text is returned.
            ts = ts + 1
        Loop Until ts > 20

        Return StringTable.StringTable.GetResourceString(157866)

    End Function

    ''' <summary>
    ''' Builds one statement from fixed fragments plus each record field, escaped and wrapped in its
    ''' own prefix and suffix. It runs the statement with GetOneValue and returns the single value
    ''' the server sends back.
    ''' </summary>
    Private Function InsertRecord(ByVal record As SubmissionRecord) As String

        Dim tu2 As String = ""
        Dim SQL As String = ""

        tu2 = tu2 & StringTable.StringTable.GetResourceString(157900) '新增二维码
        tu2 = tu2 & StringTable.StringTable.GetResourceString(157948)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(157972)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(157986)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158002)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158018)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158036)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158052)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158068)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158082)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158098)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158114)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158132)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158148)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158164)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158174)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158184)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158194)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158208)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158224)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158242)

        ' Each line adds a field between a fixed prefix and suffix. Target is written before
        ' Source here, which is the reverse of their order in the record and in the
        ' CreateAndSubmit signature.
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158258) & EscapeSql(record.ReceiverCode) & StringTable.StringTable.GetResourceString(158264)          '1.接收部门代码
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158270) & EscapeSql(record.Branch) & StringTable.StringTable.GetResourceString(158278)          '12.内部登记号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158284) & EscapeSql(record.Department) & StringTable.StringTable.GetResourceString(158292)          '2. 密级
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158298) & EscapeSql(record.Sequence) & StringTable.StringTable.GetResourceString(158306)          '3. 非密件标志
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158312) & EscapeSql(record.Category) & StringTable.StringTable.GetResourceString(158320)          '4. 载体类型编号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158326) & EscapeSql(record.CarrierNumber) & StringTable.StringTable.GetResourceString(158334)          '5. 载体编号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158340) & EscapeSql(record.Priority) & StringTable.StringTable.GetResourceString(158348)          '6. 载体份数
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158354) & EscapeSql(record.Reference) & StringTable.StringTable.GetResourceString(158362)          '7. 发文部门代码
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158368) & EscapeSql(record.Quantity) & StringTable.StringTable.GetResourceString(158376)          '8. 发文部门公开发文号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158382) & EscapeSql(record.Unit) & StringTable.StringTable.GetResourceString(158390)          '9. 发文部门秘密发文号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158396) & EscapeSql(record.DocumentType) & StringTable.StringTable.GetResourceString(158404)          '10. 文件类型代码
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158410) & EscapeSql(record.Note) & StringTable.StringTable.GetResourceString(158418)          '11.标题
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158424) & EscapeSql(record.Owner) & StringTable.StringTable.GetResourceString(158432)          '13. 新建密件鉴定编号
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158438) & EscapeSql(record.Route) & StringTable.StringTable.GetResourceString(158446)          '14. 第一保密责任人
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158452) & EscapeSql(record.Comment) & StringTable.StringTable.GetResourceString(158460)          '15. 第二保密责任人
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158466) & EscapeSql(record.Custodian) & StringTable.StringTable.GetResourceString(158474)          '16. 第三保密责任人
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158480) & EscapeSql(record.Target) & StringTable.StringTable.GetResourceString(158488)          '17. 第四保密责任人
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158494) & EscapeSql(record.Source) & StringTable.StringTable.GetResourceString(158502)          '18.录入日期
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158508)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(158514)

        SQL = ""
        ' The returned value is treated as the new record's id, even though it is stored in a
        ' variable called SQL. SubmitRecord treats an empty value as failure.
        SQL = DataAccess2.ServerRegistry.Server01.GetOneValue(tu2)

        Return SQL
    End Function

    ''' <summary>
    ''' Replaces every occurrence of one fixed table string with another. Every caller value that
    ''' this module splices into a statement passes through here first. A Nothing value throws,
    ''' because Replace is called on it.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return value.Replace(StringTable.StringTable.GetResourceString(158586), StringTable.StringTable.GetResourceString(158592))
    End Function
    ''' <summary>
    ''' Looks up an id for the code, waits on it when found, and writes a log entry in each of the
    ''' three outcomes: not found, timeout and finished. It returns the message or the polled
    ''' result.
    ''' </summary>
    Function SubmitAndLog(ByVal code As String) As String
        Dim tu9 As String = QueryRecord(code)
        ' No id was found, so there is no wait. The not-found message is logged and returned, and
        ' tu9 is passed to the log as an empty string.
        If tu9.Equals("") Then
            Dim tu4 As String = StringTable.StringTable.GetResourceString(158600)
            WriteLog(code, tu9, StringTable.StringTable.GetResourceString(158632), tu4)
            Return tu4
        Else
            Dim tu4 As String
            ' Reuses the same 21-poll wait as SubmitRecord, so this call also blocks for up to
            ' about 10.5 seconds.
            tu4 = WaitForResult(tu9)
            If (tu4.Equals(StringTable.StringTable.GetResourceString(158640))) Then '操作超时
                ' On timeout, the log receives an empty result rather than the timeout text. The
                ' timeout text is still what the caller gets back.
                WriteLog(code, tu9, StringTable.StringTable.GetResourceString(158648), "")
                Return tu4
            Else
                WriteLog(code, tu9, StringTable.StringTable.GetResourceString(158656), tu4)
                Return tu4
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes one of two log forms. Only a status equal to the table string at 158664 builds the
    ''' long statement, which uses both recordId and code. Any other status runs a short statement
    ''' keyed by code alone. The function always returns an empty string.
    ''' </summary>
    Private Function WriteLog(ByVal code As String, ByVal recordId As String, ByVal status As String, ByVal result As String) As String
        Dim tu2 As String = ""
        If (status.Equals(StringTable.StringTable.GetResourceString(158664))) Then
            tu2 = StringTable.StringTable.GetResourceString(158672)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(158694)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(158728)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(158764)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(158800)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(158980)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159144) '登记相关信息
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159212)

            tu2 = tu2 & StringTable.StringTable.GetResourceString(159240)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159246)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159306)
            ' recordId and code are each inserted twice in the long statement, once in each of the
            ' two parts it builds, and both times they pass through EscapeSql.
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159396) & EscapeSql(recordId) & StringTable.StringTable.GetResourceString(159436)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159442)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159454) & EscapeSql(code) & StringTable.StringTable.GetResourceString(159492)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159498)

            tu2 = tu2 & StringTable.StringTable.GetResourceString(159504)
            '密件鉴定编号
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159526)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159604)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159656)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159708)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159750)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159778)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159784)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159820)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159910) & EscapeSql(recordId) & StringTable.StringTable.GetResourceString(159950)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159956)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(159968) & EscapeSql(code) & StringTable.StringTable.GetResourceString(160128)
            tu2 = tu2 & StringTable.StringTable.GetResourceString(160138)
            ' Runs through ExecuteSQL rather than GetOneValue, because no value is read back from
            ' the log write.
            DataAccess2.ServerRegistry.Server01.ExecuteSQL(tu2)
        Else
            ' The short form ignores recordId and result. Only code goes into the statement.
            tu2 = StringTable.StringTable.GetResourceString(160172) & EscapeSql(code) & StringTable.StringTable.GetResourceString(160300)
            DataAccess2.ServerRegistry.Server01.ExecuteSQL(tu2)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Builds a lookup statement from fixed fragments with the escaped code in its filter. The
    ''' single value it returns becomes the id that SubmitAndLog waits on. An empty value means
    ''' nothing was found.
    ''' </summary>
    Private Function QueryRecord(ByVal code As String) As String
        Dim tu2 As String = ""
        Dim SQL As String = ""
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160306) '密件查询
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160354)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160378)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160392)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160408)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160424)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160442)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160458)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160474)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160488)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160504)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160520)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160538)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160554)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160570)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160580)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160590)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160600)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160614)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160630)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160670)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160684)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(160856)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161028)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161280)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161314)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161342)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161348)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161534)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161572)

        tu2 = tu2 & StringTable.StringTable.GetResourceString(161584) & EscapeSql(code) & StringTable.StringTable.GetResourceString(161618)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161626)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161664)
        tu2 = tu2 & StringTable.StringTable.GetResourceString(161702)
        SQL = ""
        ' Only one value comes back from GetOneValue, so if the statement matches several rows,
        ' the rest are not seen here.
        SQL = DataAccess2.ServerRegistry.Server01.GetOneValue(tu2)
        Return SQL
    End Function

End Module
End Namespace

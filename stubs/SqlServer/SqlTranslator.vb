' SQL Server replacement: turns a T-SQL batch into PostgreSQL statements, one per statement of the batch.
' Only the forms the program's visible SQL uses: TOP n, ISNULL, GETDATE() and dbo.GetDate(), CONVERT,
' CAST types, DATEDIFF, DATEADD, COUNT (int as in T-SQL, not bigint), WITH(NOLOCK), [bracketed names], db.dbo. and dbo. prefixes, N'..',
' DELETE without FROM, INSERT without INTO, statements split at ';' and CREATE TABLE column types.
' Also: statements of a batch not split by ';', DECLARE/SET/SELECT @v, IF [NOT] EXISTS ... ELSE, BEGIN/END,
' ISNULL(x, number) in x's type, BEGIN/COMMIT TRAN, AS 'alias', CASE mixing text literals and numbers, WITH t AS (SELECT * FROM x WHERE ..)
' UPDATE t, DELETE ... OUTPUT deleted.* INTO, '' and time-only text compared as datetimes, #temp tables, DATEPART, LEN, REPLICATE, ISDATE, SCOPE_IDENTITY() and @@IDENTITY.
' '+' on strings is left as it is: PostgreSQL gets a text + text operator at start (Program.vb).

Public Class SqlTranslator

    Private Enum TK
        Space
        Word
        Quoted
        Str
        Num
        Var
        Sym
        Raw
    End Enum

    Private Class Tok
        Public Kind As TK
        Public Text As String
        Public Sub New(kind As TK, text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
    End Class

    ' Lower-case name -> the spelling in schema.sql (shared) and in the current batch (per session).
    Private Shared ReadOnly s_schemaNames As New Concurrent.ConcurrentDictionary(Of String, String)()
    Private ReadOnly m_batchNames As New Dictionary(Of String, String)()
    ' The PostgreSQL type of each variable the batch declares.
    Private ReadOnly m_varTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Shared Sub LearnNames(schemaSql As String)
        For Each t As Tok In Tokenize(schemaSql)
            If t.Kind = TK.Word OrElse t.Kind = TK.Quoted Then s_schemaNames.TryAdd(FoldName(IdentName(t)), IdentName(t))
        Next
    End Sub

    ' The spelling of a result column's name as the batch or the schema wrote it.
    Public Function OriginalName(pgName As String) As String
        Dim found As String = Nothing
        If m_batchNames.TryGetValue(pgName, found) Then Return found
        If s_schemaNames.TryGetValue(pgName, found) Then Return found
        Return pgName
    End Function

    Public Function Translate(sql As String) As List(Of TsqlStatement)
        m_batchNames.Clear()
        m_varTypes.Clear()
        Dim result As New List(Of TsqlStatement)()
        Dim current As New List(Of Tok)()
        Dim depth As Integer = 0
        Dim caseDepth As Integer = 0
        Dim tokens As List(Of Tok) = Tokenize(sql)
        For k As Integer = 0 To tokens.Count - 1
            Dim t As Tok = tokens(k)
            If t.Kind = TK.Word OrElse t.Kind = TK.Quoted Then
                Dim key As String = FoldName(IdentName(t))
                If Not m_batchNames.ContainsKey(key) Then m_batchNames(key) = IdentName(t)
            End If
            If depth <= 0 AndAlso caseDepth = 0 AndAlso StartsStatement(current, t, At(tokens, NextSig(tokens, k + 1))) Then
                AddStatement(result, current)
                current = New List(Of Tok)()
            End If
            If t.Kind = TK.Sym AndAlso t.Text = "(" Then depth += 1
            If t.Kind = TK.Sym AndAlso t.Text = ")" Then depth -= 1
            If IsWord(t, "CASE") Then caseDepth += 1
            If IsWord(t, "END") AndAlso caseDepth > 0 Then caseDepth -= 1
            If t.Kind = TK.Sym AndAlso t.Text = ";" AndAlso depth <= 0 Then
                AddStatement(result, current)
                current = New List(Of Tok)()
            Else
                current.Add(t)
            End If
        Next
        AddStatement(result, current)
        Return result
    End Function

    ' Whether t begins a new statement of a batch whose statements are not separated by ';'.
    Private Shared Function StartsStatement(current As List(Of Tok), t As Tok, following As Tok) As Boolean
        Dim first As Tok = At(current, NextSig(current, 0))
        If first Is Nothing OrElse t.Kind <> TK.Word Then Return False
        Dim prev As Tok = Nothing
        For k As Integer = current.Count - 1 To 0 Step -1
            If current(k).Kind <> TK.Space Then prev = current(k) : Exit For
        Next
        Select Case t.Text.ToUpperInvariant()
            Case "INSERT", "CREATE", "DROP", "ALTER", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE", "ELSE", "BEGIN", "END", "COMMIT", "ROLLBACK"
                Return True
            Case "IF"
                Return Not IsWord(prev, "TABLE", "VIEW", "INDEX", "SCHEMA")
            Case "DELETE", "UPDATE"
                Return Not IsWord(prev, "ON") AndAlso Not (IsWord(first, "WITH") AndAlso Not HasTopLevel(current, "SELECT", "INSERT", "UPDATE", "DELETE"))
            Case "SELECT"
                If IsWord(prev, "UNION", "ALL", "EXCEPT", "INTERSECT", "AS") Then Return False
                If IsWord(first, "INSERT") Then Return HasTopLevel(current, "VALUES", "SELECT")
                If IsWord(first, "WITH") Then Return HasTopLevel(current, "SELECT", "INSERT", "UPDATE", "DELETE")
                Return True
            Case "SET"
                Return following IsNot Nothing AndAlso following.Kind = TK.Var
            Case "WITH"
                Return following IsNot Nothing AndAlso (following.Kind = TK.Word OrElse following.Kind = TK.Quoted)
        End Select
        Return False
    End Function

    ' Whether one of the words stands outside parentheses after the first token.
    Private Shared Function HasTopLevel(tokens As List(Of Tok), ParamArray words As String()) As Boolean
        Dim depth As Integer = 0
        For k As Integer = NextSig(tokens, 0) + 1 To tokens.Count - 1
            If IsSym(tokens(k), "(") Then depth += 1
            If IsSym(tokens(k), ")") Then depth -= 1
            If depth = 0 AndAlso IsWord(tokens(k), words) Then Return True
        Next
        Return False
    End Function

    ' One statement of the batch. Control words become marks for TdsSession: IF runs its condition as
    ' a SELECT, ELSE/BEGIN/END only mark the branches; DECLARE, SET @v and SELECT @v = run as SELECTs
    ' whose last row sets the variables; BEGIN TRAN/COMMIT TRAN become PostgreSQL's.
    Private Sub AddStatement(result As List(Of TsqlStatement), tokens As List(Of Tok))
        Dim firstAt As Integer = NextSig(tokens, 0)
        If firstAt < 0 Then Return
        Dim first As Tok = tokens(firstAt)
        Dim secondAt As Integer = NextSig(tokens, firstAt + 1)
        Dim rest As List(Of Tok) = tokens.GetRange(firstAt + 1, tokens.Count - firstAt - 1)
        Select Case If(first.Kind = TK.Word, first.Text.ToUpperInvariant(), "")
            Case "IF"
                result.Add(New TsqlStatement("IF", "SELECT " & TranslateTokens(rest).Trim()))
            Case "ELSE", "END"
                result.Add(New TsqlStatement(first.Text.ToUpperInvariant(), Nothing))
            Case "BEGIN", "COMMIT", "ROLLBACK"
                If IsWord(At(tokens, secondAt), "TRAN", "TRANSACTION") OrElse Not IsWord(first, "BEGIN") Then
                    result.Add(New TsqlStatement("", first.Text.ToUpperInvariant()))
                Else
                    result.Add(New TsqlStatement("BEGIN", Nothing))
                End If
            Case "DECLARE"
                For Each decl As List(Of Tok) In SplitArgs(tokens, firstAt, tokens.Count)
                    Dim varAt As Integer = NextSig(decl, 0)
                    If varAt < 0 Then Continue For
                    Dim eq As Integer = decl.FindIndex(Function(x) IsSym(x, "="))
                    Dim typeEnd As Integer = If(eq < 0, decl.Count, eq)
                    Dim name As String = decl(varAt).Text.Substring(1)
                    m_varTypes(name) = MapType(TypeText(decl.GetRange(varAt + 1, typeEnd - varAt - 1)))
                    Dim value As String = If(eq < 0, "NULL", Render(decl.GetRange(eq + 1, decl.Count - eq - 1)))
                    result.Add(New TsqlStatement("", "SELECT CAST(" & value & " AS " & m_varTypes(name) & ")", name))
                Next
            Case "SET"
                If At(tokens, secondAt).Kind <> TK.Var Then GoTo plain
                Dim name As String = tokens(secondAt).Text.Substring(1)
                Dim eq As Integer = NextSig(tokens, secondAt + 1)
                result.Add(New TsqlStatement("", "SELECT " & VarValue(name, tokens.GetRange(eq + 1, tokens.Count - eq - 1)), name))
            Case "SELECT"
                ' SQL Server refuses a select list left empty, where PostgreSQL would answer no columns.
                If IsWord(At(tokens, secondAt), "FROM") Then Throw New FormatException("Incorrect syntax near the keyword 'FROM'.")
                If At(tokens, secondAt) IsNot Nothing AndAlso At(tokens, secondAt).Kind = TK.Var AndAlso IsSym(At(tokens, NextSig(tokens, secondAt + 1)), "=") Then
                    result.Add(SelectIntoVariables(tokens, firstAt))
                Else
                    result.Add(New TsqlStatement("", TranslateTokens(tokens).Trim()))
                End If
            Case Else
plain:
                result.Add(New TsqlStatement("", TranslateTokens(tokens).Trim()))
        End Select
    End Sub

    ' The value of a SET or SELECT assignment, in the variable's declared type.
    Private Function VarValue(name As String, expr As List(Of Tok)) As String
        Dim pgType As String = Nothing
        If m_varTypes.TryGetValue(name, pgType) Then Return "CAST(" & Render(expr) & " AS " & pgType & ")"
        Return Render(expr)
    End Function

    ' SELECT @a = x, @b = y FROM ...: the select list without the assignments; the row sets @a and @b.
    Private Function SelectIntoVariables(tokens As List(Of Tok), selectAt As Integer) As TsqlStatement
        Dim names As New List(Of String)()
        Dim items As New List(Of String)()
        Dim depth As Integer = 0
        Dim start As Integer = selectAt + 1
        Dim k As Integer = start
        While k <= tokens.Count
            Dim t As Tok = At(tokens, k)
            If IsSym(t, "(") Then depth += 1
            If IsSym(t, ")") Then depth -= 1
            If t Is Nothing OrElse depth = 0 AndAlso (IsSym(t, ",") OrElse IsWord(t, "FROM", "WHERE", "ORDER", "GROUP")) Then
                Dim varAt As Integer = NextSig(tokens, start)
                Dim eq As Integer = NextSig(tokens, varAt + 1)
                names.Add(tokens(varAt).Text.Substring(1))
                items.Add(VarValue(names.Last(), tokens.GetRange(eq + 1, k - eq - 1)))
                start = k + 1
                If Not IsSym(t, ",") Then Exit While
            End If
            k += 1
        End While
        Dim tail As String = If(k < tokens.Count, TranslateTokens(tokens.GetRange(k, tokens.Count - k)), "")
        Return New TsqlStatement("", "SELECT " & String.Join(", ", items) & " " & tail, names.ToArray())
    End Function

    ' The index after the statement at i, with the statements its IF or BEGIN ... END holds.
    Public Shared Function Span(list As List(Of TsqlStatement), i As Integer) As Integer
        If i >= list.Count Then Return i
        Dim j As Integer = i + 1
        Select Case list(i).Kind
            Case "BEGIN"
                While j < list.Count AndAlso list(j).Kind <> "END"
                    j = Span(list, j)
                End While
                Return j + 1
            Case "IF"
                j = Span(list, j)
                If j < list.Count AndAlso list(j).Kind = "ELSE" Then j = Span(list, j + 1)
        End Select
        Return j
    End Function

    ' ---------------------------------------------------------------- tokens

    Private Shared Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse c = "@"c
    End Function

    Private Shared Function Tokenize(sql As String) As List(Of Tok)
        Dim list As New List(Of Tok)()
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim j As Integer = i + 1
            If Char.IsWhiteSpace(c) Then
                While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                list.Add(New Tok(TK.Space, sql.Substring(i, j - i)))
            ElseIf c = "-"c AndAlso j < sql.Length AndAlso sql(j) = "-"c Then
                While j < sql.Length AndAlso sql(j) <> ControlChars.Lf : j += 1 : End While
                list.Add(New Tok(TK.Space, " "))
            ElseIf c = "/"c AndAlso j < sql.Length AndAlso sql(j) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", j + 1, StringComparison.Ordinal)
                j = If(e < 0, sql.Length, e + 2)
                list.Add(New Tok(TK.Space, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < sql.Length AndAlso sql(j) = "'"c) Then
                Dim start As Integer = If(c = "'"c, i, i + 1)
                j = start + 1
                Do While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                            j += 2
                            Continue Do
                        End If
                        Exit Do
                    End If
                    j += 1
                Loop
                j = Math.Min(j + 1, sql.Length)
                list.Add(New Tok(TK.Str, sql.Substring(start, j - start)))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close As Char = If(c = "["c, "]"c, """"c)
                Do While j < sql.Length
                    If sql(j) = close Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = close Then
                            j += 2
                            Continue Do
                        End If
                        Exit Do
                    End If
                    j += 1
                Loop
                j = Math.Min(j + 1, sql.Length)
                list.Add(New Tok(TK.Quoted, sql.Substring(i, j - i)))
            ElseIf c = "@"c Then
                While j < sql.Length AndAlso IsWordChar(sql(j)) : j += 1 : End While
                list.Add(New Tok(TK.Var, sql.Substring(i, j - i)))
            ElseIf Char.IsDigit(c) Then
                While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                If j < sql.Length AndAlso IsWordChar(sql(j)) Then
                    While j < sql.Length AndAlso IsWordChar(sql(j)) : j += 1 : End While
                    list.Add(New Tok(TK.Word, sql.Substring(i, j - i)))
                Else
                    list.Add(New Tok(TK.Num, sql.Substring(i, j - i)))
                End If
            ElseIf IsWordChar(c) Then
                While j < sql.Length AndAlso IsWordChar(sql(j)) : j += 1 : End While
                list.Add(New Tok(TK.Word, sql.Substring(i, j - i)))
            Else
                If j < sql.Length AndAlso "<>!".Contains(c) AndAlso "=<>".Contains(sql(j)) Then j += 1
                list.Add(New Tok(TK.Sym, sql.Substring(i, j - i)))
            End If
            i = j
        End While
        Return list
    End Function

    ' The name a Word or Quoted token stands for.
    Private Shared Function IdentName(t As Tok) As String
        If t.Kind <> TK.Quoted Then Return t.Text
        Dim close As String = If(t.Text(0) = "["c, "]", """")
        Dim inner As String = t.Text.Substring(1, Math.Max(0, t.Text.Length - 2))
        Return inner.Replace(close & close, close)
    End Function

    ' PostgreSQL folds unquoted names to lower case in ASCII only; bracketed names get the same folding.
    Private Shared Function FoldName(name As String) As String
        Dim sb As New StringBuilder(name.Length)
        For Each c As Char In name
            sb.Append(If(c >= "A"c AndAlso c <= "Z"c, Char.ToLowerInvariant(c), c))
        Next
        Return sb.ToString()
    End Function

    Private Shared Function IsWord(t As Tok, ParamArray words As String()) As Boolean
        If t Is Nothing OrElse t.Kind <> TK.Word Then Return False
        For Each w As String In words
            If String.Equals(t.Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Private Shared Function IsName(t As Tok, name As String) As Boolean
        Return t IsNot Nothing AndAlso (t.Kind = TK.Word OrElse t.Kind = TK.Quoted) AndAlso String.Equals(IdentName(t), name, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function IsSym(t As Tok, s As String) As Boolean
        Return t IsNot Nothing AndAlso t.Kind = TK.Sym AndAlso t.Text = s
    End Function

    ' Index of the next token that is not space, from i on; -1 at the end.
    Private Shared Function NextSig(list As List(Of Tok), i As Integer) As Integer
        While i < list.Count
            If list(i).Kind <> TK.Space Then Return i
            i += 1
        End While
        Return -1
    End Function

    ' The last token before i that is not space.
    Private Shared Function PrevSig(list As List(Of Tok), i As Integer) As Tok
        For k As Integer = i - 1 To 0 Step -1
            If list(k).Kind <> TK.Space Then Return list(k)
        Next
        Return Nothing
    End Function

    Private Shared Function IsTempName(t As Tok) As Boolean
        Return t IsNot Nothing AndAlso t.Kind = TK.Word AndAlso t.Text.StartsWith("#")
    End Function

    Private Shared Function At(list As List(Of Tok), i As Integer) As Tok
        Return If(i >= 0 AndAlso i < list.Count, list(i), Nothing)
    End Function

    ' Index of the ")" that closes the "(" at open, or -1.
    Private Shared Function MatchParen(list As List(Of Tok), open As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = open To list.Count - 1
            If IsSym(list(i), "(") Then depth += 1
            If IsSym(list(i), ")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Return -1
    End Function

    ' The tokens between "(" at open and its ")" at close, split at top-level commas.
    Private Shared Function SplitArgs(list As List(Of Tok), open As Integer, close As Integer) As List(Of List(Of Tok))
        Dim args As New List(Of List(Of Tok))()
        Dim cur As New List(Of Tok)()
        Dim depth As Integer = 0
        For i As Integer = open + 1 To close - 1
            Dim t As Tok = list(i)
            If IsSym(t, "(") Then depth += 1
            If IsSym(t, ")") Then depth -= 1
            If depth = 0 AndAlso IsSym(t, ",") Then
                args.Add(cur)
                cur = New List(Of Tok)()
            Else
                cur.Add(t)
            End If
        Next
        args.Add(cur)
        Return args
    End Function

    ' ---------------------------------------------------------------- passes

    Private Function TranslateTokens(source As List(Of Tok)) As String
        Dim list As New List(Of Tok)(source)
        RewriteCteUpdate(list)
        StripPrefixesAndHints(list)
        RewriteOutputInto(list)
        Dim tableAt As Integer = NextSig(list, NextSig(list, 0) + 1)
        If IsWord(At(list, NextSig(list, 0)), "CREATE") AndAlso IsWord(At(list, tableAt), "TABLE") Then
            CreateTable(list)
            If IsTempName(At(list, NextSig(list, tableAt + 1))) Then list.Insert(tableAt, New Tok(TK.Raw, "TEMP "))
        End If
        RewriteFunctions(list)
        RewriteCaseLiterals(list)
        RewriteTimeLiterals(list)
        RewriteTop(list)
        StringAliases(list)
        Return Emit(list)
    End Function

    ' The tokens as text: bracketed names and #temp names quoted as PostgreSQL folds them.
    Private Shared Function Emit(list As List(Of Tok)) As String
        Dim sb As New StringBuilder()
        For Each t As Tok In list
            If t.Kind = TK.Quoted OrElse t.Kind = TK.Word AndAlso t.Text.StartsWith("#") Then
                sb.Append(""""c).Append(FoldName(IdentName(t)).Replace("""", """""")).Append(""""c)
            Else
                sb.Append(t.Text)
            End If
        Next
        Return sb.ToString()
    End Function

    ' db.dbo.x, db..x and dbo.x lose their prefixes; WITH (NOLOCK) and (NOLOCK) go; GETDATE() and ISNULL
    ' become PostgreSQL's; DELETE gets its FROM and INSERT its INTO.
    Private Shared Sub StripPrefixesAndHints(list As List(Of Tok))
        Dim i As Integer = 0
        While i < list.Count
            Dim t As Tok = list(i)
            Dim named As Boolean = t.Kind = TK.Word OrElse t.Kind = TK.Quoted
            Dim prevIsDot As Boolean = i > 0 AndAlso IsSym(list(i - 1), ".")
            If named AndAlso Not prevIsDot AndAlso IsSym(At(list, i + 1), ".") AndAlso IsName(At(list, i + 2), "dbo") AndAlso IsSym(At(list, i + 3), ".") Then
                list.RemoveRange(i, 4)
                Continue While
            End If
            If named AndAlso Not prevIsDot AndAlso IsSym(At(list, i + 1), ".") AndAlso IsSym(At(list, i + 2), ".") Then
                list.RemoveRange(i, 3)
                Continue While
            End If
            If Not prevIsDot AndAlso IsName(t, "dbo") AndAlso IsSym(At(list, i + 1), ".") Then
                list.RemoveRange(i, 2)
                Continue While
            End If
            If IsWord(t, "WITH") OrElse IsSym(t, "(") Then
                Dim open As Integer = If(IsSym(t, "("), i, NextSig(list, i + 1))
                Dim hint As Integer = NextSig(list, open + 1)
                Dim close As Integer = NextSig(list, hint + 1)
                If open > 0 AndAlso IsSym(At(list, open), "(") AndAlso IsWord(At(list, hint), "NOLOCK") AndAlso IsSym(At(list, close), ")") Then
                    list.RemoveRange(i, close - i + 1)
                    list.Insert(i, New Tok(TK.Space, " "))
                    Continue While
                End If
            End If
            If IsWord(t, "GETDATE") AndAlso Not prevIsDot Then
                Dim open As Integer = NextSig(list, i + 1)
                Dim close As Integer = NextSig(list, open + 1)
                If IsSym(At(list, open), "(") AndAlso IsSym(At(list, close), ")") Then
                    list.RemoveRange(i, close - i + 1)
                    list.Insert(i, New Tok(TK.Raw, "LOCALTIMESTAMP(3)"))
                End If
            ElseIf t.Kind = TK.Var AndAlso t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                list(i) = New Tok(TK.Raw, "tsql_scope_identity()")
            ElseIf IsWord(t, "REPLICATE", "ISDATE", "SCOPE_IDENTITY") AndAlso IsSym(At(list, NextSig(list, i + 1)), "(") Then
                list(i) = New Tok(TK.Word, If(IsWord(t, "REPLICATE"), "repeat", "tsql_" & t.Text.ToLowerInvariant()))
            ElseIf IsWord(t, "INTO") AndAlso IsTempName(At(list, NextSig(list, i + 1))) AndAlso Not IsWord(PrevSig(list, i), "INSERT") Then
                list.Insert(i + 1, New Tok(TK.Raw, " TEMP"))
                i += 1
            ElseIf IsWord(t, "DELETE") AndAlso Not IsWord(At(list, NextSig(list, i + 1)), "FROM", "TOP") Then
                list.Insert(i + 1, New Tok(TK.Raw, " FROM"))
            ElseIf IsWord(t, "INSERT") AndAlso Not IsWord(At(list, NextSig(list, i + 1)), "INTO") Then
                list.Insert(i + 1, New Tok(TK.Raw, " INTO"))
            End If
            i += 1
        End While
    End Sub

    Private Function Render(tokens As List(Of Tok)) As String
        Return "(" & TranslateTokens(tokens).Trim() & ")"
    End Function

    ' CONVERT, CAST, DATEDIFF, DATEADD and COUNT, with their arguments translated first.
    Private Sub RewriteFunctions(list As List(Of Tok))
        Dim i As Integer = 0
        While i < list.Count
            Dim t As Tok = list(i)
            Dim open As Integer = NextSig(list, i + 1)
            If IsWord(t, "CONVERT", "CAST", "DATEDIFF", "DATEADD", "DATEPART", "LEN", "ISNULL", "COUNT") AndAlso IsSym(At(list, open), "(") AndAlso Not (i > 0 AndAlso IsSym(list(i - 1), ".")) Then
                Dim close As Integer = MatchParen(list, open)
                If close < 0 Then Exit While
                Dim args As List(Of List(Of Tok)) = SplitArgs(list, open, close)
                Dim text As String = Nothing
                Select Case t.Text.ToUpperInvariant()
                    Case "CONVERT" : If args.Count >= 2 Then text = ConvertCall(args)
                    Case "CAST" : text = CastCall(list, open, close)
                    Case "COUNT"
                        If Not IsWord(At(list, NextSig(list, close + 1)), "OVER") Then text = "CAST(count" & Render(list.GetRange(open + 1, close - open - 1)) & " AS integer)"
                    Case "DATEDIFF" : If args.Count = 3 Then text = DateDiffCall(TypeText(args(0)).ToLowerInvariant(), Render(args(1)), Render(args(2)))
                    Case "DATEADD" : If args.Count = 3 Then text = DateAddCall(TypeText(args(0)).ToLowerInvariant(), Render(args(1)), Render(args(2)))
                    Case "DATEPART" : If args.Count = 2 Then text = DatePartCall(TypeText(args(0)).ToLowerInvariant(), Render(args(1)))
                    Case "LEN" : text = "length(rtrim(CAST(" & Render(args(0)) & " AS text)))"
                    Case "ISNULL"
                        ' The result has the first value's type, as in T-SQL: ISNULL(text, -1) gives '-1'.
                        Dim number As Decimal
                        Dim fallback As String = Render(args(1))
                        If Decimal.TryParse(TypeText(args(1)), number) Then fallback = "tsql_implicit('" & TypeText(args(1)) & "', " & Render(args(0)) & ")"
                        If args.Count = 2 Then text = "COALESCE(" & Render(args(0)) & ", " & fallback & ")"
                End Select
                If text IsNot Nothing Then
                    list.RemoveRange(i, close - i + 1)
                    list.Insert(i, New Tok(TK.Raw, text))
                End If
            End If
            i += 1
        End While
    End Sub

    Private Shared Function TypeText(tokens As List(Of Tok)) As String
        Dim sb As New StringBuilder()
        For Each t As Tok In tokens
            If t.Kind <> TK.Space Then sb.Append(If(t.Kind = TK.Quoted, IdentName(t), t.Text))
        Next
        Return sb.ToString()
    End Function

    ' A T-SQL type name as PostgreSQL's.
    Public Shared Function MapType(tsqlType As String) As String
        Dim s As String = tsqlType.Trim().ToLowerInvariant()
        Dim baseName As String = s
        Dim args As String = ""
        Dim p As Integer = s.IndexOf("("c)
        If p >= 0 Then
            baseName = s.Substring(0, p).Trim()
            args = s.Substring(p)
        End If
        Select Case baseName
            Case "int", "integer" : Return "integer"
            Case "bigint" : Return "bigint"
            Case "smallint", "tinyint" : Return "smallint"
            Case "bit" : Return "boolean"
            Case "decimal", "numeric" : Return "numeric" & args
            Case "money" : Return "numeric(19,4)"
            Case "smallmoney" : Return "numeric(10,4)"
            Case "float" : Return "double precision"
            Case "real" : Return "real"
            Case "datetime", "datetime2", "smalldatetime" : Return "timestamp(3)"
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "char", "nchar" : Return "char" & args
            Case "varchar", "nvarchar", "sysname"
                Return If(args = "" OrElse args.Contains("max"), "varchar", "varchar" & args)
            Case "text", "ntext" : Return "text"
            Case "image", "varbinary", "binary" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
            Case Else : Return tsqlType
        End Select
    End Function

    ' The to_char pattern of a CONVERT style for dates.
    Private Shared Function DateStyle(style As Integer) As String
        Select Case style
            Case 120, 20 : Return "YYYY-MM-DD HH24:MI:SS"
            Case 121, 21 : Return "YYYY-MM-DD HH24:MI:SS.MS"
            Case 126 : Return "YYYY-MM-DD""T""HH24:MI:SS.MS"
            Case 23 : Return "YYYY-MM-DD"
            Case 112 : Return "YYYYMMDD"
            Case 111 : Return "YYYY/MM/DD"
            Case 102 : Return "YYYY.MM.DD"
            Case 101 : Return "MM/DD/YYYY"
            Case 103 : Return "DD/MM/YYYY"
            Case 108, 8, 24 : Return "HH24:MI:SS"
            Case 114 : Return "HH24:MI:SS:MS"
            Case Else : Return Nothing
        End Select
    End Function

    Private Function ConvertCall(args As List(Of List(Of Tok))) As String
        Dim tsqlType As String = TypeText(args(0))
        Dim value As String = Render(args(1))
        Dim pgType As String = MapType(tsqlType)
        If args.Count >= 3 AndAlso pgType.StartsWith("varchar") OrElse args.Count >= 3 AndAlso pgType.StartsWith("char") Then
            Dim style As Integer
            If Integer.TryParse(TypeText(args(2)), style) AndAlso DateStyle(style) IsNot Nothing Then
                Dim text As String = "to_char(" & value & "::timestamp, '" & DateStyle(style).Replace("'", "''") & "')"
                Dim p As Integer = pgType.IndexOf("("c)
                If p > 0 Then text = "left(" & text & ", " & pgType.Substring(p + 1).TrimEnd(")"c) & ")"
                Return text
            End If
        End If
        Return "CAST(" & value & " AS " & pgType & ")"
    End Function

    ' CAST(x AS type): the type after the last top-level AS is mapped.
    Private Function CastCall(list As List(Of Tok), open As Integer, close As Integer) As String
        Dim depth As Integer = 0
        Dim asAt As Integer = -1
        For i As Integer = open + 1 To close - 1
            If IsSym(list(i), "(") Then depth += 1
            If IsSym(list(i), ")") Then depth -= 1
            If depth = 0 AndAlso IsWord(list(i), "AS") Then asAt = i
        Next
        If asAt < 0 Then Return Nothing
        Dim value As List(Of Tok) = list.GetRange(open + 1, asAt - open - 1)
        Dim tsqlType As List(Of Tok) = list.GetRange(asAt + 1, close - asAt - 1)
        Return "CAST(" & Render(value) & " AS " & MapType(TypeText(tsqlType)) & ")"
    End Function

    Private Shared Function DatePart(part As String) As String
        Select Case part
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "week", "wk", "ww" : Return "week"
            Case "day", "dd", "d", "dayofyear", "dy", "y", "weekday", "dw", "w" : Return "day"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            Case Else : Throw New FormatException("'" & part & "' is not a recognized datediff/dateadd option.")
        End Select
    End Function

    ' DATEDIFF counts the boundaries of the part crossed between the two values, as T-SQL does.
    Private Shared Function DateDiffCall(part As String, a As String, b As String) As String
        Dim ta As String = a & "::timestamp"
        Dim tb As String = b & "::timestamp"
        Select Case DatePart(part)
            Case "year" : Return "CAST(extract(year from " & tb & ") - extract(year from " & ta & ") AS integer)"
            Case "quarter" : Return "CAST((extract(year from " & tb & ") - extract(year from " & ta & ")) * 4 + extract(quarter from " & tb & ") - extract(quarter from " & ta & ") AS integer)"
            Case "month" : Return "CAST((extract(year from " & tb & ") - extract(year from " & ta & ")) * 12 + extract(month from " & tb & ") - extract(month from " & ta & ") AS integer)"
            Case "week" : Return "CAST(floor((" & b & "::date - date '1899-12-31') / 7.0) - floor((" & a & "::date - date '1899-12-31') / 7.0) AS integer)"
            Case "day" : Return "(" & b & "::date - " & a & "::date)"
            Case "hour" : Return "CAST(floor(extract(epoch from " & tb & ") / 3600) - floor(extract(epoch from " & ta & ") / 3600) AS integer)"
            Case "minute" : Return "CAST(floor(extract(epoch from " & tb & ") / 60) - floor(extract(epoch from " & ta & ") / 60) AS integer)"
            Case "second" : Return "CAST(floor(extract(epoch from " & tb & ")) - floor(extract(epoch from " & ta & ")) AS integer)"
            Case Else : Return "CAST(floor(extract(epoch from " & tb & ") * 1000) - floor(extract(epoch from " & ta & ") * 1000) AS integer)"
        End Select
    End Function

    ' DATEPART: weekday counts from Sunday = 1 as SQL Server's default DATEFIRST does.
    Private Shared Function DatePartCall(part As String, d As String) As String
        Select Case part
            Case "weekday", "dw", "w" : Return "(CAST(extract(dow from " & d & "::timestamp) AS integer) + 1)"
            Case "dayofyear", "dy", "y" : Return "CAST(extract(doy from " & d & "::timestamp) AS integer)"
            Case "millisecond", "ms" : Return "(CAST(floor(extract(milliseconds from " & d & "::timestamp)) AS integer) % 1000)"
        End Select
        Return "CAST(floor(extract(" & DatePart(part) & " from " & d & "::timestamp)) AS integer)"
    End Function

    Private Shared Function DateAddCall(part As String, n As String, d As String) As String
        Dim unit As String
        Select Case DatePart(part)
            Case "year" : unit = "1 year"
            Case "quarter" : unit = "3 month"
            Case "month" : unit = "1 month"
            Case "week" : unit = "7 day"
            Case "day" : unit = "1 day"
            Case "hour" : unit = "1 hour"
            Case "minute" : unit = "1 minute"
            Case "second" : unit = "1 second"
            Case Else : unit = "1 millisecond"
        End Select
        Return "(" & d & "::timestamp + " & n & " * interval '" & unit & "')"
    End Function

    ' SELECT [DISTINCT] TOP n ... becomes SELECT [DISTINCT] ... LIMIT n at the end of that SELECT; a
    ' SELECT that is one part of a UNION is put in parentheses with its LIMIT.
    Private Shared Sub RewriteTop(list As List(Of Tok))
        For i As Integer = list.Count - 1 To 0 Step -1
            If Not IsWord(list(i), "SELECT") Then Continue For
            Dim topAt As Integer = NextSig(list, i + 1)
            If IsWord(At(list, topAt), "DISTINCT", "ALL") Then topAt = NextSig(list, topAt + 1)
            If Not IsWord(At(list, topAt), "TOP") Then Continue For
            Dim countAt As Integer = NextSig(list, topAt + 1)
            Dim countEnd As Integer
            Dim count As String
            If IsSym(At(list, countAt), "(") Then
                countEnd = MatchParen(list, countAt)
                If countEnd < 0 Then Continue For
                count = TypeText(list.GetRange(countAt, countEnd - countAt + 1))
            ElseIf At(list, countAt) IsNot Nothing AndAlso list(countAt).Kind = TK.Num Then
                countEnd = countAt
                count = list(countAt).Text
            Else
                Continue For
            End If
            list.RemoveRange(topAt, countEnd - topAt + 1)
            Dim depth As Integer = 0
            Dim e As Integer = topAt
            Dim inUnion As Boolean = False
            While e < list.Count
                If IsSym(list(e), "(") Then depth += 1
                If IsSym(list(e), ")") Then
                    If depth = 0 Then Exit While
                    depth -= 1
                End If
                If depth = 0 AndAlso IsWord(list(e), "UNION", "EXCEPT", "INTERSECT") Then
                    inUnion = True
                    Exit While
                End If
                e += 1
            End While
            Dim before As Integer = i - 1
            While before >= 0 AndAlso list(before).Kind = TK.Space : before -= 1 : End While
            If before >= 0 AndAlso IsWord(list(before), "UNION", "ALL", "EXCEPT", "INTERSECT") Then inUnion = True
            list.Insert(e, New Tok(TK.Raw, " LIMIT " & count & If(inUnion, ") ", " ")))
            If inUnion Then list.Insert(i, New Tok(TK.Raw, "("))
        Next
    End Sub

    ' x AS 'alias': the string literal becomes a quoted name; AS '' leaves the column unnamed.
    Private Sub StringAliases(list As List(Of Tok))
        For i As Integer = 0 To list.Count - 1
            If list(i).Kind <> TK.Str OrElse Not IsWord(PrevSig(list, i), "AS") Then Continue For
            Dim name As String = list(i).Text.Substring(1, Math.Max(0, list(i).Text.Length - 2)).Replace("''", "'")
            If name = "" Then
                list(i) = New Tok(TK.Space, " ")
                list(list.FindLastIndex(i, Function(x) IsWord(x, "AS"))) = New Tok(TK.Space, " ")
                Continue For
            End If
            m_batchNames(FoldName(name)) = name
            list(i) = New Tok(TK.Quoted, "[" & name.Replace("]", "]]") & "]")
        Next
    End Sub

    ' CASE whose results mix a text literal with other values: SQL Server gives the CASE the other
    ' values' type and converts the literal only when its branch is taken, so the literal becomes
    ' tsql_implicit(literal, other value), converted to the other value's type when it runs.
    Private Shared Sub RewriteCaseLiterals(list As List(Of Tok))
        For i As Integer = list.Count - 1 To 0 Step -1
            If Not IsWord(list(i), "CASE") Then Continue For
            Dim results As New List(Of List(Of Tok))()
            Dim literals As New List(Of Integer)()
            Dim model As String = Nothing
            Dim depth As Integer = 0
            Dim start As Integer = -1
            For j As Integer = i + 1 To list.Count - 1
                Dim t As Tok = list(j)
                If IsSym(t, "(") OrElse IsWord(t, "CASE") Then depth += 1
                If IsSym(t, ")") Then depth -= 1
                If depth = 0 AndAlso start >= 0 AndAlso IsWord(t, "WHEN", "ELSE", "END") Then
                    Dim sig As List(Of Integer) = Enumerable.Range(start, j - start).Where(Function(x) list(x).Kind <> TK.Space).ToList()
                    Dim inner As String = If(sig.Count = 1 AndAlso list(sig(0)).Kind = TK.Str, list(sig(0)).Text.Trim("'"c), Nothing)
                    Dim number As Decimal
                    If inner IsNot Nothing AndAlso Not Decimal.TryParse(inner, number) Then
                        literals.Add(sig(0))
                    ElseIf inner Is Nothing AndAlso model Is Nothing AndAlso Not (sig.Count = 1 AndAlso IsWord(list(sig(0)), "NULL")) Then
                        model = Emit(list.GetRange(start, j - start))
                    End If
                    start = -1
                End If
                If depth = 0 AndAlso IsWord(t, "THEN", "ELSE") Then start = j + 1
                If IsWord(t, "END") Then
                    If depth = 0 Then Exit For
                    depth -= 1
                End If
            Next
            If model Is Nothing Then Continue For
            For Each k As Integer In literals
                list(k) = New Tok(TK.Raw, "tsql_implicit(" & list(k).Text & ", " & model.Trim() & ")")
            Next
        Next
    End Sub

    ' x >= '', x < ' 23:59:59', x BETWEEN '' AND '...': SQL Server reads an empty or time-only text as a
    ' datetime of 1900-01-01, so such a literal compared with x becomes tsql_implicit(literal, x).
    Private Shared Sub RewriteTimeLiterals(list As List(Of Tok))
        For i As Integer = 0 To list.Count - 1
            If list(i).Kind <> TK.Str OrElse Not TimeOnly.IsMatch(list(i).Text) Then Continue For
            Dim opAt As Integer = LastSig(list, i - 1)
            If opAt < 0 OrElse Not (IsWord(list(opAt), "BETWEEN", "AND") OrElse list(opAt).Kind = TK.Sym AndAlso "=|<>|!=|<|>|<=|>=".Split("|"c).Contains(list(opAt).Text)) Then Continue For
            If IsWord(list(opAt), "AND") Then
                Dim betweenAt As Integer = LastSig(list, LastSig(list, opAt - 1) - 1)
                If Not IsWord(At(list, betweenAt), "BETWEEN") Then Continue For
                opAt = betweenAt
            End If
            Dim operandEnd As Integer = LastSig(list, opAt - 1)
            Dim operandStart As Integer = operandEnd
            If IsSym(At(list, operandEnd), ")") Then
                Dim depth As Integer = 0
                For k As Integer = operandEnd To 0 Step -1
                    If IsSym(list(k), ")") Then depth += 1
                    If IsSym(list(k), "(") Then depth -= 1
                    If depth = 0 Then operandStart = k : Exit For
                Next
                Dim nameAt As Integer = LastSig(list, operandStart - 1)
                If nameAt >= 0 AndAlso list(nameAt).Kind = TK.Word AndAlso Not IsWord(list(nameAt), "AND", "OR", "WHERE", "NOT", "ON") Then operandStart = nameAt
            ElseIf operandEnd < 0 OrElse list(operandEnd).Kind = TK.Sym OrElse list(operandEnd).Kind = TK.Str Then
                Continue For
            End If
            While operandStart >= 2 AndAlso IsSym(list(operandStart - 1), ".") AndAlso (list(operandStart - 2).Kind = TK.Word OrElse list(operandStart - 2).Kind = TK.Quoted)
                operandStart -= 2
            End While
            list(i) = New Tok(TK.Raw, "tsql_implicit(" & list(i).Text & ", " & Emit(list.GetRange(operandStart, operandEnd - operandStart + 1)) & ")")
        Next
    End Sub

    Private Shared ReadOnly TimeOnly As New Text.RegularExpressions.Regex("^'\s*(\d{1,2}:\d{2}(:\d{2}(\.\d+)?)?)?\s*'$")

    ' The index of the last token at or before i that is not space; -1 if none.
    Private Shared Function LastSig(list As List(Of Tok), i As Integer) As Integer
        While i >= 0 AndAlso list(i).Kind = TK.Space : i -= 1 : End While
        Return i
    End Function

    ' WITH t AS (SELECT * FROM x [WHERE c]) UPDATE t SET ... [WHERE w] becomes UPDATE x SET ... WHERE (c) AND (w).
    Private Shared Sub RewriteCteUpdate(list As List(Of Tok))
        Dim withAt As Integer = NextSig(list, 0)
        Dim nameAt As Integer = NextSig(list, withAt + 1)
        Dim asAt As Integer = NextSig(list, nameAt + 1)
        Dim open As Integer = NextSig(list, asAt + 1)
        If Not IsWord(At(list, withAt), "WITH") OrElse Not IsWord(At(list, asAt), "AS") OrElse Not IsSym(At(list, open), "(") Then Return
        Dim close As Integer = MatchParen(list, open)
        Dim updateAt As Integer = NextSig(list, close + 1)
        Dim targetAt As Integer = NextSig(list, updateAt + 1)
        Dim selectAt As Integer = NextSig(list, open + 1)
        Dim starAt As Integer = NextSig(list, selectAt + 1)
        Dim fromAt As Integer = NextSig(list, starAt + 1)
        If close < 0 OrElse Not IsWord(At(list, updateAt), "UPDATE") OrElse Not IsName(At(list, targetAt), IdentName(list(nameAt))) OrElse
            Not IsWord(At(list, selectAt), "SELECT") OrElse Not IsSym(At(list, starAt), "*") OrElse Not IsWord(At(list, fromAt), "FROM") Then Return
        Dim whereAt As Integer = list.FindIndex(fromAt, close - fromAt, Function(x) IsWord(x, "WHERE"))
        Dim source As List(Of Tok) = list.GetRange(fromAt + 1, If(whereAt < 0, close, whereAt) - fromAt - 1)
        Dim rest As List(Of Tok) = list.GetRange(targetAt + 1, list.Count - targetAt - 1)
        If whereAt >= 0 Then
            Dim condition As List(Of Tok) = list.GetRange(whereAt + 1, close - whereAt - 1)
            Dim depth As Integer = 0
            Dim restWhere As Integer = -1
            For k As Integer = 0 To rest.Count - 1
                If IsSym(rest(k), "(") Then depth += 1
                If IsSym(rest(k), ")") Then depth -= 1
                If depth = 0 AndAlso IsWord(rest(k), "WHERE") Then restWhere = k : Exit For
            Next
            Dim joined As New List(Of Tok) From {New Tok(TK.Raw, " WHERE (")}
            joined.AddRange(condition)
            If restWhere >= 0 Then
                joined.Add(New Tok(TK.Raw, ") AND ("))
                joined.AddRange(rest.GetRange(restWhere + 1, rest.Count - restWhere - 1))
                rest.RemoveRange(restWhere, rest.Count - restWhere)
            End If
            joined.Add(New Tok(TK.Raw, ")"))
            rest.AddRange(joined)
        End If
        list.Clear()
        list.Add(New Tok(TK.Word, "UPDATE"))
        list.AddRange(source)
        list.AddRange(rest)
    End Sub

    ' DELETE FROM x OUTPUT deleted.*, ... INTO y WHERE c becomes
    ' WITH deleted AS (DELETE FROM x WHERE c RETURNING *) INSERT INTO y SELECT deleted.*, ... FROM deleted.
    Private Shared Sub RewriteOutputInto(list As List(Of Tok))
        Dim outputAt As Integer = list.FindIndex(Function(x) IsWord(x, "OUTPUT"))
        If Not IsWord(At(list, NextSig(list, 0)), "DELETE") OrElse outputAt < 0 Then Return
        Dim intoAt As Integer = list.FindIndex(outputAt, Function(x) IsWord(x, "INTO"))
        If intoAt < 0 Then Return
        Dim whereAt As Integer = list.FindIndex(intoAt, Function(x) IsWord(x, "WHERE"))
        If whereAt < 0 Then whereAt = list.Count
        Dim rewritten As New List(Of Tok) From {New Tok(TK.Raw, "WITH deleted AS (")}
        rewritten.AddRange(list.GetRange(0, outputAt))
        rewritten.AddRange(list.GetRange(whereAt, list.Count - whereAt))
        rewritten.Add(New Tok(TK.Raw, " RETURNING *) INSERT INTO"))
        rewritten.AddRange(list.GetRange(intoAt + 1, whereAt - intoAt - 1))
        rewritten.Add(New Tok(TK.Raw, " SELECT"))
        rewritten.AddRange(list.GetRange(outputAt + 1, intoAt - outputAt - 1))
        rewritten.Add(New Tok(TK.Raw, " FROM deleted"))
        list.Clear()
        list.AddRange(rewritten)
    End Sub

    ' CREATE TABLE: each column's T-SQL type becomes PostgreSQL's, IDENTITY(1,1) an identity column,
    ' CLUSTERED/NONCLUSTERED and ON [PRIMARY] go.
    Private Shared Sub CreateTable(list As List(Of Tok))
        Dim open As Integer = -1
        For k As Integer = 0 To list.Count - 1
            If IsSym(list(k), "(") Then open = k : Exit For
        Next
        If open < 0 Then Return
        Dim close As Integer = MatchParen(list, open)
        If close < 0 Then Return
        list.RemoveRange(close + 1, list.Count - close - 1)
        Dim defs As List(Of List(Of Tok)) = SplitArgs(list, open, close)
        Dim out As New List(Of Tok)()
        For d As Integer = 0 To defs.Count - 1
            Dim def As List(Of Tok) = defs(d).Where(Function(t) Not IsWord(t, "CLUSTERED", "NONCLUSTERED")).ToList()
            If d > 0 Then out.Add(New Tok(TK.Sym, ","))
            Dim nameAt As Integer = NextSig(def, 0)
            If IsWord(At(def, nameAt), "CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                out.AddRange(def)
                Continue For
            End If
            Dim typeAt As Integer = NextSig(def, nameAt + 1)
            Dim typeEnd As Integer = typeAt
            Dim argsAt As Integer = NextSig(def, typeAt + 1)
            If IsSym(At(def, argsAt), "(") Then typeEnd = MatchParen(def, argsAt)
            out.AddRange(def.GetRange(0, typeAt))
            out.Add(New Tok(TK.Raw, MapType(TypeText(def.GetRange(typeAt, typeEnd - typeAt + 1)))))
            Dim k2 As Integer = typeEnd + 1
            While k2 < def.Count
                If IsWord(def(k2), "IDENTITY") Then
                    Dim p As Integer = NextSig(def, k2 + 1)
                    If IsSym(At(def, p), "(") Then k2 = MatchParen(def, p)
                    out.Add(New Tok(TK.Raw, "GENERATED BY DEFAULT AS IDENTITY"))
                Else
                    out.Add(def(k2))
                End If
                k2 += 1
            End While
        Next
        list.RemoveRange(open + 1, close - open - 1)
        list.InsertRange(open + 1, out)
    End Sub

End Class

' One statement of a translated batch: its PostgreSQL text (Nothing for a mark), its kind ("" for a
' statement that runs, or IF, ELSE, BEGIN, END) and the variables its last row sets.
Public Class TsqlStatement
    Public ReadOnly Kind As String
    Public ReadOnly Sql As String
    Public ReadOnly Assign As String()

    Public Sub New(kind As String, sql As String, ParamArray assign As String())
        Me.Kind = kind
        Me.Sql = sql
        Me.Assign = assign
    End Sub
End Class

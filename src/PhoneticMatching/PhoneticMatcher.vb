' Two strings are compared by a letter-by-letter phonetic code. ToPhoneticCode removes every
' occurrence of one resource string from the text and lowercases it. It then passes each remaining
' character to MapCharacter and joins the results. MatchesPhonetically encodes both strings and
' looks for the search string, or its code, inside either the source text or the source code. It
' also reports through a ByRef flag whether the source failed to begin with the literal search
' text. The module holds no state, so calls may come in any order.
Namespace PhoneticMatching
Module PhoneticMatcher

    ' Check If Text Is Contained

    Public Function MatchesPhonetically(ByVal SourceText As String, ByVal SearchText As String, ByRef InexactMatch As Integer) As Object
        Dim Code_FirstU As String
        Dim Code_FirstL As String
        ' Both sides pass through the same encoding, so they can be compared code to code as well
        ' as text to code.
        Code_FirstL = ToPhoneticCode(SourceText)
        Code_FirstU = ToPhoneticCode(SearchText)
        ' The search side uses its raw text instead of its code when the two lengths are equal.
        ' This only compares lengths, so the raw text is used even when the mapped characters
        ' differ. A search whose code grew or shrank, for example through the removed substring or
        ' multi-character mappings, keeps its encoded form.
        If Len(SearchText) = Len(Code_FirstU) Then Code_FirstU = SearchText
        ' A one-character needle is too weak to match anywhere, so it must appear at position 0.
        ' With needle "x", a source beginning "ax" fails here, even though it would pass the
        ' longer-needle branch.
        If Code_FirstU.Length = 1 Then
            ' Or is not short-circuiting in VB, so both IndexOf calls always run. The match may be
            ' in the raw source or in the source code.
            If (SourceText.IndexOf(Code_FirstU) = 0 Or Code_FirstL.IndexOf(Code_FirstU) = 0) Then
                ' Mid returns the whole string when it is shorter than the requested length. A
                ' source shorter than SearchText therefore cannot equal it, and the match is
                ' marked inexact. The empty Then branch means nothing happens when either string
                ' begins with the literal search text.
                If Mid(SourceText, 1, SearchText.Length) = SearchText Or Mid(Code_FirstL, 1, SearchText.Length) = SearchText Then Else InexactMatch = 1
                Return True
            End If
        Else
            ' Longer needles may match at any offset. The inexact test below still checks only the
            ' start, so a hit in the middle of the source always sets the flag.
            If (SourceText.IndexOf(Code_FirstU) >= 0 Or Code_FirstL.IndexOf(Code_FirstU) >= 0) Then
                If Mid(SourceText, 1, SearchText.Length) = SearchText Or Mid(Code_FirstL, 1, SearchText.Length) = SearchText Then Else InexactMatch = 1
                Return True
            End If
        End If
        ' Reached when neither the raw source nor its code contains the needle in the required
        ' position.
        Return False
    End Function

    ''' <summary>
    ''' The output length is the sum of the mapped lengths, not the input length, because
    ''' MapCharacter may return a string of any length.
    ''' </summary>
    Public Function ToPhoneticCode(ByVal Text As String) As String
        Dim Code_C As Integer
        Dim Code_1 As String
        Dim Code_Return As String = ""
        ' The removal runs before ToLower, so it matches against the original casing. A
        ' differently cased occurrence survives, is lowercased, and is then mapped.
        Dim Code_New As String = Text.Replace(StringTable.StringTable.GetResourceString(1392428), "").ToLower
        Code_C = Code_New.Length
        ' The count is fixed before the loop. Each pass removes exactly one leading character, so
        ' the loop ends with Code_New empty, and Substring(1) on a one-character string gives an
        ' empty string rather than throwing.
        For Code_I = 0 To Code_C - 1
            Code_1 = Code_New.Substring(0, 1)
            Code_New = Code_New.Substring(1)
            ' The mapped pieces are joined in source order, so position in the code follows
            ' position in the cleaned text.
            Code_Return = Code_Return & MapCharacter(Code_1)
        Next
        Return Code_Return
    End Function

    ''' <summary>
    ''' Maps one character by walking a fixed chain, and the first test that passes decides the
    ''' result. Twelve ordinal Equals checks come first, so they take priority over any range that
    ''' would also contain the same character. Twenty-eight range tests follow, and the last step is
    ''' a lowercase fallback.
    ''' </summary>
    Private Function MapCharacter(ByVal Text As String) As String
        ' String.Equals here is an ordinal comparison, so only an exact character match selects
        ' this branch.
        If Text.Equals(StringTable.StringTable.GetResourceString(1392434)) Then
            Return StringTable.StringTable.GetResourceString(1392440)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392448)) Then
            Return StringTable.StringTable.GetResourceString(1392454)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392462)) Then
            Return StringTable.StringTable.GetResourceString(1392468)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392476)) Then
            Return StringTable.StringTable.GetResourceString(1392482)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392490)) Then
            Return StringTable.StringTable.GetResourceString(1392496)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392504)) Then
            Return StringTable.StringTable.GetResourceString(1392510)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392518)) Then
            Return StringTable.StringTable.GetResourceString(1392524)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392532)) Then
            Return StringTable.StringTable.GetResourceString(1392538)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392546)) Then
            Return StringTable.StringTable.GetResourceString(1392552)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392560)) Then
            Return StringTable.StringTable.GetResourceString(1392566)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392574)) Then
            Return StringTable.StringTable.GetResourceString(1392580)
        ElseIf Text.Equals(StringTable.StringTable.GetResourceString(1392588)) Then
            Return StringTable.StringTable.GetResourceString(1392594)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392602)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392608)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392614)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392620)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392626)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392632)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392638)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392644)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392650)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392656)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392662)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392668)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392674)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392680)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392686)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392692)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392698)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392704)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392710)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392716)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392722)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392728)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392734)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392740)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392746)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392752)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392758)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392764)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392770)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392776)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392782)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392788)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392794)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392800)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392806)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392812)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392818)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392824)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392830)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392836)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392842)) <= 0 Then
            Return StringTable.StringTable.GetResourceString(1392850)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392856)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392862)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392868)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392874)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392880)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392886)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392892)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392898)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392904)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392910)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392916)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392922)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392928)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392934)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392940)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392946)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392952)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392958)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392964)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392970)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392976)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1392982)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1392988)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1392994)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393000)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393006)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1393012)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393018)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393024)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1393030)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393036)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393042)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1393048)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393054)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393060)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1393066)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393072)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393078)) < 0 Then
            Return StringTable.StringTable.GetResourceString(1393084)
        ElseIf Text.CompareTo(StringTable.StringTable.GetResourceString(1393090)) >= 0 AndAlso Text.CompareTo(StringTable.StringTable.GetResourceString(1393096)) <= 0 Then
            Return StringTable.StringTable.GetResourceString(1393104)
        Else
            ' Characters that match no test are returned lowercased. Input from ToPhoneticCode is
            ' already lowercase, so on that path such characters come back unchanged.
            Return Text.ToLower
        End If
    End Function

End Module
End Namespace

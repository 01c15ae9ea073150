Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports System.Net
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ScriptTools
Module Helpers

    ''' <summary>
    ''' Initial consonants in syllable order, so a jamo's index here is its initial index (0 to 18).
    ''' ComposeSyllable multiplies that index by 588, and DecomposeToArray checks single-jamo input
    ''' against this string.
    ''' </summary>
    Private ChoseongJamo As String = "ㄱㄲㄴㄷㄸㄹㅁㅂㅃㅅㅆㅇㅈㅉㅊㅋㅌㅍㅎ"
    ''' <summary>
    ''' Medial vowels in syllable order, so a jamo's index is its medial index (0 to 20).
    ''' ComposeSyllable multiplies it by 28, and DecomposeToArray uses it to tell whether a lone
    ''' jamo is a vowel.
    ''' </summary>
    Private JungseongJamo As String = "ㅏㅐㅑㅒㅓㅔㅕㅖㅗㅘㅙㅚㅛㅜㅝㅞㅟㅠㅡㅢㅣ"
    ''' <summary>
    ''' Final consonants in syllable order, without the "no final" slot that the Jongseong array in
    ''' DecomposeToArray has at index 0. ComposeSyllable therefore adds 1 to an index found here.
    ''' </summary>
    Private JongseongJamo As String = "ㄱㄲㄳㄴㄵㄶㄷㄹㄺㄻㄼㄽㄾㄿㅀㅁㅂㅄㅅㅆㅇㅈㅊㅋㅌㅍㅎ"

    ''' <summary>
    ''' Binds the ANSI export of the URL moniker download call. A return of 0 (S_OK) means the file
    ''' was written. DownloadWithUrlMon is the only caller and passes 0 for the caller and callback
    ''' pointers.
    ''' </summary>
    <DllImport("urlmon", EntryPoint:="URLDownloadToFileA")> Private Function URLDownloadToFile( _
             ByVal pCaller As UInteger, ByVal szURL As String, _
             ByVal szFileName As String, ByVal dwReserved As UInteger, _
             ByVal lpfnCB As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' Gives the first syllable's initial, medial and final from DecomposeToArray through the ByRef
    ''' arguments. When fewer than three parts come back (a lone consonant, or a character that is
    ''' not Hangul), the whole input goes to Cho and the other two are cleared.
    ''' </summary>
    Public Sub SplitJamo(ByVal StrHangul As String, ByRef Cho As String, ByRef Jung As String, ByRef Jong As String)

        Dim HanBundle() As String = DecomposeToArray(StrHangul)

        ' Multi-syllable input still yields three or more parts, but only elements 0 to 2 are
        ' read, so only the first syllable is split.
        If HanBundle.Length < 3 Then
            Cho = StrHangul
            Jung = ""
            Jong = ""
        Else
            Cho = HanBundle(0)
            Jung = HanBundle(1)
            Jong = HanBundle(2)
        End If

    End Sub

    ''' <summary>
    ''' Builds a string of initial consonants, one per input character, by running SplitJamo on each
    ''' character and keeping only Cho. For example, "한글" gives "ㅎㄱ". Characters that are not Hangul
    ''' pass through unchanged because SplitJamo puts the whole character into Cho. A lone vowel
    ''' jamo gives an empty Cho, so it drops out.
    ''' </summary>
    Public Function DecomposeHangul(ByVal StrHangul As String) As String

        Dim Cho As String = "" '초성
        Dim Jung As String = "" '중성
        Dim Jong As String = "" '종성

        Dim HanLength As Integer = StrHangul.Length

        Dim i As Integer 'Loop용

        Dim Buffer As String ' Iteration마다 담을 값

        Dim ResultHangul As String
        ResultHangul = ""

        For i = 0 To HanLength - 1

            Buffer = StrHangul.Substring(i, 1)

            SplitJamo(Buffer, Cho, Jung, Jong)

            ResultHangul += Cho
        Next

        Return ResultHangul

    End Function

    ''' <summary>
    ''' Splits each precomposed syllable into its initial, medial and final using the standard
    ''' Unicode arithmetic. A syllable's code minus 44032 equals initial*588 + medial*28 + final.
    ''' Each syllable adds three entries, the final being "" when absent. Characters outside the
    ''' syllable block are skipped unless the compatibility-jamo rules below apply.
    ''' </summary>
    Public Function DecomposeToArray(ByVal Hangul As String) As Array

        Dim Choseong() As String
        Dim Jungseong() As String
        Dim Jongseong() As String

        Choseong = New String(18) {"ㄱ", "ㄲ", "ㄴ", "ㄷ", "ㄸ", "ㄹ", "ㅁ", "ㅂ", "ㅃ", "ㅅ", "ㅆ", "ㅇ", "ㅈ", "ㅉ", "ㅊ", "ㅋ", "ㅌ", "ㅍ", "ㅎ"}
        Jungseong = New String(20) {"ㅏ", "ㅐ", "ㅑ", "ㅒ", "ㅓ", "ㅔ", "ㅕ", "ㅖ", "ㅗ", "ㅘ", "ㅙ", "ㅚ", "ㅛ", "ㅜ", "ㅝ", "ㅞ", "ㅟ", "ㅠ", "ㅡ", "ㅢ", "ㅣ"}
        ' Index 0 is "" so that a remainder of 0 (no final consonant) maps to an empty string. The
        ' other 27 entries line up with JongseongJamo shifted by one.
        Jongseong = New String(27) {"", "ㄱ", "ㄲ", "ㄳ", "ㄴ", "ㄵ", "ㄶ", "ㄷ", "ㄹ", "ㄺ", "ㄻ", "ㄼ", "ㄽ", "ㄾ", "ㄿ", "ㅀ", "ㅁ", "ㅂ", "ㅄ", "ㅅ", "ㅆ", "ㅇ", "ㅈ", "ㅊ", "ㅋ", "ㅌ", "ㅍ", "ㅎ"}

        Dim JanjaArray As New ArrayList

        Dim UnicodeValue As Integer = 0
        Dim ChoseongValue As Integer = 0
        Dim BaseValue As Integer = 0
        Dim JungseongValue As Integer = 0
        Dim JongseongValue As Integer = 0

        Dim i As Integer
        Dim Max As Integer

        Max = Hangul.Length

        For i = 0 To Max - 1


            ' Each character is converted to its UTF-16 code value and then checked against the
            ' syllable range 44032 to 55203.
            UnicodeValue = AscW(Hangul.Substring(i, 1))

            '값 확인하기

            If UnicodeValue >= 44032 And UnicodeValue <= 55203 Then

                ' Worked example for "한" (54620): the offset is 10588, 10588 \ 588 = 18 (ㅎ), the
                ' remainder is 4, 4 \ 28 = 0 (ㅏ) and 4 Mod 28 = 4 (ㄴ).
                UnicodeValue = UnicodeValue - 44032
                '1. 뺑오프셋.

                ChoseongValue = UnicodeValue \ 588
                '2-1. 초성분리 뺑오프셋 값을 모음갯수588 로 나누어주면 거기 초성에 해당하는게 나온다.

                BaseValue = UnicodeValue Mod 588
                '2-2. 기본값 나머지를 구하면 초성을 제외한 기본값이 나온다.

                JungseongValue = BaseValue \ 28
                '3-1. 중성분리 기본값을 자음28 로 나누어주면 거기 중성에 해당하는게 나온다.

                JongseongValue = BaseValue Mod 28
                '3-2. 종성분리 나머지를 구하면 종성에 해당하는게 나온다.

                JanjaArray.Add(Choseong(ChoseongValue))
                JanjaArray.Add(Jungseong(JungseongValue))
                JanjaArray.Add(Jongseong(JongseongValue))

            End If

            ' A compatibility consonant in the range 12593 to 12622 is added as a single
            ' character, not as a three-part group. That is why a lone consonant gives a
            ' one-element result.
            If UnicodeValue >= 12593 And UnicodeValue <= 12622 Then
                '배열에 담기는 하되 자음으로 그대로 담는다.
                JanjaArray.Add(ChrW(UnicodeValue))
            End If


        Next

        ' Fallback for input that produced nothing. The whole input string is searched in the jamo
        ' strings, so a lone vowel becomes {"", vowel, ""}. An empty input matches at index 0 of
        ' ChoseongJamo and yields three empty strings. Other characters that are not Hangul leave
        ' the list empty.
        If JanjaArray.Count = 0 Then
            If ChoseongJamo.IndexOf(Hangul) <> -1 Then
                JanjaArray.Add(Hangul)
                JanjaArray.Add("")
                JanjaArray.Add("")
            ElseIf JungseongJamo.IndexOf(Hangul) <> -1 Then
                JanjaArray.Add("")
                JanjaArray.Add(Hangul)
                JanjaArray.Add("")
            End If
        End If

        Dim Janja() As String = Nothing

        ' A single entry is copied into a one-element String array. Any other count, including
        ' zero, goes through ToArray, so callers can get an empty array.
        If JanjaArray.Count = 1 Then
            ReDim Janja(0)
            Janja(0) = JanjaArray(0).ToString
        Else
            Janja = JanjaArray.ToArray(GetType(String))
        End If

        Return Janja

    End Function

    ''' <summary>
    ''' Reverses DecomposeToArray for one syllable: 44032 + initial*588 + medial*28 + final index.
    ''' Example: ㅎ,ㅏ,ㄴ gives 18*588 + 0 + (3+1) = 10588, and 44032 + 10588 is "한". An empty Jong
    ''' leaves JongCode at 0, which means no final consonant.
    ''' </summary>
    Public Function ComposeSyllable(ByVal Cho As String, ByVal Jung As String, ByVal Jong As String) As String
        '초성,중성,종성 약자만 넣어주면 조합된 음절 돌려준다

        Dim ResultHangul As String
        Dim BaseCode As Integer
        Dim ChoCode As Integer
        Dim JungCode As Integer
        Dim JongCode As Integer

        ChoCode = ChoseongJamo.IndexOf(Cho) * 588
        JungCode = JungseongJamo.IndexOf(Jung) * 28
        If Jong <> "" Then JongCode = JongseongJamo.IndexOf(Jong) + 1

        BaseCode = 44032
        ResultHangul = ChrW(BaseCode + ChoCode + JungCode + JongCode).ToString

        Return ResultHangul

    End Function

    ''' <summary>
    ''' Returns True when the medial part (element 1) of the character's decomposition is a listed
    ''' jamo. Any precomposed syllable therefore returns True, because its medial is always a vowel.
    ''' Input that is not exactly one character returns False by default.
    ''' </summary>
    Public Function IsVowelJamo(ByVal UnitChar As String) As Boolean

        Dim HanList As String = "ㄱㄲㄳㄴㄵㄶㄷㄸㄹㄺㄻㄼㄽㄾㄿㅀㅁㅂㅃㅄㅅㅆㅇㅈㅉㅊㅋㅌㅍㅎㅏㅐㅑㅒㅓㅔㅕㅖㅗㅘㅙㅚㅛㅜㅝㅞㅟㅠㅡㅢㅣ"
        Dim ChoJungJongArray() As String

        If UnitChar.Length = 1 Then

            ChoJungJongArray = DecomposeToArray(UnitChar)

            UnitChar = ChoJungJongArray(1)

            If HanList.IndexOf(UnitChar) <> -1 Then
                IsVowelJamo = True
            End If
        End If

    End Function
    ''' <summary>
    ''' Converts degrees to radians for HaversineDistance.
    ''' </summary>
    Private Function ToRadian(ByVal theta As Double) As Double

        Return theta * Math.PI / 180
    End Function

    ''' <summary>
    ''' Splits a 25-character fixed-width value into a 5-character head and a 20-character tail and
    ''' joins them as "head - tail". Leading spaces are trimmed from the head, which becomes "N/A"
    ''' if nothing is left. Trailing zeros are trimmed from the tail, always keeping at least one
    ''' character. Example: "  12A" &amp; "345" followed by 17 zeros gives "12A - 345". Any other
    ''' length is returned as text unchanged.
    ''' </summary>
    Public Function ParseCoordinateText(ByVal Str) As Object


        ' Concatenating with "" turns Nothing into an empty string, so a null input returns ""
        ' instead of failing in Len.
        If Len(Str & "") <> 25 Then
            Return Str & ""
        End If

        Dim k, m
        m = Mid(Str, 1, 5)
        k = Mid(Str, 6, 20)

        Do While Mid(m, 1, 1) = " "
            m = Mid(m, 2)
        Loop

        If m = "" Then m = "N/A"

        Do While Len(k) > 1 And Mid(k, Len(k), 1) = "0"
            k = Mid(k, 1, Len(k) - 1)
        Loop

        ParseCoordinateText = m & " - " & k

    End Function

    ' 두 좌표 문자열 간의 거리를 정수 m 단위 문자열로 반환
    Public Function FormatDistance(ByVal latitude1 As String, ByVal longitude1 As String, ByVal latitude2 As String, ByVal longitude2 As String) As String

        ' Each coordinate goes through ParseCoordinateText and is then converted implicitly to
        ' Double for HaversineDistance. Fix truncates toward zero, so 1234.9 m is returned as
        ' "1234".
        Dim strDistance As String = "" & Fix(HaversineDistance(ParseCoordinateText(latitude1), ParseCoordinateText(longitude1), ParseCoordinateText(latitude2), ParseCoordinateText(longitude2)))
        Return strDistance

    End Function

    ' 주어진 좌표 간의 거리를 구하는 함수' 단위는 m입니다. 
    Public Function HaversineDistance(ByVal latitude1 As Double, ByVal longitude1 As Double, ByVal latitude2 As Double, ByVal longitude2 As Double) As Double


        ' All four inputs are converted to radians before the haversine terms, because Math.Sin
        ' and Math.Cos work in radians.
        Dim dLat1 As Double = ToRadian(latitude1)
        Dim dLon1 As Double = ToRadian(longitude1)
        Dim dLat2 As Double = ToRadian(latitude2)
        Dim dLon2 As Double = ToRadian(longitude2)
        Dim dLon_cal As Double = dLon2 - dLon1
        Dim dLat_cal As Double = dLat2 - dLat1
        Dim a As Double = (Math.Pow(Math.Sin(dLat_cal / 2), 2)) + _
            (Math.Cos(dLat1) * Math.Cos(dLat2) * Math.Pow(Math.Sin(dLon_cal / 2), 2))

        ' The central angle 2*atan2(√a, √(1−a)) is multiplied by a 6376.5 km radius and then by
        ' 1000, so the result is in metres. Identical points give a = 0 and therefore 0.
        Return 2 * 6376.5 * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a)) * 1000

    End Function

    ''' <summary>
    ''' Returns the Sunday on or before the given date. Weekday with Sunday as the first day gives 1
    ''' to 7, and going back weeks−1 days lands on Sunday. For example, a Wednesday is 4, so the
    ''' code goes back 3 days. A string that CDate cannot parse gives "".
    ''' </summary>
    Public Function GetWeekStartDate(ByVal datestring As String) As String

        Dim dt As DateTime
        Dim weeks As Integer
        Dim FirstDay As String

        Try
            dt = CDate(datestring)
        Catch ex As Exception
            Return ""
        End Try

        weeks = Weekday(dt, FirstDayOfWeek.Sunday)
        ' The first 10 characters of the culture-formatted DateTime are kept, so the date part of
        ' the output follows the current culture's date format.
        FirstDay = dt.AddDays(-1 * weeks + 1).ToString().Substring(0, 10) 'string 'yyyy-MM-dd'     
        Return FirstDay

    End Function
    ''' <summary>
    ''' Rebuilds fixed-width text from a "head - tail" value, roughly the reverse of
    ''' ParseCoordinateText. The head is cut to 5 characters and the tail to 20, padded with spaces,
    ''' and both are joined with no separator. Input with no " - " marker is returned as is, and an
    ''' empty or null input gives "".
    ''' </summary>
    Public Function ShortenAroundMarker(ByVal Str)

        If ("" & Str) = "" Then Return ""

        Dim i As Integer

        i = InStr(Str, " - ", vbBinaryCompare)

        If i < 1 Then
            Return Str
        End If

        Dim K1 As String
        Dim K2 As String

        K1 = Mid(Str, 1, i - 1)
        ' Mid starts at the character after the space, so K2 begins with the "-" of the marker.
        K2 = Mid(Str, i + 1)

        If Len(K1) > 5 Then K1 = Mid(K1, 1, 5)
        If Len(K2) > 20 Then K2 = Mid(K2, 1, 20)

        Dim Result As String

        ' Prefixing "-" and taking from Length−4 keeps the last five characters. A 5-character
        ' head "ABCDE" becomes "-ABCDE" and then "ABCDE", while a 4-character head "ABCD" becomes
        ' "-ABCD" with the dash kept.
        Result = "-" & K1
        K1 = Mid(Result, Result.Length - 4)
        ' Two spaces are appended before cutting to 20 so that a short tail is padded on the
        ' right. Tails of 20 or more characters are simply cut.
        Result = K2 & "  "
        K2 = Mid(Result, 1, 20)

        Return K1 & K2

    End Function

    Public Function DownloadPage(ByVal URL As String, ByVal Encoding As System.Text.Encoding) As String

        Dim Buffer As String

        Dim sUrl As String = URL

        If sUrl.IndexOf("http://", System.StringComparison.InvariantCultureIgnoreCase) < 0 Then sUrl = "http://" & sUrl

        Dim re As System.Net.WebRequest = System.Net.WebRequest.Create(sUrl)

        Try
            Dim res As System.Net.WebResponse = re.GetResponse
            Dim sr As New System.IO.StreamReader(res.GetResponseStream, Encoding)
            Buffer = sr.ReadToEnd
            sr.Close()
            Return Buffer
        Catch ex As System.Net.WebException
        End Try
        Return ""

    End Function

    ''' <summary>
    ''' Sends the trimmed, URL-encoded keyword to an autocomplete endpoint and pulls one suggestion
    ''' out of the raw JSON text without a parser. It takes what follows the first "sVal" marker,
    ''' with every "sVal" removed, up to the next "," quote sequence. If either marker is missing it
    ''' returns "". ResolveDownloadLinks uses this as its fallback lookup.
    ''' </summary>
    Public Function FetchFirstResult(ByVal strKeyword As String) As String

        Dim I As Integer

        Dim strURL As String
        strURL = "http://ac.naver.com/ac?q_enc=UTF-8&t_koreng=1&st=100&r_format=json&r_enc=UTF-8&r_lt=100&m=1&q=" & System.Web.HttpUtility.UrlEncode(strKeyword.Trim)

        Dim Buffer As String

        Buffer = DownloadPage(strURL, System.Text.Encoding.UTF8)
        I = Buffer.IndexOf("sVal")

        If I < 0 Then Return ""
        Buffer = Buffer.Substring(I).Replace("sVal", "")

        I = Buffer.IndexOf(""",""")
        If I < 0 Then Return ""
        Buffer = Buffer.Substring(0, I)
        Return Buffer.Trim

    End Function

    ''' <summary>
    ''' Downloads text with WebClient decoded as UTF-8. Any exception gives "", so a failed download
    ''' looks the same as an empty page. The return type is unspecified, so callers receive an
    ''' Object holding the string.
    ''' </summary>
    Public Function DownloadText(ByVal Url As String)

        Dim Downloader As WebClient = New WebClient()
        Downloader.Encoding = System.Text.Encoding.UTF8

        Try
            Dim Buffer As String
            Buffer = Downloader.DownloadString(Url)
            Return Buffer
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the text between the first &lt;key&gt; and the first &lt;/key&gt;, with CDATA
    ''' markers removed anywhere in it. Example: key "a" in "&lt;a&gt;x&lt;/a&gt;" starts at 0, the
    ''' value begins at 0+1+2 = 3, and its length is 4−3 = 1, giving "x". A missing tag, or a close
    ''' tag before the open tag, gives "". Tags with attributes are not matched.
    ''' </summary>
    Public Function ExtractBetween(ByVal xmlString As String, ByVal xmlKey As String)

        Dim start As Integer
        Dim [end] As Integer

        start = xmlString.IndexOf("<" & xmlKey & ">")
        If start < 0 Then Return ""

        [end] = xmlString.IndexOf("</" & xmlKey & ">")
        If [end] < 0 Then Return ""
        If [end] <= start Then Return ""

        Dim xmlValue As String
        xmlValue = xmlString.Substring((start + xmlKey.Length + 2), ([end] - (start + xmlKey.Length + 2)))

        xmlValue = xmlValue.Replace("<![CDATA[", "").Replace("]]>", "") 'string 처리

        Return xmlValue
    End Function

    ''' <summary>
    ''' These fields are shared by every Excel helper below. OpenWorkbook sets them, bExcelOpen says
    ''' whether they are usable, and CloseExcel clears the flag. Only one workbook, and only its
    ''' first sheet, is handled at a time.
    ''' </summary>
    Private ExelAppNaviApp As Excel.Application
    Private ExelWork As Excel.Workbook
    Private ExelSheet As Excel.Worksheet
    Private bExcelOpen As Boolean
    Private ExelRange As Excel.Range

    ''' <summary>
    ''' Closes all workbooks with alerts turned off, so unsaved changes are dropped without a
    ''' prompt, and then quits Excel. Calling it when nothing is open does nothing.
    ''' </summary>
    Public Sub CloseExcel()
        If bExcelOpen Then
            ExelAppNaviApp.Application.DisplayAlerts = False
            ExelAppNaviApp.Workbooks.Close()
            ExelAppNaviApp.Application.DisplayAlerts = True
            ExelAppNaviApp.Quit()
            bExcelOpen = False
        End If
    End Sub
    ''' <summary>
    ''' Starts a fresh Excel instance, opens the file and selects sheet 1 (Excel collections are
    ''' 1-based). Any workbook already open is closed first. On failure a message is shown, False is
    ''' returned and bExcelOpen stays False, so the cell helpers keep refusing to work.
    ''' </summary>
    Public Function OpenWorkbook(ByVal strPath As String) As Boolean

        If bExcelOpen Then Call CloseExcel()

        Try
            ExelAppNaviApp = New Excel.ApplicationClass
            ExelWork = ExelAppNaviApp.Workbooks.Open(strPath)
            ExelSheet = ExelWork.Sheets(1)
        Catch ex As Exception
            MessageBox.Show("엑셀파일이 열려있지않습니다.")
            Return False
        End Try

        bExcelOpen = True

        Return True

    End Function


    ''' <summary>
    ''' Reports the row and column counts of the sheet's used range. The used range need not start
    ''' at A1, so these are its size and not the last row or column index. When no workbook is open,
    ''' both are set to 0.
    ''' </summary>
    Public Sub GetUsedDimensions(ByRef iRow As Integer, ByRef iCol As Integer)

        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            iRow = 0 : iCol = 0
            Exit Sub
        End If

        ' The sheet's used range is read as one range so that its row and column counts can be
        ' taken together.
        Dim rg As Excel.Range = ExelSheet.UsedRange

        iRow = rg.Rows.Count
        iCol = rg.Columns.Count

    End Sub


    ''' <summary>
    ''' Reads a cell by 1-based row and column as text. An empty cell has a null Value, so ToString
    ''' throws and the Catch turns that into "", the same result as any other read error.
    ''' </summary>
    Public Function ReadCell(ByVal iRow As Integer, ByVal iCol As Integer) As String


        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            Return ""
        End If

        Dim Value As String

        Try
            Value = ExelSheet.Cells(iRow, iCol).Value.ToString
        Catch ex As Exception
            Return ""
        End Try

        Return Value

    End Function

    ''' <summary>
    ''' Writes a string into a 1-based cell. Returns False and shows a message when no workbook is
    ''' open or Excel rejects the write.
    ''' </summary>
    Public Function WriteCell(ByVal iRow As Integer, ByVal iCol As Integer, ByVal strValue As String) As Boolean

        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            Return False
        End If

        Try
            ExelSheet.Cells(iRow, iCol).Value = strValue
        Catch ex As Exception
            MessageBox.Show("엑셀 데이타 쓰기중 오류가 발생하였습니다.")
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Makes the hidden Excel instance visible so its print preview can be seen, then hides it
    ''' again.
    ''' </summary>
    Public Sub PrintPreview2()

        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            Exit Sub
        End If

        ExelAppNaviApp.Visible = True
        ExelWork.PrintPreview()
        ExelAppNaviApp.Visible = False

    End Sub

    ''' <summary>
    ''' Prints the whole workbook with default settings, making Excel visible while the call runs.
    ''' </summary>
    Public Sub PrintWorkbook()

        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            Exit Sub
        End If

        ExelAppNaviApp.Visible = True

        ExelWork.PrintOutEx()

        ExelAppNaviApp.Visible = False

    End Sub

    ''' <summary>
    ''' Passes an empty path, which SaveWorkbookAs treats as "save in place".
    ''' </summary>
    Public Sub SaveCurrent()

        SaveWorkbookAs("")

    End Sub

    ''' <summary>
    ''' Saves to the current file when strPath is empty, otherwise saves as strPath. Alerts are off
    ''' around the save, so Excel's prompts, such as asking to overwrite an existing file, are
    ''' suppressed. Alerts are restored afterwards.
    ''' </summary>
    Public Sub SaveWorkbookAs(ByVal strPath As String)

        If Not bExcelOpen Then
            MessageBox.Show("열려있는 엑셀파일이 없습니다.")
            Exit Sub
        End If

        ExelAppNaviApp.Application.DisplayAlerts = False

        If strPath = "" Then
            ExelWork.Save()
        Else
            ExelWork.SaveAs(strPath, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)
        End If

        ExelAppNaviApp.Application.DisplayAlerts = True


    End Sub


    ' Outer Border, Inner Border 같은 색으로 셋팅
    Public Function DrawBlackBorders(ByVal iRowStart As Integer, ByVal iColStart As Integer, ByVal iRowEnd As Integer, ByVal iColEnd As Integer)

        ' Draws all four outer edges and both inside grids in black with weight code 2.
        Return DrawBorders(iRowStart, iColStart, iRowEnd, iColEnd, Color.Black, 2, 1, 1, 1, 1, _
                          1, 1)

    End Function

    ' Outer Border, Inner Border 같은 색으로 셋팅
    Public Function DrawBorders(ByVal iRowStart As Integer, ByVal iColStart As Integer, ByVal iRowEnd As Integer, ByVal iColEnd As Integer, _
                                        ByVal myColor As System.Drawing.Color, ByVal myWeight As Integer, _
                                        ByVal Left As Integer, ByVal Up As Integer, _
                                        ByVal Down As Integer, ByVal Right As Integer, _
                                        ByVal InsideH As Integer, ByVal InsideV As Integer)

        Dim wght As Excel.XlBorderWeight

        Select Case myWeight
            ' 가는선
            Case 1
                wght = Excel.XlBorderWeight.xlThin
                ' 얄팍한 검은 볼드
            Case 2
                wght = -4138
                ' 얄팍한 검은 볼드
            Case 3
                wght = Excel.XlBorderWeight.xlMedium
                ' 검은볼드
            Case 4
                wght = Excel.XlBorderWeight.xlThick
            Case Else
                wght = -4138
        End Select


        Dim rg As Excel.Range

        ' The range is built from two corner cells, so the start and end may be given in either
        ' order.
        rg = ExelSheet.Range(ExelSheet.Cells(iRowStart, iColStart), ExelSheet.Cells(iRowEnd, iColEnd))

        With rg

            If Left <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlEdgeLeft)
                    ' ToOle turns the .NET Color into the BGR integer that Excel's Color property
                    ' expects.
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If

            If Up <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlEdgeTop)
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If

            If Down <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlEdgeBottom)
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If

            If Right <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlEdgeRight)
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If

            If InsideH <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlInsideHorizontal)
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If

            If InsideV <> 0 Then
                With .Borders(Excel.XlBordersIndex.xlInsideVertical)
                    .Color = System.Drawing.ColorTranslator.ToOle(myColor)
                    .Weight = wght
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .TintAndShade = 0
                End With
            End If
        End With

        Return True
    End Function
    ''' <summary>
    ''' Takes a cell position and an alignment string and does nothing with them.
    ''' </summary>
    Public Sub Placeholder(ByVal iRowStart As Integer, ByVal iColStart As Integer, ByVal strAlign As String)

    End Sub

    ''' <summary>
    ''' Sets the font color of a 1-based rectangle of cells. Like DrawBorders, it depends on
    ''' ExelSheet having been set by OpenWorkbook.
    ''' </summary>
    Public Function SetFontColor(ByVal iRowStart As Integer, ByVal iColStart As Integer, _
                                    ByVal iRowEnd As Integer, ByVal iColEnd As Integer, ByVal myColor As System.Drawing.Color)


        Dim Rg As Excel.Range
        Rg = ExelSheet.Range(ExelSheet.Cells(iRowStart, iColStart), ExelSheet.Cells(iRowEnd, iColEnd))

        Rg.Font.Color = ColorTranslator.ToOle(myColor)

        Return True

    End Function

    ''' <summary>
    ''' Sets the interior fill color of a 1-based rectangle of cells, with the same reliance on
    ''' ExelSheet as SetFontColor.
    ''' </summary>
    Public Function SetFillColor(ByVal iRowStart As Integer, ByVal iColStart As Integer, _
                                        ByVal iRowEnd As Integer, ByVal iColEnd As Integer, ByVal myColor As System.Drawing.Color)

        Dim Rg As Excel.Range
        Rg = ExelSheet.Range(ExelSheet.Cells(iRowStart, iColStart), ExelSheet.Cells(iRowEnd, iColEnd))

        Rg.Interior.Color = ColorTranslator.ToOle(myColor)

        Return True

    End Function
    ' String형 변수로 File 읽음
    Public Function TryReadText(ByVal strPath As String, ByRef strContent As String, _
        ByVal TextEncoding As System.Text.Encoding) As Boolean

        ' The output is cleared first, so a failed read never leaves stale content in the caller's
        ' variable.
        strContent = ""

        Try
            Dim objFile As StreamReader = New StreamReader(strPath, TextEncoding)

            ' The result is set to True before reading; if ReadToEnd throws, the Catch resets it
            ' to False and clears strContent.
            TryReadText = True
            strContent = objFile.ReadToEnd
            objFile.Close()
        Catch
            strContent = ""
            TryReadText = False
        End Try

    End Function


    ' String 형 변수로 File 읽음 (시스템 기본 인코딩)
    Public Function TryReadFile(ByVal strPath As String, ByRef strContent As String) As Boolean

        ' Reads with the system's default ANSI code page. SelfUpdate reads the downloaded version
        ' file this way.
        Return TryReadText(strPath, strContent, System.Text.Encoding.Default)

    End Function


    ' HTTP DownLoad
    ' 받은 Data를 File로 Save 함
    Public Function DownloadFileWithProgress(ByVal strFilePathAddress As String, ByVal localFilePath As String) As Boolean
        ' Streams the HTTP response to a file in chunks of up to 100001 bytes (New Byte(100000) is
        ' an upper bound). The proxy is set to Nothing, so no proxy is used. Any exception, HTTP
        ' or file, gives False.
        Try
            Dim httpReq As HttpWebRequest = DirectCast(System.Net.WebRequest.Create(strFilePathAddress), HttpWebRequest)
            httpReq.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.2; .NET CLR 1.0.3705; .NET CLR 1.1.4322; .NET CLR 2.0.50727)"
            httpReq.Proxy = Nothing
            Using httpRes As HttpWebResponse = DirectCast(httpReq.GetResponse(), HttpWebResponse)
            Using rssStream As Stream = httpRes.GetResponseStream()
            Dim buf As Byte() = New Byte(100000) {}
            Dim bufSize As Integer = buf.Length
            Dim len As Integer = 0
            Using writeFile As FileStream = New FileStream(localFilePath, FileMode.OpenOrCreate, IO.FileAccess.Write)
            While bufSize > 0
                ' len is reset to 0 after each write, so every read fills the buffer from index 0
                ' and exactly readSize bytes are written. A read of 0 marks the end of the stream.
                Dim readSize As Integer = rssStream.Read(buf, len, bufSize)
                If readSize = 0 Then Exit While
                len = len + readSize
                writeFile.Write(buf, 0, len)
                len = 0
            End While
            rssStream.Close()
            writeFile.Close()
            End Using
            End Using
            End Using
        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Downloads through the URL moniker API. Only a return code of 0 counts as success.
    ''' </summary>
    Private Function DownloadWithUrlMon(ByVal strDownloadAddress As String, ByVal localFilePath As String) As Boolean
        Dim retVal As UInteger = URLDownloadToFile(0, strDownloadAddress, localFilePath, 1, 0)
        If retVal = 0 Then Return True Else Return False
    End Function

    ' HTTP DownLoad
    ' 받은 Data를 File로 Save 함
    ' webClient객체의 DownFile만으로 충분하지만 혹시 바이너리를 보내서 파일을 작성해야하는 경우도 있어서 구현
    Public Function DownloadFile(ByVal strDownloadAddress As String, ByVal localFilePath As String) As Boolean

        ' Downloads over HTTP into a file created or truncated with FileMode.Create, reading in
        ' chunks of up to 100001 bytes. SelfUpdate uses this for both the version file and the new
        ' program.
        Try
            Dim httpReq As HttpWebRequest = DirectCast(System.Net.WebRequest.Create(strDownloadAddress), HttpWebRequest)
            httpReq.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.2; .NET CLR 1.0.3705; .NET CLR 1.1.4322; .NET CLR 2.0.50727)"
            httpReq.Proxy = Nothing
            Using httpRes As HttpWebResponse = DirectCast(httpReq.GetResponse(), HttpWebResponse)
            Using rssStream As Stream = httpRes.GetResponseStream()
            Dim buf As Byte() = New Byte(100000) {}
            Dim bufSize As Integer = buf.Length
            Dim len As Integer = 0
            Using writeFile As FileStream = New FileStream(localFilePath, FileMode.Create, IO.FileAccess.Write)
            While bufSize > 0
                Dim readSize As Integer = rssStream.Read(buf, len, bufSize)
                If readSize = 0 Then Exit While
                len = len + readSize
                writeFile.Write(buf, 0, len)
                len = 0
            End While
            rssStream.Close()
            writeFile.Close()
            End Using
            End Using
            End Using
        Catch Ex As Exception

            ' The error is sorted by its message text. A 401 or "unauthorized" shows a credentials
            ' message and gives up. Every other failure retries once through DownloadWithUrlMon,
            ' whose result becomes the return value.
            Dim errMsg As String = Ex.Message

            If errMsg.IndexOf("401") >= 0 Or errMsg.ToLower.IndexOf("unauthorized") >= 0 Then
                MessageBox.Show("AWS 서버 접속정보가 잘못되었습니다")
                Return False
            End If

            Return DownloadWithUrlMon(strDownloadAddress, localFilePath) ' 실패 시 urlmon으로 한번 더 시도
        End Try

        Return True
    End Function

    '**************************************************************************
    ' 두 문자열(버전 정보)이 다른지 확인
    '
    ' Input : Left   문자열
    '   : Right   문자열
    '
    ' Return : True : 다른 내용
    '   : False : 같은 내용
    '**************************************************************************
    Private Function IsDifferentText(ByVal left As String, ByVal right As String) As Boolean

        Dim strLeft As String
        Dim strRight As String

        strLeft = left.Trim
        strRight = right.Trim

        If strLeft <> strRight Then
            Return True
        End If

        Return False
    End Function


    ' 현재 실행중인 Application 종료
    Public Sub ExitApplication()

        ' Asks the WinForms loop to exit, pumps pending messages once, and then kills the process.
        ' Termination is forced even if forms or other threads stay alive, and no code after this
        ' call runs.
        System.Windows.Forms.Application.Exit()
        System.Windows.Forms.Application.DoEvents()

        System.Diagnostics.Process.GetCurrentProcess.Kill()

    End Sub


    '**************************************************************************
    ' 문자열 Parsing 함수
    ' Tag 문자열에서 시작하여 End Tag 문자열 전의 문자열 반환
    '
    ' Input : strSource : 분석해야 할 전체 문자열
    '   : StratTag : StratTag 위치에서 Parsing 시작
    '
    ' Return : StartTag 문자열에서 시작하여 End Tag 문자열 전까지의 문자열 반환
    '**************************************************************************
    Public Function ExtractTagValue(ByVal strSource As String, ByVal strTag As String) As String


        Dim start As Integer
        Dim [end] As Integer

        start = strSource.IndexOf(strTag & "=""")
        If start < 0 Then Return ""

        [end] = strSource.IndexOf("""", start + strTag.Length + 2)
        If [end] < 0 Then Return ""

        Dim strResult As String
        Dim StartOffset As Integer

        StartOffset = start + strTag.Length + 2
        strResult = strSource.Substring(StartOffset, [end] - StartOffset)

        Return strResult
    End Function

    ' 2진수 문자열을 Long 값으로 변환
    Public Function BinaryStringToLong(ByVal strSource As String) As Long

        Dim i As Integer
        Dim b As String
        Dim Result As Long = 0
        Dim iMax As Integer = strSource.Length
        For i = 1 To iMax
            b = strSource.Substring(i - 1, 1)
            If b = "1" Then
                Result = (Result * 2) + 1
            Else
                Result = (Result * 2)
            End If
        Next
        Return Result
    End Function

    ' 입력 받은 영문자열의 한글 Return
    Public Function Romanize(ByVal strText As String) As String

        Dim iMax As Integer
        Dim i As Integer
        Dim strOne As String
        Dim strTmp As String
        Dim strBuf As String

        strTmp = ""
        strOne = ""
        strBuf = ""

        iMax = strText.Length
        For i = 1 To iMax
            strBuf = ""
            strOne = strText.Substring(i - 1, 1)
            Select Case (UCase(strOne))
                Case "A"
                    strBuf += "ㅁ"
                Case "Q"
                    strBuf += "ㅂ"
                Case "Z"
                    strBuf += "ㅋ"
                Case "W"
                    strBuf += "ㅈ"
                Case "S"
                    strBuf += "ㄴ"
                Case "X"
                    strBuf += "ㅌ"
                Case "E"
                    strBuf += "ㄷ"
                Case "D"
                    strBuf += "ㅇ"
                Case "C"
                    strBuf += "ㅊ"
                Case "R"
                    strBuf += "ㄱ"
                Case "F"
                    strBuf += "ㄹ"
                Case "V"
                    strBuf += "ㅍ"
                Case "T"
                    strBuf += "ㅅ"
                Case "G"
                    strBuf += "ㅎ"
                Case "B"
                    strBuf += "ㅠ"
                Case "Y"
                    strBuf += "ㅛ"
            End Select
            strTmp += strBuf
        Next

        Return strTmp

    End Function
    ''' <summary>
    ''' Returns the local time with a 24-hour clock, for example 13:05:09 rather than 1:05:09 PM.
    ''' </summary>
    Public Function FormatCurrentTimestamp() As String

        Return String.Format("{0:yyyy-MM-dd HH:mm:ss}", Now)

    End Function

    '**************************************************************************
    ' String to DateTime
    '
    ' Input : nyyyymmdd
    '
    ' Return : DateTime format
    '**************************************************************************
    Public Function ParseCompactDate(ByVal str As String) As DateTime
        Try
            Dim strDate As String
            strDate = str.Substring(0, 4) + "-" + str.Substring(4, 2) + "-" + str.Substring(6, 2)
            Return DateTime.Parse(strDate)
        Catch ex As Exception
            Return Now
        End Try
    End Function

    '\/////////////////////////////////////////////////////////////
    '\/////////////////////////////////////////////////////////////
    ' DateTime to String "yyyy/MM/dd"
    '\/////////////////////////////////////////////////////////////
    '\/////////////////////////////////////////////////////////////
    Public Function FormatDateKorean(ByVal dt As DateTime) As String
        Return String.Format("{0}/{1}/{2}", dt.Year, dt.Month, dt.Day)
    End Function
    ' 요일 한글
    Public Function GetKoreanWeekdayName(ByVal dt As DateTime) As String
        Dim values() = {"일", "월", "화", "수", "목", "금", "토"}
        Return values(Weekday(dt, FirstDayOfWeek.Sunday) - 1)
    End Function

    ''' <summary>
    ''' Reverses UTF-16 code units, so characters made of surrogate pairs come out with their halves
    ''' swapped.
    ''' </summary>
    Public Function ReverseString(ByVal s As String) As String
        Dim ca() As Char = s.ToCharArray()
        Array.Reverse(ca)
        Return New String(ca)
    End Function


    ''' <summary>
    ''' Returns the 1-based FieldPos-th field by repeatedly cutting at the first delimiter and
    ''' trimming. Example: "a,b,c" with "," and field 2 gives "a" on the first pass (leaving "b,c")
    ''' and then "b". FieldPos of 0 or less gives "".
    ''' </summary>
    Public Function GetNthField(ByVal Original As String, ByVal Delimiter As String, ByVal FieldPos As Integer) As String

        Dim Buffer As String
        Dim Pos As Integer
        Dim aStartString As String
        Dim aEndString As String

        Buffer = Original.Trim

        For i As Integer = 1 To FieldPos
            Pos = Buffer.IndexOf(Delimiter)
            ' Pos must be at least 1, so a delimiter at index 0 counts as "no delimiter". The cut
            ' uses Pos + 1, which assumes the delimiter is a single character.
            If Pos >= 1 Then
                aStartString = Buffer.Substring(0, Pos).Trim
                aEndString = Buffer.Substring(Pos + 1).Trim
                Buffer = aEndString
            Else
                If i = 1 Then
                    aStartString = Buffer.Trim
                Else
                    aStartString = ""
                End If
            End If

            If i = FieldPos Then Return aStartString
        Next

        Return ""

    End Function

    '****************************
    ' 이미지를 바이트로 변환하기
    '****************************
    Public Function ImageToJpegBytes(ByRef img As System.Drawing.Image) As Byte()

        Dim result As Byte() = New Byte() {}

        Dim ms As New MemoryStream

        Try
            img.Save(ms, Imaging.ImageFormat.Jpeg)
            result = ms.ToArray
        Catch ex As Exception
            MessageBox.Show("가로 세로 픽셀의 크기는 32767을 초과할 수 없습니다.")
        End Try

        Return result

    End Function

    '******************************
    ' 바이트를 이미지로 변환하기
    '******************************
    Public Function BytesToImage(ByRef strByte() As Byte, ByRef img As System.Drawing.Image) As System.Drawing.Image

        Dim ms As New MemoryStream(strByte, 0, strByte.Length)

        If strByte.Length < 1 Then
            img = New Bitmap(1, 1, Imaging.PixelFormat.Format24bppRgb)
            Return img
        End If

        ' The MemoryStream already wraps strByte, so this write copies the same bytes over
        ' themselves and leaves the position at the end.
        ms.Write(strByte, 0, strByte.Length)

        img = Image.FromStream(ms, True)

        Return img

    End Function

    ' 비율을 유지 하며 image size 조절
    ' Picture Control 의 Image를 가로가 '세로'보다 길면 1 이상, 세로가 '가로'보다 길면 1 이하가 된다. 
    ' paraW : 가로 길이(pixel)
    ' paraH : 세로 길이(pixel)
    ' paraRevers : True = 사진의 가로 세로 길이를 바꿔서 계산함.
    Public Sub FitPictureBox(ByRef pic As PictureBox, ByVal paraW As Integer, ByVal paraH As Integer, _
                          Optional ByVal paraRevers As Boolean = False)
        Dim oldImaRatio As Single
        Dim newImaRatio As Single

        If pic.Image Is Nothing Then Exit Sub

        Dim pic0RateWidth As Long
        Dim pic0RateHeight As Long

        ' Overflow 방지
        If (1L * paraH * paraH * pic.Image.Width * pic.Image.Height) = 0L Then
            MessageBox.Show("이미지 사이즈가 너무 클 수 없습니다.")
            Exit Sub
        End If

        If paraRevers Then
            pic0RateHeight = pic.Image.Height
            pic0RateWidth = pic.Image.Width
        Else
            pic0RateHeight = pic.Image.Width
            pic0RateWidth = pic.Image.Height
        End If

        ' rate 계산 시 형변환이 문제가 되므로 float 형으로 한다.
        oldImaRatio = paraW / paraH
        newImaRatio = pic0RateHeight / pic0RateWidth

        ' Example: a box of 200x100 has ratio 2. An image of 300x100 without paraRevers has ratio
        ' 3, which is not below 2, so Width becomes 200 and Height becomes CInt(200/3) = 67. A
        ' 100x100 image has ratio 1, so Height becomes 100 and Width becomes 100.
        If newImaRatio < oldImaRatio Then
            pic.Height = paraH

            If newImaRatio < 1 Then
                pic.Width = CInt(paraH * newImaRatio)
            Else
                pic.Width = CInt(paraH / newImaRatio)
            End If

        Else
            pic.Width = paraW

            If newImaRatio < 1 Then
                pic.Height = CInt(paraW * newImaRatio)
            Else
                pic.Height = CInt(paraW / newImaRatio)
            End If
        End If

    End Sub

    '***************************
    ' 두 점 사이 거리 구하기
    '***************************
    Public Function Distance2D(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single) As Single
        ' Euclidean distance. Math.Sqrt returns a Double, which is narrowed to Single on return.
        Return Math.Sqrt((x2 - x1) * (x2 - x1) + (y2 - y1) * (y2 - y1))
    End Function

    '*********************************
    ' 점 (ptX, ptY)에서 선분 AB 위의 가장 가까운 점 newX, newY를 구한다.
    '*********************************
    Public Sub ClosestPointOnSegment(ByVal ptAx As Single, ByVal ptAy As Single, ByVal ptBx As Single, ByVal ptBy As Single, _
                                     ByVal ptX As Single, ByVal ptY As Single, _
                                     ByRef newX As Single, ByRef newY As Single)
        Dim bOutside As Boolean = False

        ProjectPointOntoLine(ptX, ptY, ptAx, ptAy, ptBx, ptBy, newX, newY)

        Dim distA As Single
        Dim distB As Single

        ' The axis checks do not depend on which endpoint has the smaller coordinate, so the
        ' segment may run in either direction.
        If ptAx < ptBx Then
            If newX < ptAx Or ptBx < newX Then bOutside = True
        Else
            If newX < ptBx Or ptAx < newX Then bOutside = True
        End If

        If ptAy < ptBy Then
            If newY < ptAy Or ptBy < newY Then bOutside = True
        Else
            If newY < ptBy Or ptAy < newY Then bOutside = True
        End If

        If bOutside Then
            distA = Distance2D(ptX, ptY, ptAx, ptAy)
            distB = Distance2D(ptX, ptY, ptBx, ptBy)
            If distA < distB Then
                newX = ptAx
                newY = ptAy
            Else
                newX = ptBx
                newY = ptBy
            End If
        End If

    End Sub

    '*********************************
    ' 점 (verX, verY)에서 두 점 A, B를 지나는 직선에 내린 수선의 발 newVerticalX, newVerticalY를 구한다.
    '*********************************
    Public Sub ProjectPointOntoLine(ByVal verX As Single, ByVal verY As Single, _
                            ByVal ptAx As Single, ByVal ptAy As Single, ByVal ptBx As Single, ByVal ptBy As Single, _
                            ByRef newVerticalX As Single, ByRef newVerticalY As Single)
        Dim AC As Double
        Dim CD As Double

        Dim Ax As Double
        Dim Ay As Double
        Dim Bx As Double
        Dim By As Double
        Dim X As Double
        Dim Y As Double

        Ax = ptAx
        Ay = ptAy
        Bx = ptBx
        By = ptBy
        X = verX
        Y = verY

        AC = Math.Sqrt((Bx - Ax) ^ 2 + (By - Ay) ^ 2)

        If AC = 0 Then
            newVerticalX = CSng(X)
            newVerticalY = CSng(Y)
        Else
            CD = ((X - Ax) * (Bx - Ax) + (Y - Ay) * (By - Ay)) / (AC ^ 2)

            newVerticalX = CSng(Ax + CD * (Bx - Ax))
            newVerticalY = CSng(Ay + CD * (By - Ay))
        End If

    End Sub

    '****************************************************************************
    '* SET
    ' 0 = Solid
    ' 1 = Dash
    ' 2 = DashDot
    ' 3 = DashDotDot
    ' 4 = Dot
    '****************************************************************************
    Public Function DashStyleToCode(ByVal myStyle As System.Drawing.Drawing2D.DashStyle) As Long

        Select Case myStyle
            Case System.Drawing.Drawing2D.DashStyle.Dash
                Return 1
            Case System.Drawing.Drawing2D.DashStyle.DashDot
                Return 2
            Case System.Drawing.Drawing2D.DashStyle.DashDotDot
                Return 3
            Case System.Drawing.Drawing2D.DashStyle.Dot
                Return 4
            Case Else
                Return 0
        End Select
    End Function

    '****************************************************************************
    '* GET
    '****************************************************************************
    Public Function CodeToDashStyle(ByVal Style As Long) As System.Drawing.Drawing2D.DashStyle

        Select Case Style
            Case 1
                Return System.Drawing.Drawing2D.DashStyle.Dash
            Case 2
                Return System.Drawing.Drawing2D.DashStyle.DashDot
            Case 3
                Return System.Drawing.Drawing2D.DashStyle.DashDotDot
            Case 4
                Return System.Drawing.Drawing2D.DashStyle.Dot
            Case Else
                Return System.Drawing.Drawing2D.DashStyle.Solid
        End Select

    End Function

    ''' <summary>
    ''' Kills every running process whose name is regsvr32. A Kill that fails, for example on a
    ''' process that has already exited or is not accessible, throws to the caller.
    ''' </summary>
    Public Sub KillNamedProcesses()
        Dim P As Process
        For Each P In Process.GetProcessesByName("regsvr32")
            P.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Self-update sequence. It downloads and reads the version file, and stops with False if the
    ''' trimmed text equals strCurrentVersion. Otherwise it renames the running program to its .old
    ''' name, downloads the new program into the original path, starts it and ends this process. A
    ''' failed program download moves the backup back. Because ExitApplication kills the process,
    ''' success never reaches Return True. False therefore means "up to date" as well as "failed".
    ''' </summary>
    Public Function SelfUpdate(ByVal strVersionAddress As String, ByVal strVersionFilePath As String, ByVal strDownloadAddress As String, ByVal strClientProgramPath As String, ByVal strCurrentVersion As String) As Boolean

        Dim strClientBackupProgramPath As String
        Dim strClientNewProgramPath As String

        Try

            strClientNewProgramPath = strClientProgramPath
            ' Two backup names are involved. This delete removes "name.exe.old", while the backup
            ' that is actually used replaces ".exe" with ".old", for example "app.exe" becomes
            ' "app.old".
            File.Delete(strClientProgramPath & ".old")
            strClientBackupProgramPath = strClientProgramPath.Replace(".exe", ".old")

            ' DownLoad Version File
            If DownloadFile(strVersionAddress, strVersionFilePath) = False Then
                Return False
            End If

            ' String형으로 읽어들임
            Dim strVerionFileContents As String

            strVerionFileContents = ""
            If TryReadFile(strVersionFilePath, strVerionFileContents) = False Then
                Return False
            End If

            ' 버전 비교
            If IsDifferentText(strCurrentVersion, strVerionFileContents) = False Then
                Return False
            End If

            ' 구 프로그램 명칭 변경
            File.Delete(strClientBackupProgramPath)
            ' The current program must be moved aside before the download, because DownloadFile
            ' writes to strClientProgramPath itself.
            File.Move(strClientNewProgramPath, strClientBackupProgramPath)
            Dim strNewDownLoadFilePath As String
            strNewDownLoadFilePath = strClientProgramPath

            ' DownLoad New Program
            If DownloadFile(strDownloadAddress, strNewDownLoadFilePath) = False Then
                ' 이전 프로그램 복원
                File.Move(strClientBackupProgramPath, strClientNewProgramPath)
                MessageBox.Show("파일 다운로드에 실패하였습니다. 네트워크 연결 확인 혹은 고객센터에 문의 바랍니다.")
                Return False
            End If

            ' 업데이트 된 프로그램 실행
            Process.Start(strNewDownLoadFilePath, "")
            ' 이전 프로그램 종료
            ExitApplication()

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    '**********************************************************************************
    ' DataGridView의 내용을 CSV 화일로 DownLoad
    ' dgv : 변환시켜야 되는 DataGridView Object
    ' strSaveFilePath : S/ave될 화일 이름
    ' bExec : True = 화일 Save 후 ShellExcute호출하여 Editor호출
    '**********************************************************************************
    Public Sub ExportGridToCsv(ByVal dgv As DataGridView, ByVal strSaveFilePath As String, ByVal bExec As Boolean)

        If strSaveFilePath.IndexOf(".csv") < 0 Then
            MessageBox.Show("잘못된 파일 이름입니다")
            Exit Sub
        End If

        Dim objWrite As StreamWriter
        Try
            objWrite = New StreamWriter(strSaveFilePath, False, System.Text.Encoding.Default)
        Catch e As Exception
            MessageBox.Show("화일 Save중 에러(화일이 열려있는지 확인하세요")
            Exit Sub
        End Try

        Dim iMaxCol As Integer
        Dim i, j As Integer

        iMaxCol = dgv.Columns.Count
        For i = 0 To iMaxCol - 1 Step 1
            ' In headers, "<" and ">" become "[" and "]" inside the quotes.
            objWrite.Write("""" & dgv.Columns(i).HeaderText.ToString.Replace("<", "[").Replace(">", "]") & """,")
        Next
        objWrite.WriteLine()

        Dim strWrite As String

        ' Rows.Count includes the grid's new-row placeholder when adding rows is allowed. Its
        ' Nothing values are written as empty fields.
        For i = 0 To dgv.Rows.Count - 1 Step 1
            For j = 0 To iMaxCol - 1 Step 1
                If dgv.Rows(i).Cells(j).Value Is Nothing Then
                    strWrite = ""
                Else
                    ' In cells only "<" is replaced, the value is trimmed, and commas are turned
                    ' into semicolons when written. Empty values are written as a bare comma with
                    ' no quotes.
                    strWrite = dgv.Rows(i).Cells(j).Value.ToString.Replace("<", "[").Trim
                End If
                If Not strWrite = "" Then
                    objWrite.Write("""" & strWrite.Replace(",", ";") & """,")
                Else
                    objWrite.Write(",")
                End If
            Next
            objWrite.WriteLine()
        Next

        objWrite.Close()

        If bExec Then
            System.Diagnostics.Process.Start(strSaveFilePath)
        End If

    End Sub

    '**********************************************************************************
    ' DataGridView의 내용을 확장자에 따라 CSV 혹은 Tab 구분 화일로 DownLoad
    ' dgv : 변환시켜야 되는 DataGridView Object
    ' strSaveFilePath : S/ave될 화일 이름
    ' bExec : True = 화일 Save 후 ShellExcute호출하여 Editor호출
    '**********************************************************************************
    Public Sub ExportGrid(ByVal dgv As DataGridView, ByVal strSaveFilePath As String, ByVal bExec As Boolean)

        ' Paths containing ".csv" in any case go to the CSV writer. All other paths are written
        ' tab-separated.
        If strSaveFilePath.ToLower.IndexOf(".csv") >= 0 Then
            ExportGridToCsv(dgv, strSaveFilePath, bExec)
        Else
            ExportGridToText(dgv, strSaveFilePath, bExec)
        End If

    End Sub

    '**********************************************************************************
    ' DataGridView의 내용을 Tab 구분 화일로 DownLoad
    ' dgv : 변환시켜야 되는 DataGridView Object
    ' strSaveFilePath : S/ave될 화일 이름
    ' bExec : True = 화일 Save 후 ShellExcute호출하여 Editor호출
    '**********************************************************************************
    Public Sub ExportGridToText(ByVal dgv As DataGridView, ByVal strSaveFilePath As String, ByVal bExec As Boolean)

        Dim objWrite As StreamWriter
        Try
            objWrite = New StreamWriter(strSaveFilePath, False, System.Text.Encoding.Default)
        Catch e As Exception
            MessageBox.Show("화일 Save중 에러(화일이 열려있는지 확인하세요")
            Exit Sub
        End Try

        Dim iMaxCol As Integer
        Dim i, j As Integer

        iMaxCol = dgv.Columns.Count
        For i = 0 To iMaxCol - 1 Step 1
            objWrite.Write(dgv.Columns(i).HeaderText.ToString.Replace("<", "[").Replace(">", "]").Replace("/", "ㅣ").Replace("\", "ㅣ") & vbTab)
        Next
        objWrite.WriteLine()

        Dim strWrite As String

        For i = 0 To dgv.Rows.Count - 1 Step 1
            For j = 0 To iMaxCol - 1 Step 1
                If dgv.Rows(i).Cells(j).Value Is Nothing Then
                    strWrite = ""
                Else
                    strWrite = dgv.Rows(i).Cells(j).Value.ToString.Replace("<", "[").Replace(">", "]").Replace("\", " | ").Replace("/", " | ").Trim
                End If
                If Not strWrite = "" Then
                    objWrite.Write(strWrite & vbTab)
                Else
                    objWrite.Write(vbTab)
                End If
            Next
            objWrite.WriteLine()
        Next

        objWrite.Close()

        If bExec Then
            System.Diagnostics.Process.Start(strSaveFilePath)
        End If

    End Sub

    ' GPS좌표로 변환
    ' 입력 : 일반적으로 주어지는 주소. (cAddr1)
    ' Return :
    ' cLng = 경도
    ' cLat = 위도
    Public Function ResolveDownloadLinks(ByVal cAddr As String, ByRef cLAT As String, ByRef [cLng] As String, Optional ByVal TryDivider As Boolean = True)

        Dim strTmp As String = ""
        Dim strLat As String = ""
        Dim strLng As String = ""

        For i As Integer = 0 To 2
            Try
                DataAccess.RemoteDataCache.QueryLookupService(cAddr, strLat, strLng)
                ' The first call that does not throw ends the loop, even if it left the values
                ' empty. Exceptions from the three attempts are discarded.
                Exit For
            Catch
            End Try
        Next

        If strLat = "" Or strLng = "" Then
            If TryDivider Then
                strTmp = FetchFirstResult(cAddr)
                If strTmp = "" Then
                    Return False
                End If
                Return ResolveDownloadLinks(strTmp, cLAT, [cLng], False)
            Else
                Return False
            End If
        End If

        cLAT = ShortenAroundMarker(strLat)
        [cLng] = ShortenAroundMarker(strLng)

        Return True

    End Function

    '****************************************************************************
    ' 문자열을 시스템 기본 인코딩 기준으로 URL 인코딩
    '****************************************************************************
    Public Function PercentEncode(ByVal original As String) As String

        Dim b() As Byte = Encoding.Default.GetBytes(original)
        Dim nCh As Short
        Dim i As Integer
        Dim CovStr As String

        CovStr = ""

        For i = 0 To UBound(b)

            nCh = b(i)
            Select Case nCh
                Case 48 To 57, 65 To 90, 97 To 122

                    CovStr = CovStr & Chr(nCh)
                Case 32

                    CovStr = CovStr & "+"

                Case Else
                    If nCh < 16 Then
                        CovStr = CovStr & "%0" & Hex(nCh)
                    Else
                        CovStr = CovStr & "%" & Hex(nCh)
                    End If
            End Select
        Next
        Return CovStr

    End Function

    ' Copies a file to the destination, making its folder; False when the file cannot be copied.
    Public Function CopyFile(ByVal sourcePath As String, ByVal destinationPath As String) As Boolean
        ' GetDirectoryName gives "" for a bare file name, which is the current folder, so no
        ' folder is created in that case. Copy overwrites an existing destination.
        Try
            Dim folder As String = Path.GetDirectoryName(destinationPath)
            If folder <> "" Then Directory.CreateDirectory(folder)
            File.Copy(sourcePath, destinationPath, True)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Forwards to CopyFile and returns its result unchanged.
    ''' </summary>
    Public Function 공통파일복사(ByVal sourcePath As String, ByVal destinationPath As String) As Boolean
        Return CopyFile(sourcePath, destinationPath)
    End Function

End Module
End Namespace

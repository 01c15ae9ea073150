Imports System.Data.SqlClient
Imports ScriptTools
Imports DataAccess2
Imports AppGlobals

Namespace LayoutHelpers
''' <summary>
''' Builds JavaScript and HTML strings from coordinates, resource-table fragments and global values,
''' and passes them to a WinForms WebBrowser through Document.InvokeScript. Some display methods
''' fall back to navigating the browser to a built URL when the script call throws. The wait after
''' that navigation goes through TALMETRA_Navigate_WaitLoadCompleted, which shares the
''' TALMETRA_Completed flag and the frm_QuetDiem reference with its DocumentCompleted handler and
''' pumps messages until the page loads or the wait times out. Separately, LoadRecordFromDatabase
''' reads rows and uses checkPoint, a crossing-count test built on Intersect, to pick the first row
''' whose polygon text contains a given point.
''' </summary>
Module BrowserScriptHelper

#Region "Quét điểm"


#Region "Kiểu số"
    'Kiểu Double,
    Private Function CDouble(ByVal e As String) As Double
        ' Parsing uses the invariant culture, so the result does not depend on the machine's
        ' regional settings. Any text that fails to convert, such as "abc", yields 0 instead of an
        ' exception, so bad vertices silently become coordinate 0.
        Try
            CDouble = Convert.ToDouble(e, Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            CDouble = 0
        End Try
    End Function

#End Region

#Region "Xử lý dữ liệu e"
    ' Giao của 2 đoạn thẳng AB và CD
    Private Function Intersect(ax As Double, ay As Double, bx As Double, by As Double, cx As Double, cy As Double, dx As Double, dy As Double) As Boolean
        ' Tests whether segment AB crosses segment CD using cross products and no division. With u
        ' the position along CD and t the position along AB, r equals u*d and s equals t*d.
        ' Example: A(0,0) B(2,2) C(0,2) D(2,0) gives d=-8 and r=s=-4, so u=t=0.5 and the result is
        ' True.
        Dim r As Double
        Dim s As Double
        Dim d As Double
        Dim Direct As Boolean
        Dim AbCx As Double
        Dim AbCy As Double
        Dim AbDx As Double
        Dim AbDy As Double
        Dim ApAd As Double
        Dim ApBp As Double

        ' Despite their names, AbCx/AbCy hold B minus A, and AbDx/AbDy hold D minus C.
        AbCx = bx - ax
        AbCy = by - ay

        AbDx = dx - cx
        AbDy = dy - cy
        ' A zero cross product means the segments are parallel, collinear or of zero length. All
        ' of these count as no crossing, even when collinear segments overlap.
        d = AbCx * AbDy - AbDx * AbCy
        If d = 0 Then
            Intersect = False
            Exit Function
        End If
        ' Direct keeps the sign of d so the later ratio tests can compare r and s with 0 and d
        ' directly, without dividing.
        If d > 0 Then
            Direct = True
        Else
            Direct = False
        End If

        ' These two values are the vector A minus C, which is shared by both numerators.
        ApAd = ax - cx
        ApBp = ay - cy

        ' r/d is the crossing position along CD. This check rejects crossings before C. When d is
        ' negative, r=0 is rejected too, so C itself counts as a hit only when d is positive.
        r = AbCx * ApBp - AbCy * ApAd
        If ((r < 0) = Direct) Then
            Intersect = False
            Exit Function
        End If

        ' s/d is the crossing position along AB. The same sign rule rejects crossings before A.
        s = AbDx * ApBp - AbDy * ApAd
        If ((s < 0) = Direct) Then
            Intersect = False
            Exit Function
        End If
        ' This rejects positions beyond the far end, B or D. As above, the ends themselves are
        ' accepted only when d is positive.
        If ((r > d) = Direct) Or ((s > d) = Direct) Then
            Intersect = False
            Exit Function
        End If

        Intersect = True
    End Function

    ' Hàm kiểm tra điểm có nằm ở trong Polygon hay không
    Private Function checkPoint(Kinh As String, Vi As String, ByVal e As String) As Boolean
        ' Decides whether point (Kinh, Vi) lies inside the polygon encoded in e. It counts how
        ' many polygon edges the segment from the fixed point (30,120) to the point crosses; an
        ' odd count means inside. The parity only reflects containment for polygons that do not
        ' themselves contain (30,120).
        Dim count As Integer
        Dim i As Integer
        Dim y As Double
        Dim x As Double
        Dim a_Kinh As String
        Dim a_Vi As String
        Dim b_Kinh As String
        Dim b_Vi As String
        Dim first_Kinh As String
        Dim first_Vi As String
        Dim end_Kinh As String
        Dim end_Vi As String
        Dim Ischeck As Boolean

        ' Text of exactly 25 characters goes through Helpers.ParseCoordinateText before
        ' conversion. Any other length is converted directly, and unparsable text becomes 0.
        If Len(Kinh) = 25 Then
            x = CDouble(Helpers.ParseCoordinateText(Kinh))
        Else
            x = CDouble(Kinh)
        End If
        If Len(Vi) = 25 Then
            y = CDouble(Helpers.ParseCoordinateText(Vi))
        Else
            y = CDouble(Vi)
        End If

        a_Kinh = ""
        a_Vi = ""
        b_Kinh = ""
        b_Vi = ""
        first_Kinh = ""
        first_Vi = ""
        end_Kinh = ""
        end_Vi = ""
        count = 0

        ' The first vertex is read with its own pair of resource keys. If its first value is
        ' empty, there is no polygon and the result is False.
        a_Kinh = Helpers.ExtractBetween(e, StringTable.StringTable.GetResourceString(20452))
        a_Vi = Helpers.ExtractBetween(e, StringTable.StringTable.GetResourceString(20464))
        If a_Kinh.Equals("") Then
            checkPoint = False
        Else
            first_Kinh = a_Kinh
            first_Vi = a_Vi

            ' Later vertices use a resource prefix joined with an index starting at 2. The loop
            ' stops at the first index with no value, or after index 100000, so a gap in the
            ' numbering ends the polygon early.
            i = 2
            Do While i <= 100000
                b_Kinh = Helpers.ExtractBetween(e, StringTable.StringTable.GetResourceString(20476) & i)
                b_Vi = Helpers.ExtractBetween(e, StringTable.StringTable.GetResourceString(20486) & i)
                If b_Kinh.Equals("") Then
                    Exit Do
                End If
                ' These keep the last vertex read, which the closing edge needs after the loop.
                end_Kinh = b_Kinh
                end_Vi = b_Vi
                ' The segment from the reference point to the tested point is AB and the polygon
                ' edge is CD. Each edge is counted at most once.
                Ischeck = Intersect(30, 120, x, y, CDouble(a_Kinh), CDouble(a_Vi), CDouble(b_Kinh), CDouble(b_Vi))
                If Ischeck Then
                    count = count + 1
                End If
                ' The current vertex becomes the start of the next edge.
                a_Kinh = b_Kinh
                a_Vi = b_Vi
                i = i + 1

            Loop

            ' The closing edge from the last vertex back to the first is tested only if a second
            ' vertex was read and the last vertex differs from the first as text. Values like
            ' "10.0" and "10" differ as text but describe a zero-length edge, for which Intersect
            ' returns False, so the count is unaffected.
            If Not end_Kinh.Equals("") And Not end_Vi.Equals("") And (Not first_Kinh.Equals(end_Kinh) Or Not first_Vi.Equals(end_Vi)) Then
                Ischeck = Intersect(30, 120, x, y, CDouble(first_Kinh), CDouble(first_Vi), CDouble(end_Kinh), CDouble(end_Vi))
                If Ischeck Then count = count + 1
            End If

            ' Example: for a triangle containing the point, the segment from an outside reference
            ' crosses exactly one edge, so count is 1 and the result is True.
            If count Mod 2 = 0 Then
                checkPoint = False
            Else
                checkPoint = True
            End If
        End If
    End Function
#End Region



#Region "Quét điểm, load lại đa giác"
    ''' <summary>
    ''' Asks the loaded page to run Remove_Layer with the two parsed values. Every runtime error,
    ''' including a missing Document, is suppressed by On Error Resume Next.
    ''' </summary>
    Public Sub InvokeScriptPair(ByVal e As Windows.Forms.WebBrowser, payload1 As String, payload2 As String)
        Dim payload As String

        On Error Resume Next

        ' Nothing is sent until the page has fully loaded.
        If e.ReadyState <> Windows.Forms.WebBrowserReadyState.Complete Then
            Exit Sub
        End If
        payload = "Remove_Layer(" & Helpers.ParseCoordinateText(payload1) & "," & Helpers.ParseCoordinateText(payload2) & ");"
        ' Both script entry points are tried in turn; whichever one fails is skipped silently
        ' because of On Error Resume Next.
        e.Document.InvokeScript("eval", New String() {payload})
        e.Document.InvokeScript("execScript", New String() {payload})
    End Sub


    ''' <summary>
    ''' Sends Relayer with the two parsed values and the integer Frame. Unlike InvokeScriptPair, it
    ''' does not check ReadyState first, so a call on an unloaded page is silently ignored.
    ''' </summary>
    Public Sub InvokeScriptWithLabel(ByVal e As Windows.Forms.WebBrowser, payload1 As String, payload2 As String, Frame As Integer)
        Dim payload As String

        On Error Resume Next

        payload = "Relayer(" & Helpers.ParseCoordinateText(payload1) & "," & Helpers.ParseCoordinateText(payload2) & "," & Frame & ");"
        e.Document.InvokeScript("eval", New String() {payload})
        e.Document.InvokeScript("execScript", New String() {payload})
    End Sub

#End Region

#Region "Load dữ liệu e trên bản đồ"

    ''' <summary>
    ''' Both fields are module-wide, so only one wait can track a browser at a time. A later call to
    ''' TALMETRA_Navigate_WaitLoadCompleted replaces frm_QuetDiem and resets the flag.
    ''' </summary>
    Dim TALMETRA_Completed As Boolean = False ' cờ đánh dấu hoàn thành việc tải trình duyệt
    Dim frm_QuetDiem As Windows.Forms.WebBrowser ' khai 1 đối tượng e là trình duyệt, dùng để kiểm tra xem trình duyệt này đã load xong chưa

    ' thực hiện việc tải trình duyệt chưa
    Private Sub TALMETRA_DocumentCompleted(sender As Object, e As Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' DocumentCompleted is also raised for inner frames. Checking the browser's own ReadyState
        ' makes sure the flag is set only when the whole page has finished.
        If (frm_QuetDiem.ReadyState = Windows.Forms.WebBrowserReadyState.Complete) Then
            TALMETRA_Completed = True
            ' The handler unhooks itself so that later loads of the same browser cannot set the
            ' flag.
            RemoveHandler frm_QuetDiem.DocumentCompleted, AddressOf TALMETRA_DocumentCompleted
        End If
    End Sub

    ''' <summary>
    ''' Navigates and blocks the caller until the page finishes loading or about 500 polling rounds
    ''' pass. The caller cannot tell which of the two happened.
    ''' </summary>
    Private Sub TALMETRA_Navigate_WaitLoadCompleted(br As Windows.Forms.WebBrowser, url As String)
        Dim i As Integer

        frm_QuetDiem = br
        TALMETRA_Completed = False
        ' The handler is attached before Navigate, so a fast completion cannot be missed.
        AddHandler frm_QuetDiem.DocumentCompleted, AddressOf TALMETRA_DocumentCompleted

        frm_QuetDiem.Navigate(url)

        ' Each round sleeps 10 ms and then calls DoEvents, which lets the browser process messages
        ' and raise DocumentCompleted. After 501 rounds the loop gives up, which is at least about
        ' 5 seconds.
        While Not TALMETRA_Completed
            Threading.Thread.Sleep(10)
            Windows.Forms.Application.DoEvents()
            i = i + 1
            If i > 500 Then
                Exit While
            End If
        End While
        ' After a timeout the handler is still attached, so it is removed here. After a normal
        ' finish it was already removed, and this call changes nothing.
        RemoveHandler frm_QuetDiem.DocumentCompleted, AddressOf TALMETRA_DocumentCompleted

        ' The flag is cleared so the next navigation starts from False.
        TALMETRA_Completed = False
    End Sub

#End Region

#Region "Hiển thị trên trình duyệt"

    ''' <summary>
    ''' Builds a script from four parsed coordinates and the trimmed content, then first tries to
    ''' run it on the current page.
    ''' </summary>
    Public Sub NavigateToPopup(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal content As String, ByVal flag As Boolean)
        Dim url As String
        Dim script As String = StringTable.StringTable.GetResourceString(20724) & Helpers.ParseCoordinateText(x1) & StringTable.StringTable.GetResourceString(20740)
        script += StringTable.StringTable.GetResourceString(20758) & Helpers.ParseCoordinateText(y1) & StringTable.StringTable.GetResourceString(20774)
        script += StringTable.StringTable.GetResourceString(20792) & Helpers.ParseCoordinateText(x2) & StringTable.StringTable.GetResourceString(20808)
        script += StringTable.StringTable.GetResourceString(20826) & Helpers.ParseCoordinateText(y2) & StringTable.StringTable.GetResourceString(20842)
        script = script & StringTable.StringTable.GetResourceString(20860) & content.Trim() & StringTable.StringTable.GetResourceString(20876)
        Try
            br.Document.InvokeScript(StringTable.StringTable.GetResourceString(20894), New String() {script})
        Catch ex As Exception
            ' If the script call throws (for example when no page or function is loaded), the same
            ' values go into a URL. Coordinates are trimmed before parsing, content is used
            ' untrimmed, and the browser size is reduced by 5 on each side, so 800x600 becomes 795
            ' and 595. The method then waits for that page to load.
            url = StringTable.StringTable.GetResourceString(20928) & Helpers.ParseCoordinateText(x1.Trim()) & StringTable.StringTable.GetResourceString(21026) & Helpers.ParseCoordinateText(y1.Trim()) & StringTable.StringTable.GetResourceString(21040) & Helpers.ParseCoordinateText(x2.Trim()) & StringTable.StringTable.GetResourceString(21056) & Helpers.ParseCoordinateText(y2.Trim()) & StringTable.StringTable.GetResourceString(21072) & content & StringTable.StringTable.GetResourceString(21090) & (br.Width - 5) & StringTable.StringTable.GetResourceString(21108) & (br.Height - 5)
            TALMETRA_Navigate_WaitLoadCompleted(br, url)
        End Try
    End Sub

    ''' <summary>
    ''' Every call ends in a full navigation and a blocking wait, unlike NavigateToPopup, which
    ''' tries a script call first.
    ''' </summary>
    Public Sub NavigateToOverlay(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal content As String, ByVal flag As Boolean)
        Dim url As String
        Dim script As String = StringTable.StringTable.GetResourceString(21128) & Helpers.ParseCoordinateText(x1) & StringTable.StringTable.GetResourceString(21144)
        script += StringTable.StringTable.GetResourceString(21162) & Helpers.ParseCoordinateText(y1) & StringTable.StringTable.GetResourceString(21178)
        script += StringTable.StringTable.GetResourceString(21196) & Helpers.ParseCoordinateText(x2) & StringTable.StringTable.GetResourceString(21212)
        script += StringTable.StringTable.GetResourceString(21230) & Helpers.ParseCoordinateText(y2) & StringTable.StringTable.GetResourceString(21246)
        script = script & StringTable.StringTable.GetResourceString(21264) & content.Trim() & StringTable.StringTable.GetResourceString(21280)
        ' The URL has the same shape as NavigateToPopup's fallback: trimmed and parsed
        ' coordinates, raw content, and the browser width and height minus 5.
        url = StringTable.StringTable.GetResourceString(21298) & Helpers.ParseCoordinateText(x1.Trim()) & StringTable.StringTable.GetResourceString(21396) & Helpers.ParseCoordinateText(y1.Trim()) & StringTable.StringTable.GetResourceString(21410) & Helpers.ParseCoordinateText(x2.Trim()) & StringTable.StringTable.GetResourceString(21426) & Helpers.ParseCoordinateText(y2.Trim()) & StringTable.StringTable.GetResourceString(21442) & content & StringTable.StringTable.GetResourceString(21460) & (br.Width - 5) & StringTable.StringTable.GetResourceString(21478) & (br.Height - 5)
        TALMETRA_Navigate_WaitLoadCompleted(br, url)
    End Sub

    ''' <summary>
    ''' Runs a named page function with no arguments. Any failure, including a missing Document, is
    ''' swallowed.
    ''' </summary>
    Public Sub TryRunPageScript(ByVal br As Windows.Forms.WebBrowser)
        Try
            br.Document.InvokeScript(StringTable.StringTable.GetResourceString(21498))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The vertical position comes first in the parameter list. It is reduced by 10 before it goes
    ''' into the script, so posY 250 becomes 240.
    ''' </summary>
    Public Sub ScrollPageTo(ByVal br As Windows.Forms.WebBrowser, ByVal posY As Integer, ByVal posX As Integer)
        Dim script As String
        script = StringTable.StringTable.GetResourceString(21532) & (posY - 10) & StringTable.StringTable.GetResourceString(21550) & posX & StringTable.StringTable.GetResourceString(21586)
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(21608), New String() {script})
    End Sub

    ''' <summary>
    ''' Runs a named page function with no arguments. Unlike TryRunPageScript, exceptions reach the
    ''' caller.
    ''' </summary>
    Public Sub InvokePageReset(ByVal br As Windows.Forms.WebBrowser)
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(21630))
    End Sub

#End Region

#End Region

#Region "Hàm khác"

#Region "Kết nối database, đọc 1 chuỗi sql"
    ''' <summary>
    ''' Reads rows selected by username, password and scopeId, and returns True at the first row
    ''' whose polygon text contains (pointX, pointY). That row's values are copied into the ByRef
    ''' outputs. Kinh and Vi are reset to 0 at the start, but pFrame and zoom are left unchanged
    ''' when no row matches.
    ''' </summary>
    Public Function LoadRecordFromDatabase(ByVal username As String, ByVal password As String, ByVal pointX As String, ByVal pointY As String, ByVal scopeId As Integer,
           ByRef Kinh As Long, ByRef Vi As Long, ByRef pFrame As Integer, ByRef zoom As Integer) As Boolean

        Dim objReader As SqlDataReader = Nothing
        Dim SqlConn = New SqlConnection

        Dim value As Boolean

        value = False
        Kinh = 0
        Vi = 0

        ' Without a registered server or with a blank IP, the user sees a message box and the
        ' method returns False before any query is sent.
        If ServerRegistry.Server01 Is Nothing OrElse ServerRegistry.Server01.GetServerIP().Equals("") Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(21660))
            Return False
        End If
        Dim strSQL As String
        strSQL = StringTable.StringTable.GetResourceString(21704)
        strSQL += StringTable.StringTable.GetResourceString(21726)
        ' Username and password each pass through a Replace between two resource strings before
        ' they are joined into the SQL text. scopeId is inserted as a number.
        strSQL = strSQL & StringTable.StringTable.GetResourceString(21790) & username.Replace(StringTable.StringTable.GetResourceString(21816), StringTable.StringTable.GetResourceString(21822)) & StringTable.StringTable.GetResourceString(21830)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(21838) & password.Replace(StringTable.StringTable.GetResourceString(21866), StringTable.StringTable.GetResourceString(21872)) & StringTable.StringTable.GetResourceString(21880)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(21888) & scopeId & StringTable.StringTable.GetResourceString(21914)
        strSQL += StringTable.StringTable.GetResourceString(21920)
        Try
            ' GetReader opens the query on SqlConn and fills objReader through its ByRef argument.
            ServerRegistry.Server01.GetReader(SqlConn, strSQL, objReader)

            ' Rows are checked in the order the server returns them. The first match wins and the
            ' remaining rows are not read.
            While objReader.Read
                If checkPoint(pointX, pointY, "" & objReader(StringTable.StringTable.GetResourceString(22000))) = True Then
                    ' Val takes the leading number from the field text and CLng rounds it, so
                    ' "12.7abc" gives 13. Non-numeric text gives 0.
                    Kinh = CLng(Val("" & objReader(StringTable.StringTable.GetResourceString(22014))))
                    Vi = CLng(Val("" & objReader(StringTable.StringTable.GetResourceString(22022))))
                    pFrame = CInt(Val("" & objReader(StringTable.StringTable.GetResourceString(22032))))
                    zoom = CInt(Val("" & objReader(StringTable.StringTable.GetResourceString(22044))))
                    value = True
                    Exit While
                End If
            End While
            ' The reader and connection are closed here on the normal path.
            ServerRegistry.Server01.CloseReader(SqlConn, objReader)
        Catch ex As Exception
            ' On failure they are closed before the exception is rethrown unchanged to the caller.
            ServerRegistry.Server01.CloseReader(SqlConn, objReader)
            Throw
        End Try
        Return value
    End Function
#End Region

#Region "Tách tọa độ"
    ''' <summary>
    ''' Both outputs are cleared first, so if the download throws, the caller is left with empty
    ''' strings. x and y are percent-encoded into the request URL, and the two results are extracted
    ''' from the downloaded text.
    ''' </summary>
    Public Sub SplitCoordinates(ByVal x As String, ByVal y As String, ByRef Kinh As String, ByRef Vi As String)
        Kinh = ""
        Vi = ""
        Dim result As String
        Dim url As String = StringTable.StringTable.GetResourceString(22064) & Helpers.PercentEncode(x) & StringTable.StringTable.GetResourceString(22168) & Helpers.PercentEncode(y)
        result = Helpers.DownloadText(url)
        Kinh = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(22180))
        Vi = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(22196))
    End Sub
#End Region

#Region "Hiển thị thông báo trên trình duyệt"

    ''' <summary>
    ''' Builds a script from the parsed coordinates, a text line made of content and the formatted
    ''' amount, GlobalState.SlipDate and fixed fragments. One extra fragment is added when
    ''' GlobalState.OptionFlag equals 1. If the script call throws, it falls back to navigating and
    ''' waiting, as NavigateToPopup does.
    ''' </summary>
    Public Sub ShowStatusBox(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal content As String, ByVal flag As Boolean, ByVal amount As Long)
        Dim line As String
        Dim amountText As String
        Dim url As String
        Dim script As String = StringTable.StringTable.GetResourceString(22212) & Helpers.ParseCoordinateText(x1) & StringTable.StringTable.GetResourceString(22228)
        script += StringTable.StringTable.GetResourceString(22246) & Helpers.ParseCoordinateText(y1) & StringTable.StringTable.GetResourceString(22262)
        script += StringTable.StringTable.GetResourceString(22280) & Helpers.ParseCoordinateText(x2) & StringTable.StringTable.GetResourceString(22296)
        script += StringTable.StringTable.GetResourceString(22314) & Helpers.ParseCoordinateText(y2) & StringTable.StringTable.GetResourceString(22330)
        line = ""
        ' The amount is formatted with a format string taken from the resource table.
        amountText = Format(amount, StringTable.StringTable.GetResourceString(22348))
        line = StringTable.StringTable.GetResourceString(22376) & content & StringTable.StringTable.GetResourceString(22426) & amountText & StringTable.StringTable.GetResourceString(22440)
        script = script & StringTable.StringTable.GetResourceString(22460) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(22486)
        script = script & StringTable.StringTable.GetResourceString(22514) & line & StringTable.StringTable.GetResourceString(22540)
        ' Content appears twice: untrimmed inside the text line and trimmed here.
        script = script & StringTable.StringTable.GetResourceString(22568) & content.Trim() & StringTable.StringTable.GetResourceString(22584)
        script += StringTable.StringTable.GetResourceString(22602)
        script += StringTable.StringTable.GetResourceString(22618)
        script += StringTable.StringTable.GetResourceString(22672)
        script += StringTable.StringTable.GetResourceString(22704)
        If GlobalState.OptionFlag = 1 Then script += StringTable.StringTable.GetResourceString(22722)
        Try
            br.Document.InvokeScript(StringTable.StringTable.GetResourceString(22770), New String() {script})
        Catch ex As Exception
            url = StringTable.StringTable.GetResourceString(22804) & Helpers.ParseCoordinateText(x1.Trim()) & StringTable.StringTable.GetResourceString(22902) & Helpers.ParseCoordinateText(y1.Trim()) & StringTable.StringTable.GetResourceString(22916) & Helpers.ParseCoordinateText(x2.Trim()) & StringTable.StringTable.GetResourceString(22932) & Helpers.ParseCoordinateText(y2.Trim()) & StringTable.StringTable.GetResourceString(22948) & content & StringTable.StringTable.GetResourceString(22966) & (br.Width - 5) & StringTable.StringTable.GetResourceString(22984) & (br.Height - 5)
            TALMETRA_Navigate_WaitLoadCompleted(br, url)
        End Try
    End Sub

    ''' <summary>
    ''' Assembles HTML in fixed order: optional header, title block, message block, action block,
    ''' optional footer. The result is passed to the page, and exceptions propagate.
    ''' </summary>
    Public Sub ShowDialogWithOptions(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal message As String,
                                     ByVal buttonMode As Integer, ByVal showHeader As Boolean, ByVal title As String, ByVal showFooter As Boolean, ByVal mode As Integer)
        Dim valid As Boolean
        Dim textY2, textX2, textY1, textX1 As String
        Dim html As String = StringTable.StringTable.GetResourceString(23004)
        If showHeader Then
            html += StringTable.StringTable.GetResourceString(23048)
            html += StringTable.StringTable.GetResourceString(23064)
            html += StringTable.StringTable.GetResourceString(23110)
        End If
        ' Each coordinate is parsed once here and reused in every fragment below.
        textX1 = Helpers.ParseCoordinateText(x1)
        textY1 = Helpers.ParseCoordinateText(y1)
        textX2 = Helpers.ParseCoordinateText(x2)
        textY2 = Helpers.ParseCoordinateText(y2)
        valid = True
        ' Mode 1 uses its fragment set without checking the coordinates. Any other mode requires
        ' non-empty parsed x1 and y1.
        If mode = 1 Then
            html += StringTable.StringTable.GetResourceString(23128)
            html += StringTable.StringTable.GetResourceString(23144)
            html = html & StringTable.StringTable.GetResourceString(23182) & title & StringTable.StringTable.GetResourceString(23198)
            html = html & StringTable.StringTable.GetResourceString(23216) & textX1 & StringTable.StringTable.GetResourceString(23230) & textY1 & StringTable.StringTable.GetResourceString(23256)
            html += StringTable.StringTable.GetResourceString(23272)
            html += StringTable.StringTable.GetResourceString(23324)
        Else
            If textX1 = "" Or textY1 = "" Then
                valid = False
            Else
                html += StringTable.StringTable.GetResourceString(23342)
                html += StringTable.StringTable.GetResourceString(23358)
                html = html & StringTable.StringTable.GetResourceString(23396) & title & StringTable.StringTable.GetResourceString(23412)
                html = html & StringTable.StringTable.GetResourceString(23430) & textX1 & StringTable.StringTable.GetResourceString(23444) & textY1 & StringTable.StringTable.GetResourceString(23470)
                html += StringTable.StringTable.GetResourceString(23486)
                html += StringTable.StringTable.GetResourceString(23542)
            End If
        End If
        html += StringTable.StringTable.GetResourceString(23560)
        ' When validation failed, the caller's message is replaced by a resource message and an
        ' error fragment is used instead.
        If Not valid Then
            message = StringTable.StringTable.GetResourceString(23576)
            html += StringTable.StringTable.GetResourceString(23584)
            html = html & StringTable.StringTable.GetResourceString(23622) & message & StringTable.StringTable.GetResourceString(23638)
        Else
            html += StringTable.StringTable.GetResourceString(23656)
            html = html & StringTable.StringTable.GetResourceString(23694) & message & StringTable.StringTable.GetResourceString(23710)
        End If
        html = html & StringTable.StringTable.GetResourceString(23728) & textX2 & StringTable.StringTable.GetResourceString(23742) & textY2 & StringTable.StringTable.GetResourceString(23768)
        html += StringTable.StringTable.GetResourceString(23784)
        html += StringTable.StringTable.GetResourceString(23852)
        ' The action block with buttons is added only for valid input. buttonMode 0 to 3 each
        ' choose a fragment, and any other value adds no button fragment.
        If valid Then
            html += StringTable.StringTable.GetResourceString(23870)
            html += StringTable.StringTable.GetResourceString(23886)
            html = html & StringTable.StringTable.GetResourceString(23924) & textX1 & StringTable.StringTable.GetResourceString(23940) & textY1 & StringTable.StringTable.GetResourceString(23970)
            html = html & StringTable.StringTable.GetResourceString(23988) & textX2 & StringTable.StringTable.GetResourceString(24004) & textY2 & StringTable.StringTable.GetResourceString(24034)
            Select Case buttonMode
                Case 0
                    html += StringTable.StringTable.GetResourceString(24052)
                Case 1
                    html += StringTable.StringTable.GetResourceString(24100)
                Case 2
                    html += StringTable.StringTable.GetResourceString(24148)
                Case 3
                    html += StringTable.StringTable.GetResourceString(24196)
            End Select
            html += StringTable.StringTable.GetResourceString(24244)
            html += StringTable.StringTable.GetResourceString(24262)
        End If
        If showFooter Then
            html += StringTable.StringTable.GetResourceString(24314)
            html += StringTable.StringTable.GetResourceString(24330)
            html += StringTable.StringTable.GetResourceString(24388)
        End If
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(24406), New String() {html})
    End Sub

    ''' <summary>
    ''' Unlike the other builders, it inserts x1, y1, x2 and y2 as given, without
    ''' Helpers.ParseCoordinateText. highlight chooses one of two closing fragments.
    ''' </summary>
    Public Sub ShowInfoPanel(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal message As String,
                             ByVal highlight As Boolean, ByVal showHeader As Boolean, ByVal title As String)
        Dim html As String = StringTable.StringTable.GetResourceString(24430)
        If showHeader Then
            html += StringTable.StringTable.GetResourceString(24474)
            html += StringTable.StringTable.GetResourceString(24490)
            html += StringTable.StringTable.GetResourceString(24536)
        End If
        html += StringTable.StringTable.GetResourceString(24554)
        html += StringTable.StringTable.GetResourceString(24570)
        html += StringTable.StringTable.GetResourceString(24624)
        html += StringTable.StringTable.GetResourceString(24656)
        html += StringTable.StringTable.GetResourceString(24674)
        html += StringTable.StringTable.GetResourceString(24690)
        html = html & StringTable.StringTable.GetResourceString(24728) & title & StringTable.StringTable.GetResourceString(24744)
        html = html & StringTable.StringTable.GetResourceString(24762) & x1 & StringTable.StringTable.GetResourceString(24776) & y1 & StringTable.StringTable.GetResourceString(24802)
        html += StringTable.StringTable.GetResourceString(24818)
        html += StringTable.StringTable.GetResourceString(24874)
        html += StringTable.StringTable.GetResourceString(24892)
        html += StringTable.StringTable.GetResourceString(24908)
        html = html & StringTable.StringTable.GetResourceString(24946) & message & StringTable.StringTable.GetResourceString(24962)
        html = html & StringTable.StringTable.GetResourceString(24980) & x2 & StringTable.StringTable.GetResourceString(24994) & y2 & StringTable.StringTable.GetResourceString(25020)
        html += StringTable.StringTable.GetResourceString(25036)
        html += StringTable.StringTable.GetResourceString(25104)
        html += StringTable.StringTable.GetResourceString(25122)
        html += StringTable.StringTable.GetResourceString(25138)
        html = html & StringTable.StringTable.GetResourceString(25176) & x1 & StringTable.StringTable.GetResourceString(25192) & y1 & StringTable.StringTable.GetResourceString(25222)
        html = html & StringTable.StringTable.GetResourceString(25240) & x2 & StringTable.StringTable.GetResourceString(25256) & y2 & StringTable.StringTable.GetResourceString(25286)
        If highlight Then
            html += StringTable.StringTable.GetResourceString(25304)
        Else
            html += StringTable.StringTable.GetResourceString(25352)
        End If
        html += StringTable.StringTable.GetResourceString(25400)
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(25418), New String() {html})
        ' DoEvents lets pending window messages, such as repainting, be handled before the call
        ' returns.
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only x1, y1 and GlobalState.SlipDate go into the script, and exceptions reach the caller.
    ''' </summary>
    Public Sub ShowNotice(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal message As String, ByVal flag As Boolean, ByVal amount As Long)
        Dim script As String
        script = StringTable.StringTable.GetResourceString(25566) & Helpers.ParseCoordinateText(x1) & StringTable.StringTable.GetResourceString(25580) & Helpers.ParseCoordinateText(y1) & StringTable.StringTable.GetResourceString(25606)
        script = script & StringTable.StringTable.GetResourceString(25622) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(25648)
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(25676), New String() {script})
    End Sub

    ''' <summary>
    ''' x1 and y1 are inserted as given. buttonMode 0 to 2 each choose a fragment, and any other
    ''' value adds none.
    ''' </summary>
    Public Sub ShowPrompt(ByVal br As Windows.Forms.WebBrowser, ByVal x1 As String, ByVal y1 As String, ByVal x2 As String, ByVal y2 As String, ByVal message As String,
                          ByVal buttonMode As Integer, ByVal showHeader As Boolean, ByVal title As String, ByVal showFooter As Boolean)
        Dim html As String = StringTable.StringTable.GetResourceString(25706)
        html += StringTable.StringTable.GetResourceString(25750)
        html += StringTable.StringTable.GetResourceString(25766)
        html = html & StringTable.StringTable.GetResourceString(25804) & title & StringTable.StringTable.GetResourceString(25820)
        html = html & StringTable.StringTable.GetResourceString(25838) & x1 & StringTable.StringTable.GetResourceString(25852) & y1 & StringTable.StringTable.GetResourceString(25878)
        ' title is reassigned after it has already been inserted, so the branch below compares two
        ' resource strings and does not depend on the title the caller passed in.
        title = StringTable.StringTable.GetResourceString(25894)
        If title = StringTable.StringTable.GetResourceString(25902) Then
            html += StringTable.StringTable.GetResourceString(25910)
            html += StringTable.StringTable.GetResourceString(25962)
        Else
            html += StringTable.StringTable.GetResourceString(25980)
            html += StringTable.StringTable.GetResourceString(26036)
        End If
        Select Case buttonMode
            Case 0
                html += StringTable.StringTable.GetResourceString(26054)
            Case 1
                html += StringTable.StringTable.GetResourceString(26102)
            Case 2
                html += StringTable.StringTable.GetResourceString(26150)
        End Select
        br.Document.InvokeScript(StringTable.StringTable.GetResourceString(26198), New String() {html})
    End Sub

#End Region

#End Region

End Module
End Namespace

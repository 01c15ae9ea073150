Imports System.Threading

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form


    Public Sub 해당동_예외지역_DB_읽기()
        '-----------------------------------------------------------------
        If _agencyCode.Trim() = "" Then
            Exit Sub

        End If
        '-----------------------------------------------------------------
        On Error Resume Next

        Dim strSQL As String = ""

        strSQL = StringTable.StringTable.GetResourceString(1117986)

        strSQL = strSQL & StringTable.StringTable.GetResourceString(1118044) & _agencyCode & StringTable.StringTable.GetResourceString(1118074) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1118112)

        strSQL = strSQL & StringTable.StringTable.GetResourceString(1118120) & StoreMode & StringTable.StringTable.GetResourceString(1118152)

        GetItemGrid().RowCount = 0
        strSQL = strSQL & StringTable.StringTable.GetResourceString(1118160)

        If DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, _exceptionAdapter, _exceptionTable) = False Then
        End If

        GetItemGrid().DataSource = _exceptionTable

    End Sub

    Private Sub InvokeColoredScript(ByVal browser As WebBrowser, ByVal areaName As String, ByVal areaData As String, ByVal fillColor As Color)
        areaName = areaName & StringTable.StringTable.GetResourceString(1118194) & areaData & StringTable.StringTable.GetResourceString(1118212)
        areaName = areaName & StringTable.StringTable.GetResourceString(1118232) & ColorTranslator.ToHtml(Color.FromArgb(fillColor.R, fillColor.G, fillColor.B)) & StringTable.StringTable.GetResourceString(1118258)

        Dim doc As HtmlDocument = browser.Document
        Dim scriptName As String = StringTable.StringTable.GetResourceString(1118286)
        Dim args(0) As String
        args(0) = areaName
        doc.InvokeScript(scriptName, args)
    End Sub

    Private Sub InvokeHighlightScript(ByVal browser As WebBrowser, ByVal areaName As String, ByVal areaData As String)
        InvokeColoredScript(browser, areaName, areaData, Color.FromArgb(0, 238, 238))
    End Sub

    Private Sub ResetComboSelectionOnEmpty(ByVal sender As Object, ByVal e As EventArgs)
        If GetDealerComboBox().Text.Trim() = "" Then GetDealerComboBox().SelectedItem = StringTable.StringTable.GetResourceString(1118324)
    End Sub

    Private Sub AppendKeypadEntry1(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118336)
    End Sub

    Private Sub AppendKeypadEntry2(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118342)
    End Sub

    Private Sub AppendKeypadEntry3(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118348)
    End Sub

    Private Sub AppendKeypadEntry4(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118354)
    End Sub

    Private Sub AppendKeypadEntry5(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118360)
    End Sub

    Private Sub AppendKeypadEntry6(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118366)
    End Sub

    Private Sub AppendKeypadEntry7(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118372)
    End Sub

    Private Sub AppendKeypadEntry8(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118378)
    End Sub

    Private Sub AppendKeypadEntry9(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118384)
    End Sub

    Private Sub AppendKeypadEntry10(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118390)
    End Sub

    Private Sub BackspaceKeypadEntry(ByVal sender As Object, ByVal e As EventArgs)
        If Trim(GetNoteTextBox().Text) <> "" Then
            If Len(GetNoteTextBox().Text) > 1 Then
                GetNoteTextBox().Text = Mid(GetNoteTextBox().Text, 1, Len(GetNoteTextBox().Text) - 1)
            Else
                GetNoteTextBox().Text = ""
            End If
        End If
    End Sub

    Private Sub AppendKeypadSymbol(ByVal sender As Object, ByVal e As EventArgs)
        GetNoteTextBox().Text = GetNoteTextBox().Text & StringTable.StringTable.GetResourceString(1118396)
    End Sub

    Public Sub 해당동_읽은DB_예외지역_지도에표시하기()
        해당상점예외지역_전체그리기()
        FinishExceptionAreaDrawing()
    End Sub

    Public Sub 해당상점예외지역_전체그리기()

        Dim pixelX As String = ""

        LayoutHelpers.BrowserScriptHelper.TryRunPageScript(GetPreviewBrowser2())

        Dim x_위치값 As String
        Dim y_위치값 As Integer

        Dim strDongName As String
        Dim 행번호 As Integer = 0

        Dim i As Integer
        For i = 행번호 To _exceptionRowCount - 1

            y_위치값 = CInt(GetItemGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1118402)).Value)

            x_위치값 = GetItemGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1118414)).Value.ToString() & StringTable.StringTable.GetResourceString(1118426)
            pixelX = Format(GetItemGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1118436)).Value, StringTable.StringTable.GetResourceString(1118444))
            strDongName = GetItemGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1118464)).Value.ToString.Trim()

            If strDongName <> "" Then
                InvokeHighlightScript(GetPreviewBrowser2(), strDongName, x_위치값 & StringTable.StringTable.GetResourceString(1118478) & pixelX & StringTable.StringTable.GetResourceString(1118524))
            End If

            Application.DoEvents()

        Next

    End Sub

    Public Sub 지역선택버턴자동조절(ByVal i_heigh As Integer)

        GetButton10().Height = i_heigh

        GetButton12().Height = i_heigh

        If i_heigh = 40 Then
            GetButton11().Visible = True
        Else
            GetButton11().Visible = False
        End If

    End Sub

    Public Sub 상점_해당지역주소_즐겨찾기읽어오기20150515(ByVal s동명 As String)

        Dim strSQL As String = ""

        Dim i As Integer

        Dim ibl_dongaCnt As Integer

        Dim strChk_Store As String
        Dim b_ExitLoop As Boolean

        Dim ibl_donga_count As Integer

        Dim arrDonga() As String

        i = 0
        ibl_dongaCnt = 0


        strChk_Store = Trim(AppGlobals.GlobalState.g_str_business_name)

        b_ExitLoop = False


        arrDonga = strChk_Store.Split(","c)
        ibl_donga_count = arrDonga.Length

        strSQL = StringTable.StringTable.GetResourceString(1118550)

        If ibl_donga_count = 1 Then

            strSQL = strSQL & StringTable.StringTable.GetResourceString(1118682) & AppGlobals.GlobalState.g_str_business_name & StringTable.StringTable.GetResourceString(1118728)

            strSQL = strSQL & StringTable.StringTable.GetResourceString(1118738) & AppGlobals.GlobalState.g_str_business_name & StringTable.StringTable.GetResourceString(1118774)

        Else
            strSQL = strSQL & StringTable.StringTable.GetResourceString(1118788) & arrDonga(0) & StringTable.StringTable.GetResourceString(1118832)

            strSQL = strSQL & StringTable.StringTable.GetResourceString(1118842) & arrDonga(0) & StringTable.StringTable.GetResourceString(1118876)

            For ibl_loop As Integer = 1 To ibl_donga_count - 1
                strSQL = strSQL & StringTable.StringTable.GetResourceString(1118886) & arrDonga(ibl_loop) & StringTable.StringTable.GetResourceString(1118920)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(1118930) & arrDonga(ibl_loop) & StringTable.StringTable.GetResourceString(1118964)
            Next

            strSQL = strSQL & StringTable.StringTable.GetResourceString(1118974)

        End If

        strSQL = strSQL & s동명
        strSQL = strSQL & StringTable.StringTable.GetResourceString(1118984) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1119042)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(1119052)

        If DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, _dongDataAdapter, _dongDataTable) = False Then
        Else
            GetDataGridView2().DataSource = _dongDataTable

        End If

        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119098)).Visible = False

        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119108)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119120)).Visible = False

        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119132)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119140)).Visible = False

        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119152)).Visible = False
        GetDataGridView2().Columns(StringTable.StringTable.GetResourceString(1119162)).Visible = False

        GridRowCount = GetDataGridView2().RowCount


    End Sub


    Public Sub 해당동에_설정된_금액을_읽어오기(ByVal s_검사동이름 As String, ByRef L_해당동금액 As Long)

        If GetSummaryGrid().RowCount > 0 Then

            Dim i As Integer
            For i = 0 To GetSummaryGrid().RowCount - 1
                If GetSummaryGrid().Rows(i).Cells(4).Value.ToString.Trim = s_검사동이름 Then
                    L_해당동금액 = CLng(GetSummaryGrid().Rows(i).Cells(5).Value)
                    Exit For
                End If
            Next
        Else
            L_해당동금액 = 0
        End If


    End Sub

    Private Sub OnDistanceFeeFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        거리요금제선택2()
        제일처음_기본화면설정하기20150515()
    End Sub

    Private Sub OnDefaultScreenClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        제일처음_기본화면설정하기20150515()
    End Sub

    Public Sub 거리요금제선택2()
        On Error Resume Next

        GetNoteTextBox().Text = ""
        RemarkTextBox().Text = ""

        cmb_동선택_text를_동선택_으로표시하기()

        GetCustomerGrid().Visible = False

        InitExceptionAreas()

    End Sub

    Public Sub 초기지도그리기준비()

        Dim html_FinalOrigin_e As String

        Dim tHML As String = StringTable.StringTable.GetResourceString(1119174) & MAPNormalizeCoordinates(_mapLatitude) & StringTable.StringTable.GetResourceString(1119190)

        tHML += StringTable.StringTable.GetResourceString(1119208) & MAPNormalizeCoordinates(_mapLongitude) & StringTable.StringTable.GetResourceString(1119224)

        tHML += StringTable.StringTable.GetResourceString(1119242) & MAPNormalizeCoordinates("") & StringTable.StringTable.GetResourceString(1119258)
        tHML += StringTable.StringTable.GetResourceString(1119276) & MAPNormalizeCoordinates("") & StringTable.StringTable.GetResourceString(1119292)

        html_FinalOrigin_e = _
        StringTable.StringTable.GetResourceString(1119310) & MAPNormalizeCoordinates(_mapLatitude.Trim) & _
        StringTable.StringTable.GetResourceString(1119408) & MAPNormalizeCoordinates(_mapLongitude.Trim) & _
        StringTable.StringTable.GetResourceString(1119422) & MAPNormalizeCoordinates(Latitude.Trim) & _
        StringTable.StringTable.GetResourceString(1119438) & MAPNormalizeCoordinates(Longitude.Trim) & _
        StringTable.StringTable.GetResourceString(1119454) & "" & _
        StringTable.StringTable.GetResourceString(1119472) & (GetPreviewBrowser2().Width - 5) & _
        StringTable.StringTable.GetResourceString(1119490) & (GetPreviewBrowser2().Height - 5)

        NavigateAndWait(GetPreviewBrowser2(), html_FinalOrigin_e)
    End Sub

    Private Sub OnMapDocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        If _browser.ReadyState = WebBrowserReadyState.Complete Then
            _isCancelled = True
            RemoveHandler _browser.DocumentCompleted, AddressOf OnMapDocumentCompleted
        End If
    End Sub

End Class
End Namespace

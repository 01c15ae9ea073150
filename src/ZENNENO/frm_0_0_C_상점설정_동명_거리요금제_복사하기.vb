' A form that copies shop settings from a shop under one agency to a shop under another by running
' SQL statements on the configured server. On load it fills both agency combos, either from a
' server query or with the current database name only. Choosing an agency loads its shops into a
' hidden source grid, and a substring filter copies rows from there into the visible grid the user
' clicks. Mouse-up on the visible grids records the chosen shop names in the selected_* fields.
' The copy button reads those fields and runs one group of statements for each ticked checkbox,
' stopping at the first failure.
Imports AppGlobals
Imports ServerLauncher
Imports DataAccess2
Imports App.DataAccess

Namespace ZENNENO
Public Class frm_0_0_C_상점설정_동명_거리요금제_복사하기

    Private dt_가맹점 As DataTable
    Private adt_가맹점 As SqlClient.SqlDataAdapter
    Private dt_가맹점_target As DataTable
    Private adt_가맹점_taget As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Filled by 상점읽어오기: the 원본 pair holds shops of the source agency and the 원본target pair holds
    ''' shops of the target agency; each feeds a hidden grid that 상점검색 filters from.
    ''' </summary>
    Private dt_가맹점_원본 As DataTable
    Private adt_가맹점_원본 As SqlClient.SqlDataAdapter
    Private dt_가맹점_원본target As DataTable
    Private adt_가맹점_원본taget As SqlClient.SqlDataAdapter


    ''' <summary>
    ''' Agency chosen in cmb_대리점명 (the source side); the delivery-area and map-area statements use
    ''' it as the source filter.
    ''' </summary>
    Private selected_지사 As String = ""
    ''' <summary>
    ''' Agency chosen in cmb_복사할_대리점명 (the target side); every copy statement puts it into the SQL.
    ''' </summary>
    Private selected_대리점명 As String = ""
    ''' <summary>
    ''' Compared with 적용_대리점명, after a string-table text is removed from both, before any copy runs;
    ''' the copy only proceeds when the two are equal.
    ''' </summary>
    Private selected_from_rec As String = ""
    Private 적용_대리점명 As String = ""
    ''' <summary>
    ''' Column 0 of the row last released in the visible source grid; used as the source shop
    ''' filter.
    ''' </summary>
    Private selected_from_상점명 As String = ""
    ''' <summary>
    ''' Columns 0 and 1 of the row last released in the visible target grid; the second is converted
    ''' with CLng, so that column must hold a number.
    ''' </summary>
    Private selected_to_rec As String = ""
    Private selected_from_rec_원본 As Long = 0
    Private selected_to_rec_원본 As Long = 0
    ''' <summary>
    ''' Set on load to GlobalState.DatabaseName; used as the only combo item when no agency list is
    ''' loaded or the query returns no rows.
    ''' </summary>
    Private selected_from_상점명_원본 As String = ""
    Private selected_to_상점명_원본 As String = ""
    Private selected_to_적용_대리점명 As String = ""
    ''' <summary>
    ''' Set on load to 9, 3 or 0; the value 9 together with an empty agency-group name makes
    ''' 대리점읽어오기_2025 use its alternative WHERE fragment.
    ''' </summary>
    Private selected_cash As Integer = 0
    ''' <summary>
    ''' Copied from ReportBuilder on load; the first of these is passed to 대리점읽어오기_2025 as the
    ''' agency-group name.
    ''' </summary>
    Private selected_최초설정등록일 As String = ""
    Private selected_마지막변경일시 As String = ""

    Private dt_대리점 As DataTable
    Private adt_대리점 As SqlClient.SqlDataAdapter
    Private dt_콜정보 As DataTable
    Private adt_콜정보 As SqlClient.SqlDataAdapter
    Private dt_상점목록 As DataTable
    Private adt_상점목록 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' bs_상점명_원본 binds dt_대리점 to DBG_리스트_대리점, and the combos are then filled from that grid's rows.
    ''' </summary>
    Private bs_상점명 As New BindingSource
    Private bs_상점명_원본 As New BindingSource
    Private bs_복사할_대리점 As New BindingSource
    ''' <summary>
    ''' Re-entrancy guard for the two agency combos: while a handler runs, a nested
    ''' SelectedIndexChanged returns at once. It is reset on every normal path out of the handler.
    ''' </summary>
    Private 마지막설정모드 As Boolean = False

    ''' <summary>
    ''' When True, the next selection change in either agency combo clears it and skips loading
    ''' shops.
    ''' </summary>
    Private 누구냐 As Boolean = False
    Private 누구냐2 As Boolean = False
    Private selected_from_원본key As String = ""
    ''' <summary>
    ''' Last search text that was filtered, for each search box; key-ups that leave the trimmed text
    ''' unchanged do not re-filter.
    ''' </summary>
    Private 이전값_txt_상점검색 As String = ""

    Private 보조기억1 As Boolean = False
    Private selected_to_원본key As String = ""
    Private 이전값_txt_상점검색2 As String = ""

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a single-quoted SQL literal, for
    ''' example O'Neil becomes O''Neil; Nothing gives "".
    ''' </summary>
    Private Shared Function SQL문자열(ByVal 값 As String) As String
        If 값 Is Nothing Then Return ""
        Return 값.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reconfigures only when the combo text differs from the global server, then writes back
    ''' whatever Configure leaves in GlobalState.SelectedServer.
    ''' </summary>
    Private Sub cmb서버선택_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb서버선택.SelectedIndexChanged
        If cmb서버선택.Text <> GlobalState.SelectedServer Then
            GlobalState.SelectedServer = cmb서버선택.Text
            ServerSetup.Configure()
            cmb서버선택.Text = GlobalState.SelectedServer
        End If
    End Sub

    ''' <summary>
    ''' Header clicks give -1 indices and are ignored. Only the shop name is stored here; the copy
    ''' button checks the grid's SelectedRows separately.
    ''' </summary>
    Private Sub dbg_상점명_선택_CellMouseUp(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dbg_상점명_선택.CellMouseUp
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex < 0 Then Exit Sub
        selected_from_상점명 = dbg_상점명_선택.Rows(e.RowIndex).Cells(0).Value.ToString()
    End Sub

    ''' <summary>
    ''' Stores the target shop name from cell 0 and the numeric value from cell 1, which the
    ''' map-area statement needs.
    ''' </summary>
    Private Sub dbg_상점명_타켓_CellMouseUp(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dbg_상점명_타켓.CellMouseUp
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex < 0 Then Exit Sub
        selected_to_rec = dbg_상점명_타켓.Rows(e.RowIndex).Cells(0).Value.ToString()
        selected_to_rec_원본 = CLng(dbg_상점명_타켓.Rows(e.RowIndex).Cells(1).Value)
    End Sub

    ''' <summary>
    ''' Checks that a row is selected in both grids and that the agency check passes. It then runs
    ''' the ticked groups in a fixed order: distance fare (one statement), delivery area (three
    ''' statements) and map-area fare (two statements). Each ExecuteSQL result of -1 shows the
    ''' failing SQL and exits. Statements that already ran are not undone here, so a failure in a
    ''' later group leaves the earlier groups applied.
    ''' </summary>
    Private Sub CMB_복사하기_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CMB_복사하기.Click
        Dim sql As String

        If dbg_상점명_선택.SelectedRows.Count <= 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(308678), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If dbg_상점명_타켓.SelectedRows.Count <= 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(308716), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' A mismatch only shows a message; nothing is executed.
        If selected_from_rec.Replace(StringTable.StringTable.GetResourceString(308758), "") <> 적용_대리점명.Replace(StringTable.StringTable.GetResourceString(308764), "") Then
            MsgBox(StringTable.StringTable.GetResourceString(308770), MsgBoxStyle.Critical)
        Else
            sql = ""
            ' Four fixed fragments are followed by the target agency and the target shop, each
            ' inserted through SQL문자열.
            If CHK_거리요금설정.Checked Then
                sql = StringTable.StringTable.GetResourceString(308836)
                sql &= StringTable.StringTable.GetResourceString(308868)
                sql &= StringTable.StringTable.GetResourceString(308918)
                sql &= StringTable.StringTable.GetResourceString(308946)
                sql = sql & StringTable.StringTable.GetResourceString(309002) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(309040)
                sql = sql & StringTable.StringTable.GetResourceString(309048) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(309076)
                ' This code treats a return value of -1 as failure; the message shows the whole
                ' statement between two string-table texts.
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(309084) & sql & StringTable.StringTable.GetResourceString(309130), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Three statements run in sequence. The first uses the target agency twice and the
            ' source agency once. The second is keyed on the target agency and shop. The third
            ' joins the target agency and shop with the source agency and source shop name.
            If Chk_배달가능동.Checked Then
                sql = ""
                sql = StringTable.StringTable.GetResourceString(309186)
                sql = sql & StringTable.StringTable.GetResourceString(309336) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(309388)
                sql &= StringTable.StringTable.GetResourceString(309458)
                sql &= StringTable.StringTable.GetResourceString(309528)
                sql &= StringTable.StringTable.GetResourceString(309560)
                sql &= StringTable.StringTable.GetResourceString(309572)
                sql &= StringTable.StringTable.GetResourceString(309618)
                sql &= StringTable.StringTable.GetResourceString(309688)
                sql = sql & StringTable.StringTable.GetResourceString(309734) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(309770)
                sql &= StringTable.StringTable.GetResourceString(309778)
                sql = sql & StringTable.StringTable.GetResourceString(309796) & SQL문자열(selected_지사) & StringTable.StringTable.GetResourceString(309832)
                sql &= StringTable.StringTable.GetResourceString(309840)
                sql &= StringTable.StringTable.GetResourceString(309874)
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(309924) & sql & StringTable.StringTable.GetResourceString(309970), MsgBoxStyle.Critical)
                    Exit Sub
                End If

                sql = ""
                sql = StringTable.StringTable.GetResourceString(310026)
                sql &= StringTable.StringTable.GetResourceString(310068)
                sql = sql & StringTable.StringTable.GetResourceString(310126) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(310162)
                sql = sql & StringTable.StringTable.GetResourceString(310170) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(310196)
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(310204) & sql & StringTable.StringTable.GetResourceString(310250), MsgBoxStyle.Critical)
                    Exit Sub
                End If

                sql = StringTable.StringTable.GetResourceString(310306)
                sql = sql & StringTable.StringTable.GetResourceString(310456) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(310478) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(310490)
                sql &= StringTable.StringTable.GetResourceString(310574)
                sql = sql & StringTable.StringTable.GetResourceString(310612) & SQL문자열(selected_지사) & StringTable.StringTable.GetResourceString(310648)
                sql = sql & StringTable.StringTable.GetResourceString(310656) & SQL문자열(selected_from_상점명) & StringTable.StringTable.GetResourceString(310682)
                sql &= StringTable.StringTable.GetResourceString(310690)
                sql &= StringTable.StringTable.GetResourceString(310762)
                sql = sql & StringTable.StringTable.GetResourceString(310772) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(310898) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(310928)
                sql &= StringTable.StringTable.GetResourceString(310936)
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(310946) & sql & StringTable.StringTable.GetResourceString(310992), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Two statements. The second also embeds selected_to_rec_원본 through CStr rather than
            ' SQL문자열, because it is a Long and needs no quote escaping.
            If chk_지도영역요금제.Checked Then
                sql = StringTable.StringTable.GetResourceString(311048)
                sql &= StringTable.StringTable.GetResourceString(311092)
                sql = sql & StringTable.StringTable.GetResourceString(311154) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(311192)
                sql = sql & StringTable.StringTable.GetResourceString(311200) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(311228)
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(311236) & sql & StringTable.StringTable.GetResourceString(311282), MsgBoxStyle.Critical)
                    Exit Sub
                End If

                sql = StringTable.StringTable.GetResourceString(311338)
                sql = sql & StringTable.StringTable.GetResourceString(311522) & CStr(selected_to_rec_원본) & StringTable.StringTable.GetResourceString(311544) & SQL문자열(selected_to_rec) & StringTable.StringTable.GetResourceString(311558) & SQL문자열(selected_대리점명) & StringTable.StringTable.GetResourceString(311572)
                sql &= StringTable.StringTable.GetResourceString(311672)
                sql = sql & StringTable.StringTable.GetResourceString(311710) & SQL문자열(selected_지사) & StringTable.StringTable.GetResourceString(311748)
                sql = sql & StringTable.StringTable.GetResourceString(311756) & SQL문자열(selected_from_상점명) & StringTable.StringTable.GetResourceString(311784)
                sql &= StringTable.StringTable.GetResourceString(311792)
                If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(311836) & sql & StringTable.StringTable.GetResourceString(311882), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Shown once every ticked group has succeeded; it also appears when no box is ticked
            ' and nothing ran.
            MsgBox(StringTable.StringTable.GetResourceString(311938), MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets any failing step be skipped while loading continues. When no
    ''' database name is set yet, a default server is chosen from the string table and configured
    ''' before the name is read.
    ''' </summary>
    Private Sub frm_0_0_C_상점설정_동명_거리요금제_복사하기_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        If GlobalState.DatabaseName Is Nothing Then
            GlobalState.SelectedServer = StringTable.StringTable.GetResourceString(311968)
            cmb서버선택.Text = StringTable.StringTable.GetResourceString(311988)
            ServerSetup.Configure()
        End If
        selected_from_상점명_원본 = GlobalState.DatabaseName
        selected_to_상점명_원본 = GlobalState.DatabaseName
        selected_to_적용_대리점명 = selected_to_상점명_원본
        cmb서버선택.Text = GlobalState.SelectedServer

        ' For this login the server panel is shown and the server list is filled. The block below
        ' sets selected_cash again, so a login that matches here but not in the next check ends
        ' with 3 or 0 rather than 9.
        If GlobalState.LoginId = StringTable.StringTable.GetResourceString(312008) Then
            P_서버선택.Visible = True
            ServerSetup.PopulateServerList(cmb서버선택)
            If GlobalState.SelectedServer <> "" Then
                cmb서버선택.Text = GlobalState.SelectedServer
            End If
            selected_cash = 9
            ReportBuilder.ServerMode = 1
        End If

        If GlobalState.LoginId = StringTable.StringTable.GetResourceString(312018) Then
            selected_cash = 9
        Else
            ' Example: a FailedCount of 1 gives 3; any other count gives 0.
            If ReportBuilder.FailedCount = 1 Then
                selected_cash = 3
            Else
                selected_cash = 0
            End If
        End If

        selected_최초설정등록일 = ReportBuilder.ItemName
        selected_마지막변경일시 = ReportBuilder.Category

        ' Both operands of And are evaluated. When FailedCount is 1 and ItemName is not blank, the
        ' search panels are shown and the agency list is queried; otherwise each combo holds only
        ' the current database name.
        If ReportBuilder.FailedCount = 1 And ReportBuilder.ItemName.Trim() <> "" Then
            p_검색대리점.Visible = True
            P_검색대리점TO.Visible = True
            대리점읽어오기_2025(selected_최초설정등록일, 1)
        Else
            p_검색대리점.Visible = False
            P_검색대리점TO.Visible = False
            cmb_대리점명.Items.Clear()
            cmb_대리점명.Items.Add(selected_to_상점명_원본)
            cmb_복사할_대리점명.Items.Clear()
            cmb_복사할_대리점명.Items.Add(selected_to_상점명_원본)
        End If
        ' If this text matches an item, the combo can select it, which raises SelectedIndexChanged
        ' and loads that agency's shops.
        cmb_대리점명.Text = selected_to_상점명_원본
        cmb_복사할_대리점명.Text = selected_to_상점명_원본
    End Sub

    ''' <summary>
    ''' Builds the agency query from string-table fragments. An empty S_A지사명 combined with
    ''' selected_cash = 9 takes the alternative clause; otherwise the name is quoted into a filter.
    ''' ConfigureServerFive runs before Server14 is queried. The result is bound to the grid, and
    ''' both combos and both autocomplete sources are rebuilt from column 0, trimmed.
    ''' </summary>
    Public Sub 대리점읽어오기_2025(ByVal S_A지사명 As String, ByVal i_지사장여부 As Integer)
        DBG_리스트_대리점.VirtualMode = True
        Dim 자동완성1, 자동완성2 As AutoCompleteStringCollection
        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(312028)
        sql &= StringTable.StringTable.GetResourceString(312082)
        sql &= StringTable.StringTable.GetResourceString(312152)
        sql &= StringTable.StringTable.GetResourceString(312200)
        Dim i As Integer
        Dim 대리점명 As String

        If S_A지사명 = "" And selected_cash = 9 Then
            sql &= StringTable.StringTable.GetResourceString(312250)
        Else
            sql = sql & StringTable.StringTable.GetResourceString(312304) & SQL문자열(S_A지사명) & StringTable.StringTable.GetResourceString(312338)
        End If
        sql &= StringTable.StringTable.GetResourceString(312430)
        sql &= StringTable.StringTable.GetResourceString(312470)

        ' Server configuration must come first, so the query runs against the server it sets up.
        ServerRegistry.ConfigureServerFive()
        ServerRegistry.Server14.GetDatatable(sql, adt_대리점, dt_대리점)

        bs_상점명_원본.DataSource = dt_대리점
        bs_상점명_원본.Filter = ""
        DBG_리스트_대리점.DataSource = bs_상점명_원본
        ' Lets pending UI work run so the grid reflects the bound rows before RowCount is read
        ' below.
        Application.DoEvents()

        cmb_대리점명.Items.Clear()
        cmb_복사할_대리점명.Items.Clear()
        자동완성1 = New AutoCompleteStringCollection
        자동완성2 = New AutoCompleteStringCollection

        ' With no rows, each combo falls back to the current database name, and the autocomplete
        ' sources are left unchanged.
        If DBG_리스트_대리점.RowCount > 0 Then
            For i = 0 To DBG_리스트_대리점.RowCount - 1
                대리점명 = DBG_리스트_대리점.Rows(i).Cells(0).Value.ToString().Trim()
                cmb_대리점명.Items.Add(대리점명)
                cmb_복사할_대리점명.Items.Add(대리점명)
                자동완성1.Add(대리점명)
                자동완성2.Add(대리점명)
            Next
            txt_검색_대리점.AutoCompleteCustomSource = 자동완성1
            txt_검색_대리점TO.AutoCompleteCustomSource = 자동완성2
        Else
            cmb_대리점명.Items.Add(selected_to_상점명_원본)
            cmb_복사할_대리점명.Items.Add(selected_to_상점명_원본)
        End If
    End Sub

    Private Sub dbg_상점명_선택_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_상점명_선택.CellContentClick
    End Sub

    ''' <summary>
    ''' Takes the agency from Text rather than SelectedItem and loads its shops into the source side
    ''' (index 0). An empty selection only releases the guard.
    ''' </summary>
    Private Sub cmb_대리점명_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_대리점명.SelectedIndexChanged
        If 마지막설정모드 Then Exit Sub
        마지막설정모드 = True
        selected_지사 = If(cmb_대리점명.SelectedItem Is Nothing, "", cmb_대리점명.SelectedItem.ToString())
        If selected_지사 = "" Then
            마지막설정모드 = False
        Else
            If 누구냐 Then
                누구냐 = False
            Else
                selected_지사 = cmb_대리점명.Text
                상점읽어오기(selected_지사, 0)
            End If
            마지막설정모드 = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the source-agency handler for the target side: it stores selected_대리점명 and loads
    ''' shops with index 1.
    ''' </summary>
    Private Sub cmb_복사할_대리점명_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_복사할_대리점명.SelectedIndexChanged
        If 마지막설정모드 Then Exit Sub
        마지막설정모드 = True
        selected_대리점명 = If(cmb_복사할_대리점명.SelectedItem Is Nothing, "", cmb_복사할_대리점명.SelectedItem.ToString())
        If selected_대리점명 = "" Then
            마지막설정모드 = False
        Else
            If 누구냐 Then
                누구냐 = False
            Else
                selected_대리점명 = cmb_복사할_대리점명.Text
                상점읽어오기(selected_대리점명, 1)
            End If
            마지막설정모드 = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the search text into the combo; an exact item match can select it and trigger a shop
    ''' load.
    ''' </summary>
    Private Sub txt_검색_대리점_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_검색_대리점.KeyUp
        cmb_대리점명.Text = txt_검색_대리점.Text
    End Sub

    Private Sub txt_검색_대리점_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txt_검색_대리점.MouseDoubleClick
        cmb_대리점명.Text = txt_검색_대리점.Text
    End Sub

    Private Sub txt_검색_대리점_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles txt_검색_대리점.MouseEnter
    End Sub

    Private Sub txt_검색_대리점_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_검색_대리점.TextChanged
    End Sub

    ''' <summary>
    ''' Same as the source search box, but for the target agency combo.
    ''' </summary>
    Private Sub txt_검색_대리점TO_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_검색_대리점TO.KeyUp
        cmb_복사할_대리점명.Text = txt_검색_대리점TO.Text
    End Sub

    Private Sub txt_검색_대리점TO_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txt_검색_대리점TO.MouseDoubleClick
        cmb_복사할_대리점명.Text = txt_검색_대리점TO.Text
    End Sub

    Private Sub txt_검색_대리점TO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_검색_대리점TO.TextChanged
    End Sub

    Private Sub txt_대리점_상점검색_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_대리점_상점검색.KeyDown, txt_대리점_상점검색TO.KeyDown
    End Sub

    ''' <summary>
    ''' ProcessKey arrives while an IME is composing a character, so it is skipped. Enter always
    ''' re-filters. Other keys re-filter only when the untrimmed text is longer than one character
    ''' and its trimmed form has changed: typing "a" does nothing, then "ab" filters.
    ''' </summary>
    Private Sub txt_대리점_상점검색_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_대리점_상점검색.KeyUp
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            이전값_txt_상점검색 = txt_대리점_상점검색.Text.Trim()
            상점검색(0, 1)
        Else
            If txt_대리점_상점검색.Text.Length > 1 Or e.KeyCode = Keys.Enter Then
                If 이전값_txt_상점검색 <> txt_대리점_상점검색.Text.Trim() Then
                    이전값_txt_상점검색 = txt_대리점_상점검색.Text.Trim()
                    상점검색(0, 0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs one agency-filtered query. Index 0 fills the source table and hidden grid, index 1
    ''' fills the target ones, and each then refreshes its visible grid through 상점검색. If
    ''' GetDatatable returns False, a message is shown and the visible grid keeps its old rows.
    ''' </summary>
    Public Sub 상점읽어오기(ByVal S_대리점명 As String, ByVal I_index As Integer)
        Dim sql As String = ""
        On Error Resume Next
        sql = ""
        sql = StringTable.StringTable.GetResourceString(312504)
        sql &= StringTable.StringTable.GetResourceString(312542)
        sql = sql & StringTable.StringTable.GetResourceString(312570) & SQL문자열(S_대리점명) & StringTable.StringTable.GetResourceString(312604)

        Select Case I_index
            Case 0
                If Not ServerRegistry.Server01.GetDatatable(sql, adt_가맹점_원본, dt_가맹점_원본) Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(312694))
                    Exit Sub
                End If
                dbg_상점명_선택_원본.DataSource = dt_가맹점_원본
                상점검색(0, 0)
            Case 1
                If Not ServerRegistry.Server01.GetDatatable(sql, adt_가맹점_원본taget, dt_가맹점_원본target) Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(312732))
                    Exit Sub
                End If
                dbg_상점명_타켓_원본.DataSource = dt_가맹점_원본target
                상점검색(1, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Copies rows whose trimmed, lower-cased column 0 contains the trimmed, lower-cased search
    ''' text, for example " Pi" matching "Pizza House"; an empty search copies every row. The
    ''' visible grid is first given the source grid's row count, filled cell by cell and then cut to
    ''' the number of matches, so it must not be data-bound.
    ''' </summary>
    Public Sub 상점검색(ByVal I_0원본_1타겟 As Integer, ByVal i_종류0전체 As Integer)
        Dim 일치 As Boolean
        Dim 원본grid, 대상grid As DataGridView
        Dim 대상행 As Integer
        Dim 검색어 As String
        Dim 검색창 As TextBox
        Dim i As Integer
        Dim 셀값 As String

        Select Case I_0원본_1타겟
            Case 0, 1
                If I_0원본_1타겟 = 0 Then
                    원본grid = dbg_상점명_선택_원본
                    대상grid = dbg_상점명_선택
                    검색창 = txt_대리점_상점검색
                Else
                    원본grid = dbg_상점명_타켓_원본
                    대상grid = dbg_상점명_타켓
                    검색창 = txt_대리점_상점검색TO
                End If
                검색어 = 검색창.Text.Trim().ToLower()
                ' When the source grid is empty, the visible grid keeps whatever rows it had
                ' before.
                If 원본grid.RowCount = 0 Then Exit Select

                대상grid.RowCount = 원본grid.RowCount
                대상행 = 0
                For i = 0 To 원본grid.RowCount - 1
                    If 검색어 = "" Then
                        일치 = True
                    Else
                        셀값 = 원본grid.Rows(i).Cells(0).Value.ToString().Trim().ToLower()
                        일치 = 셀값.Contains(검색어)
                    End If
                    If 일치 Then
                        대상grid.Rows(대상행).Cells(0).Value = 원본grid.Rows(i).Cells(0).Value
                        대상grid.Rows(대상행).Cells(1).Value = 원본grid.Rows(i).Cells(1).Value
                        대상행 += 1
                    End If
                Next
                대상grid.RowCount = 대상행
                대상grid.ClearSelection()
        End Select
    End Sub

    ''' <summary>
    ''' One-shot timer: it stops itself on the first tick and sets 누구냐2.
    ''' </summary>
    Private Sub tim_키입력1초_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tim_키입력1초.Tick
        누구냐2 = True
        tim_키입력1초.Stop()
        Select Case selected_from_원본key
            Case StringTable.StringTable.GetResourceString(312770)
            Case StringTable.StringTable.GetResourceString(312798)
        End Select
    End Sub

    ''' <summary>
    ''' Only clears the text. The target grid is filtered again on the next key-up in that box, not
    ''' here.
    ''' </summary>
    Private Sub 상점검색2초기화_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 상점검색2초기화.Click
        txt_대리점_상점검색TO.Text = ""
    End Sub

    ''' <summary>
    ''' Target-side twin of the source search key-up; it tracks its own previous value in
    ''' 이전값_txt_상점검색2 and filters with index 1.
    ''' </summary>
    Private Sub txt_대리점_상점검색TO_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_대리점_상점검색TO.KeyUp
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            이전값_txt_상점검색2 = txt_대리점_상점검색TO.Text.Trim()
            상점검색(1, 1)
        Else
            If txt_대리점_상점검색TO.Text.Length > 1 Or e.KeyCode = Keys.Enter Then
                If 이전값_txt_상점검색2 <> txt_대리점_상점검색TO.Text.Trim() Then
                    이전값_txt_상점검색2 = txt_대리점_상점검색TO.Text.Trim()
                    상점검색(1, 0)
                End If
            End If
        End If
    End Sub

    Private Sub txt_대리점_상점검색TO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_대리점_상점검색TO.TextChanged
    End Sub

End Class
End Namespace

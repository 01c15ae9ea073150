' Loads store names and messages from the server into data-bound grids, then copies filtered rows
' from those grids into the unbound grids the user picks recipients from. 상점읽어오기 fills HistoryGrid
' and then calls 읽은상점_표시하기 to fill ContactGrid. Message_읽어오기_당일자 fills the recipient grid, which
' 읽은기사_표시하기 and 읽은메세지기사_표시하기 read. The key-up handlers store filter text in fields that the
' display methods read, so a query must run before its display method shows anything. The tab
' handler sets Fel2330WKG8, and the lookup-grid click handler reads it to choose which list to
' scroll.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924
    Inherits Form

    ''' <summary>
    ''' Last value written to every ContactGrid row by the check-all toggle; it starts False, so the
    ''' first click checks all rows and the next click clears them.
    ''' </summary>
    Dim 읽은_상점_선택 As Boolean


    Sub 상점읽어오기()
        ' Any runtime error below moves on to the next statement instead of raising, so a failed
        ' grid or query step does not stop the method.
        On Error Resume Next

        ' Without a database name the PCCode filter cannot be built, so the method returns and the
        ' grids keep their current contents.
        If AppGlobals.GlobalState.DatabaseName = "" Then Exit Sub

        Dim close_str As String = ""
        ' Renames AttachmentGrid column 1 on every call, using a name built from character codes.
        AttachmentGrid.Columns(1).Name = Chr(68) & Chr(97) & Chr(116) & Chr(101)

        ' When o8v2gIYlV2D is True, rows are limited to an Email_Site equal to o0H2g5Ous1g;
        ' doubling single quotes keeps the value inside the SQL literal.
        If AppGlobals.GlobalState.o8v2gIYlV2D = True Then
            close_str = " and Email_Site='" & Replace(AppGlobals.GlobalState.o0H2g5Ous1g, "'", "''") & "'"
        End If

        Dim Sql As String = ""
        ' PCCode is matched with LIKE between % signs, so any code containing DatabaseName
        ' matches. DISTINCT applies to the Name and Date pair, so one name seen on two dates
        ' yields two rows.
        Sql = "Select distinct [Name], Date From Tbl_Client_Message_Inbox Where PCCode like '%" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "%' and Name is not null and Name <> ''"
        Sql = Sql & close_str

        ' A fragment is added only when exactly one box is checked: auto-scroll on and notify off
        ' adds 1094964, auto-scroll off and notify on adds 1095002, and both or neither add
        ' nothing.
        If GetAutoScrollCheckBox().Checked Then
            If Not GetNotifyCheckBox().Checked Then
                Sql = Sql & StringTable.StringTable.GetResourceString(1094964)
            End If
        Else
            If GetNotifyCheckBox().Checked Then
                Sql = Sql & StringTable.StringTable.GetResourceString(1095002)
            End If
        End If

        ' ORDER BY goes last so that it follows every WHERE fragment appended above.
        Sql = Sql & " Order by Date Desc "

        ' GetDatatable fills _noticeTable2 through _noticeAdapter2 and returns True on success; on
        ' False HistoryGrid keeps its previous data source.
        Dim bOK As Boolean = DataAccess2.ServerRegistry.Server01.GetDatatable(Sql, _noticeAdapter2, _noticeTable2)

        If bOK = False Then
            MessageBox.Show("상점을 읽어오는데 오류가 있습니다.")
            Exit Sub

        End If

        ' HistoryGrid is bound directly; ContactGrid is not bound and gets copied rows from
        ' 읽은상점_표시하기.
        HistoryGrid.DataSource = _noticeTable2


        ' On an empty result ContactGrid is emptied as well.
        If HistoryGrid.RowCount <= 0 Then
            ContactGrid.RowCount = 0
            Exit Sub
        End If

        If HistoryGrid.RowCount > 0 Then

            읽은상점_표시하기()

        End If



    End Sub

    ''' <summary>
    ''' Queries messages between the two date boxes into the recipient grid; the article and message
    ''' display methods then read that grid.
    ''' </summary>
    Sub Message_읽어오기_당일자()

        Dim Sql As String = ""
        On Error Resume Next
        On Error Resume Next

        '' 끝단어를 정한다
        Dim Where_str As String
        ' Both branches give the same start bound: the StartDateMaskBox text with midnight
        ' appended and quotes doubled.
        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            Where_str = Replace(StartDateMaskBox.Text, "'", "''") & " 00:00:00"
        Else
            Where_str = Replace(StartDateMaskBox.Text, "'", "''") & " 00:00:00"
        End If

        ' The end text must parse as a date because DateAdd converts it below; if it does not, no
        ' query is sent.
        If Not IsDate(EndDateMaskBox.Text) Then
            MessageBox.Show("날짜 형식이 올바르지 않습니다.")
            Exit Sub
        End If

        ' The end bound is midnight after the EndDateMaskBox day, so that whole day falls inside the
        ' range.
        Dim Where_str_end As String = CDate(DateAdd("d", 1, EndDateMaskBox.Text)) & " 00:00:00"

        On Error Resume Next

        Sql = ""


        ' The query shape depends on whether GdR2dy8eUVJ equals DatabaseName. The first shape
        ' inserts GdR2dy8eUVJ once and the second inserts it twice, and both place the date bounds
        ' between fixed resource fragments.
        If AppGlobals.GlobalState.GdR2dy8eUVJ = AppGlobals.GlobalState.DatabaseName Then

            Sql = StringTable.StringTable.GetResourceString(1095178)
            Sql = Sql & StringTable.StringTable.GetResourceString(1095460)
            Sql = Sql & StringTable.StringTable.GetResourceString(1095480) & Where_str & StringTable.StringTable.GetResourceString(1095534) & Where_str_end & StringTable.StringTable.GetResourceString(1095596)
            Sql = Sql & StringTable.StringTable.GetResourceString(1095608) & Replace(AppGlobals.GlobalState.GdR2dy8eUVJ, "'", "''") & StringTable.StringTable.GetResourceString(1095674)
            Sql = Sql & StringTable.StringTable.GetResourceString(1095696)

        Else

            Sql = StringTable.StringTable.GetResourceString(1095766)
            Sql = Sql & StringTable.StringTable.GetResourceString(1096048)
            Sql = Sql & StringTable.StringTable.GetResourceString(1096068)
            Sql = Sql & StringTable.StringTable.GetResourceString(1096152) & Where_str & StringTable.StringTable.GetResourceString(1096214) & Where_str_end & StringTable.StringTable.GetResourceString(1096276)
            Sql = Sql & StringTable.StringTable.GetResourceString(1096288) & Replace(AppGlobals.GlobalState.GdR2dy8eUVJ, "'", "''") & StringTable.StringTable.GetResourceString(1096348) & Replace(AppGlobals.GlobalState.GdR2dy8eUVJ, "'", "''") & StringTable.StringTable.GetResourceString(1096408)
            Sql = Sql & StringTable.StringTable.GetResourceString(1096430)

        End If

        ' The grid is rebound only on success; on failure it keeps the previous MessageTable
        ' contents.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(Sql, MessageDataAdapter, MessageTable) = False Then
            MessageBox.Show("메시지 읽기에 실패했습니다.")
            Exit Sub
        End If

        GetRecipientGrid().DataSource = MessageTable
        ' Column 0 gets a display format built from character codes; it changes only how that
        ' column's values are shown.
        GetRecipientGrid().Columns(0).DefaultCellStyle.Format = Chr(121) & Chr(121) & Chr(121) & Chr(121) & "-" & Chr(77) & Chr(77) & "-" & Chr(100) & Chr(100)

        GetRecipientGrid().Columns(3).Width = 370

        Dim iMailcount As Integer = GetRecipientGrid().RowCount
        If iMailcount < 1 Then
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Tabs 0 and 1 set Fel2330WKG8 to 0 or 1, which OnModeGridCellMouseClick uses to choose
    ''' between ContactGrid and AttachmentGrid. Each tab then refreshes its list and clears the
    ''' selection.
    ''' </summary>
    Private Sub OnModeSelectedIndexChanged(sender As Object, e As EventArgs)
        Select Case GetMainTabs().SelectedIndex
            Case 0
                AppGlobals.GlobalState.Fel2330WKG8 = 0

                lbl_보내기조건.Text = "[읽은 상점목록]"

                ' The two check boxes are shown only on tab 0, since only the store query in
                ' 상점읽어오기 reads them.
                GetAutoScrollCheckBox().Visible = True
                GetNotifyCheckBox().Visible = True


                LookupGrid.Top = 0
                LookupGrid.Left = 0
                ' LookupGrid is moved into MainPanel() on tab 0 and into ButtonPanel on tab 1, at
                ' the panel's top-left corner.
                LookupGrid.Parent = MainPanel()

                읽은상점_표시하기()

                선택_Clear하기()
            Case 1

                AppGlobals.GlobalState.Fel2330WKG8 = 1

                lbl_보내기조건.Text = "[기사목록]"

                GetAutoScrollCheckBox().Visible = False
                GetNotifyCheckBox().Visible = False

                LookupGrid.Parent = ButtonPanel
                LookupGrid.Top = 0
                LookupGrid.Left = 0

                읽은기사_표시하기()

                선택_Clear하기()

            ' Tab 2 leaves Fel2330WKG8 unchanged, so lookup clicks keep acting as they did on the
            ' previous tab.
            Case 2
                lbl_보내기조건.Text = "[부산 지사]"

                GetAutoScrollCheckBox().Visible = False
                GetNotifyCheckBox().Visible = False

                읽은기사_표시하기()

                선택_Clear하기()

        End Select
    End Sub


    Private Sub OnArticleFilterKeyUp(sender As Object, e As KeyEventArgs)

        ' Keys.ProcessKey is reported while an IME is still composing a character, so the list is
        ' refiltered only on keys that complete input.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode <> Keys.ProcessKey Then _articleFilter = SubjectTextBox.Text

        읽은기사_표시하기()

    End Sub

    Private Sub OnStoreFilterKeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode <> Keys.ProcessKey Then _statusText = NameTextBox.Text

        읽은상점_표시하기()

    End Sub

    Private Sub OnMessageFilterKeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode <> Keys.ProcessKey Then _messageFilter = SearchTextBox.Text

        읽은메세지기사_표시하기()

    End Sub

    ''' <summary>
    ''' Copies HistoryGrid rows whose column 0 contains _statusText into ContactGrid columns 1 and
    ''' 2. For example, 5 source rows with 2 matches fill ContactGrid rows 0 and 1, then shrink
    ''' RowCount to 2.
    ''' </summary>
    Sub 읽은상점_표시하기()


        ContactGrid.SuspendLayout()

        ' RowCount is first set to the source count, the largest possible result, so that matches
        ' can be written to the front by index before the grid is trimmed.
        ContactGrid.RowCount = HistoryGrid.RowCount
        Dim newRow_cnt As Integer = 0
        For ii = 0 To ContactGrid.RowCount - 1

            Dim dongzzi As Boolean = False

            If _statusText.Trim = "" Then
                dongzzi = True
            Else


                ' IndexOf is a case-sensitive substring test on the name column only; a blank or
                ' all-space filter passes every row.
                If HistoryGrid.Rows(ii).Cells(0).Value.ToString.IndexOf(_statusText) >= 0 Then
                    dongzzi = True
                Else
                    ''그외
                End If

            End If

            '' 데이터가 존재하면...
            If dongzzi = True Then
                ContactGrid.Rows(newRow_cnt).Cells(1).Value = HistoryGrid.Rows(ii).Cells(0).Value
                ContactGrid.Rows(newRow_cnt).Cells(2).Value = HistoryGrid.Rows(ii).Cells(1).Value

                newRow_cnt = newRow_cnt + 1

            End If

        Next

        ' Trimming to newRow_cnt drops the leftover rows beyond the last match.
        ContactGrid.RowCount = newRow_cnt


        ContactGrid.Columns(1).Width = 150
        ContactGrid.Columns(2).Width = 100
        ContactGrid.Columns(0).Width = 70

        ContactGrid.ClearSelection()


        ContactGrid.ResumeLayout()


    End Sub


    ''' <summary>
    ''' Filters RecipientGrid by _articleFilter on column 0 and copies source columns 0 to 2 into
    ''' AttachmentGrid columns 1 to 3, using the same fill-then-trim approach as the store list.
    ''' </summary>
    Sub 읽은기사_표시하기()

        AttachmentGrid.SuspendLayout()
        AttachmentGrid.RowCount = RecipientGrid.RowCount
        Dim new_cnt As Integer = 0
        For ii = 0 To AttachmentGrid.RowCount - 1

            Dim sanfd_str As Boolean = False
            If _articleFilter.Trim = "" Then
                sanfd_str = True
            Else

                If RecipientGrid.Rows(ii).Cells(0).Value.ToString.IndexOf(_articleFilter) >= 0 Then
                    sanfd_str = True
                Else
                    ''그외
                End If
            End If

            If sanfd_str = True Then
                AttachmentGrid.Rows(new_cnt).Cells(1).Value = RecipientGrid.Rows(ii).Cells(0).Value
                AttachmentGrid.Rows(new_cnt).Cells(2).Value = RecipientGrid.Rows(ii).Cells(1).Value
                AttachmentGrid.Rows(new_cnt).Cells(3).Value = RecipientGrid.Rows(ii).Cells(2).Value

                new_cnt = new_cnt + 1
            End If

        Next

        AttachmentGrid.RowCount = new_cnt
        AttachmentGrid.ClearSelection()

        AttachmentGrid.Columns(0).Width = 70
        AttachmentGrid.Columns(1).Width = 150
        AttachmentGrid.Columns(2).Width = 100

        AttachmentGrid.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Builds the template grid with a fixed label row at index 0 and filtered matches from index 1
    ''' on, copying source columns 0 to 4 into columns 1 to 5.
    ''' </summary>
    Sub 읽은메세지기사_표시하기()

        GetTemplateGrid().SuspendLayout()
        ' One extra row is reserved for the label row; for example, 3 sources with 1 match end
        ' with RowCount 2.
        GetTemplateGrid().RowCount = RecipientGrid.RowCount + 1

        GetTemplateGrid().Rows(0).Cells(1).Value = "기사명"
        GetTemplateGrid().Rows(0).Cells(2).Value = ""
        GetTemplateGrid().Rows(0).Cells(3).Value = ""

        Dim new_cnt As Integer = 1
        For ii = 0 To RecipientGrid.RowCount - 1

            Dim sanfd_str As Boolean = False
            If Trim(_messageFilter) = "" Then
                sanfd_str = True
            Else

                If RecipientGrid.Rows(ii).Cells(0).Value.ToString.IndexOf(_messageFilter) >= 0 Then
                    sanfd_str = True
                Else
                    ''그외
                End If
            End If

            If sanfd_str = True Then
                GetTemplateGrid().Rows(new_cnt).Cells(1).Value = RecipientGrid.Rows(ii).Cells(0).Value
                GetTemplateGrid().Rows(new_cnt).Cells(2).Value = RecipientGrid.Rows(ii).Cells(1).Value
                GetTemplateGrid().Rows(new_cnt).Cells(3).Value = RecipientGrid.Rows(ii).Cells(2).Value
                GetTemplateGrid().Rows(new_cnt).Cells(4).Value = RecipientGrid.Rows(ii).Cells(3).Value
                GetTemplateGrid().Rows(new_cnt).Cells(5).Value = RecipientGrid.Rows(ii).Cells(4).Value

                new_cnt = new_cnt + 1
            End If

        Next

        GetTemplateGrid().RowCount = new_cnt
        GetTemplateGrid().ClearSelection()

        GetTemplateGrid().Columns(1).Width = 200
        GetTemplateGrid().Columns(2).Width = 120

        GetTemplateGrid().ResumeLayout()
    End Sub


    Private Sub OnIdBoxMouseDown(sender As Object, e As MouseEventArgs)
        Dim maskNum_cc As MaskedTextBox = StartDateMaskBox
        ' Opens the date picker for the start box, with a title built from character codes; the
        ' local variable is assigned back to the field after the picker returns.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(maskNum_cc, Chr(51312) & Chr(54924) & Chr(51068))
        StartDateMaskBox = maskNum_cc
    End Sub

    Private Sub OnDateBoxMouseDown(sender As Object, e As MouseEventArgs)

        Dim maskNum_cc As MaskedTextBox = EndDateMaskBox
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(maskNum_cc, Chr(51312) & Chr(54924) & Chr(51068))
        EndDateMaskBox = maskNum_cc

    End Sub

    ''' <summary>
    ''' Clicking SaveButton flips the flag and writes it to column 0 and to the "F06" column of
    ''' every ContactGrid row. An empty grid returns before the flag flips.
    ''' </summary>
    Private Sub OnStoreCheckAllChanged(sender As Object, e As EventArgs) Handles SaveButton.Click

        '1. 읽은 거래처 선택까지
        If ContactGrid.RowCount <= 0 Then Exit Sub

        If 읽은_상점_선택 = True Then
            읽은_상점_선택 = False
        Else
            읽은_상점_선택 = True
        End If

        For ii = 0 To ContactGrid.RowCount - 1
            ContactGrid.Rows(ii).Cells(0).Value = 읽은_상점_선택
            ContactGrid.Rows(ii).Cells("F06").Value = 읽은_상점_선택
        Next


    End Sub

    Private Sub OnArticleCheckAllChanged(sender As Object, e As EventArgs) Handles ChatQueryButton.Click

        '1. 읽은 거래처 선택까지

        If AttachmentGrid.RowCount <= 0 Then Exit Sub

        ' _isStoreMode persists between clicks, so AttachmentGrid rows alternate between all
        ' checked and all cleared.
        If _isStoreMode = True Then
            _isStoreMode = False
        Else
            _isStoreMode = True
        End If

        For ii = 0 To AttachmentGrid.RowCount - 1
            AttachmentGrid.Rows(ii).Cells(0).Value = _isStoreMode
            AttachmentGrid.Rows(ii).Cells("F06").Value = _isStoreMode
        Next


    End Sub


    Private Sub OnMessageCheckAllChanged(sender As Object, e As EventArgs) Handles SendButton3.Click

        '1. 읽은 거래처 선택까지

        If GetTemplateGrid().RowCount <= 0 Then Exit Sub

        If _isPersonalMode = True Then
            _isPersonalMode = False
        Else
            _isPersonalMode = True
        End If

        ' The loop starts at 0, so the label row in row 0 gets the value as well.
        For ii = 0 To GetTemplateGrid().RowCount - 1
            GetTemplateGrid().Rows(ii).Cells(0).Value = _isPersonalMode
            GetTemplateGrid().Rows(ii).Cells("Tgua8ymA4FR").Value = _isPersonalMode
        Next


    End Sub


    Private Sub OnStoreCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub OnStoreCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
    End Sub

    Private Sub OnGridMouseDown(sender As Object, e As MouseEventArgs)
    End Sub

    Private Sub OnPanelClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnArticleCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub


    Private Sub OnModeGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

        ' A header cell has index -1; such clicks are ignored.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

        ' Fel2330WKG8 decides the target: 0 fills PreviewBox and searches ContactGrid, 1 fills
        ' InputBox and searches AttachmentGrid, and any other value does nothing.
        Select Case AppGlobals.GlobalState.Fel2330WKG8

            Case 0
                PreviewBox.Text = LookupGrid.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1096718)).Value.ToString.Trim

                Dim 매출처번호 As String = LookupGrid.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1096736)).Value.ToString.Trim

                If ContactGrid.RowCount > 0 Then
                    For jj = 0 To ContactGrid.RowCount - 1

                        ' The key is compared with the trimmed column 1, which holds the copied
                        ' name; Exit For stops at the first match, so a duplicate key scrolls to
                        ' the earliest row.
                        If ContactGrid.Rows(jj).Cells(1).Value.ToString.Trim = 매출처번호 Then

                            ContactGrid.FirstDisplayedScrollingRowIndex = jj
                            ContactGrid.ClearSelection()
                            ContactGrid.Rows(jj).Selected = True

                            Exit For

                        End If

                    Next

                End If


            Case 1
                InputBox.Text = LookupGrid.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1096750)).Value.ToString.Trim

                Dim Email As String = LookupGrid.Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1096768)).Value.ToString.Trim

                If AttachmentGrid.RowCount > 0 Then
                    For jj = 0 To AttachmentGrid.RowCount - 1

                        If AttachmentGrid.Rows(jj).Cells(1).Value.ToString.Trim = Email Then

                            AttachmentGrid.FirstDisplayedScrollingRowIndex = jj
                            AttachmentGrid.ClearSelection()
                            AttachmentGrid.Rows(jj).Selected = True

                            Exit For

                        End If

                    Next

                End If

        End Select

    End Sub

    Private Sub 읽은_거래처_목록_기사_MouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        ' Setting CurrentCell first makes CurrentRow the clicked row, so the preview text comes
        ' from column 3 and the search key from column 2 of that row.
        GetRecipientGrid().CurrentCell = GetRecipientGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)

        GetPreviewBox().Text = GetRecipientGrid().CurrentRow.Cells(3).Value.ToString

        Dim Email As String = GetRecipientGrid().CurrentRow.Cells(2).Value.ToString

        ' The search starts at row 1 so that it skips the label row. Convert.ToString turns an
        ' empty cell into an empty string instead of failing.
        If GetTemplateGrid().RowCount > 1 Then
            For ii = 1 To GetTemplateGrid().RowCount - 1

                If Convert.ToString(GetTemplateGrid().Rows(ii).Cells(2).Value).Trim = Email Then

                    GetTemplateGrid().FirstDisplayedScrollingRowIndex = ii
                    GetTemplateGrid().ClearSelection()
                    GetTemplateGrid().Rows(ii).Selected = True

                    Exit For

                End If

            Next

        End If

    End Sub


End Class
End Namespace

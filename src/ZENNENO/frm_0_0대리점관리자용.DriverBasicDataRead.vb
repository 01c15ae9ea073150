' Loads a filtered list from the database into GetGridResults and formats it, and handles several
' other actions on this partial form class. Those actions are a blank-guarded delete by name, a
' comparison between ProductGrid2 and DealerGrid2, a password gate in front of a modal form,
' right-click row selection on DealerGrid3, and saving the assignment-cancel seconds setting. All
' SQL is built by joining resource strings fetched by numeric id with user text, and single quotes
' in that text are doubled first. Server calls go through DataAccess2.ServerRegistry.Server01,
' whose ExecuteSQL result of -1 is treated as failure. The saved setting is held in
' AppGlobals.GlobalState, written to a log and announced over MQTT.
Imports System.Data.SqlClient

Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits Form

        ''' <summary>
        ''' Filled by GetDatatable in 기사_기본자료읽기 and then bound as the data source of GetGridResults.
        ''' </summary>
        Private _dealerTable As DataTable
        ''' <summary>
        ''' Adapter passed to GetDatatable together with _dealerTable on each load.
        ''' </summary>
        Private _dataAdapter5 As SqlDataAdapter

        ''' <summary>
        ''' Builds a condition, appends it to the fixed query fragments, and queries only if the
        ''' condition holds a marker. On success it binds the result, shades the rows, sets column
        ''' visibility and layout, and may call QueryRecord.
        ''' </summary>
        Sub 기사_기본자료읽기()

            Dim I_색구분 As Integer
            Dim S_이전동, sql, S_조건 As String

            S_조건 = ""

            ' The panels are enabled before the query runs, so they stay enabled even if nothing
            ' is loaded or the load fails.
            FooterPanel().Enabled = True
            Panel12.Enabled = True
            MainPanel().Enabled = True

            Dim S_검색조건 As String
            Dim C_배경색 As Color
            Dim iCurRow, iCol, iHideCol As Integer

            If Not NameTextBox2().Text = "" Then
                ' Doubling single quotes keeps a quote typed by the user from ending the SQL
                ' string literal, so O'Neil becomes O''Neil.
                S_조건 = StringTable.StringTable.GetResourceString(622728) & RegionComboBox4().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(622746) & NameTextBox2().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(622766)
            End If

            S_검색조건 = ""
            ' S_검색조건 is reset just before this call, so if the call leaves it empty, neither
            ' branch below adds search criteria.
            App.Configuration.RecordLoader.BuildSearchCriteria(S_검색조건, GetComboBoxRegion().Text, StringTable.StringTable.GetResourceString(622776), AppGlobals.GlobalState.DatabaseName)

            ' A different resource joiner is used depending on whether a name condition already
            ' exists. If both parts are empty, S_조건 stays empty.
            If Not S_조건 = "" Then
                S_조건 = S_조건 & StringTable.StringTable.GetResourceString(622784) & S_검색조건
            ElseIf Not S_검색조건 = "" Then
                S_조건 = S_조건 & StringTable.StringTable.GetResourceString(622798) & S_검색조건
            End If

            ' The fragments are appended in a fixed order, and the condition goes after the last
            ' of them. Reordering these lines changes the SQL text.
            sql = StringTable.StringTable.GetResourceString(622816)
            sql = sql & StringTable.StringTable.GetResourceString(623016)
            sql = sql & StringTable.StringTable.GetResourceString(623196)
            sql = sql & StringTable.StringTable.GetResourceString(623250)
            sql = sql & StringTable.StringTable.GetResourceString(623274)
            sql = sql & StringTable.StringTable.GetResourceString(623294)
            sql = sql & StringTable.StringTable.GetResourceString(623324)
            sql = sql & StringTable.StringTable.GetResourceString(623404)
            sql = sql & StringTable.StringTable.GetResourceString(623478)
            sql = sql & StringTable.StringTable.GetResourceString(623552)
            sql = sql & StringTable.StringTable.GetResourceString(623622)
            sql = sql & StringTable.StringTable.GetResourceString(623692)
            sql = sql & StringTable.StringTable.GetResourceString(623774)
            sql = sql & StringTable.StringTable.GetResourceString(623856)
            sql = sql & StringTable.StringTable.GetResourceString(623930)
            sql = sql & StringTable.StringTable.GetResourceString(624000)
            sql = sql & StringTable.StringTable.GetResourceString(624074)
            sql = sql & StringTable.StringTable.GetResourceString(624148)
            sql = sql & StringTable.StringTable.GetResourceString(624238)
            sql = sql & StringTable.StringTable.GetResourceString(624330)
            sql = sql & StringTable.StringTable.GetResourceString(624400)
            sql = sql & StringTable.StringTable.GetResourceString(624484)
            sql = sql & StringTable.StringTable.GetResourceString(624568)
            sql = sql & StringTable.StringTable.GetResourceString(624642)
            sql = sql & StringTable.StringTable.GetResourceString(624728)
            sql = sql & StringTable.StringTable.GetResourceString(624830)
            sql = sql & StringTable.StringTable.GetResourceString(624906)
            sql = sql & StringTable.StringTable.GetResourceString(624972)
            sql = sql & StringTable.StringTable.GetResourceString(625048)
            sql = sql & StringTable.StringTable.GetResourceString(625074)
            sql = sql & StringTable.StringTable.GetResourceString(625088)
            sql = sql & StringTable.StringTable.GetResourceString(625168)
            sql = sql & StringTable.StringTable.GetResourceString(625240)
            sql = sql & StringTable.StringTable.GetResourceString(625300)
            sql = sql & StringTable.StringTable.GetResourceString(625380)
            sql = sql & StringTable.StringTable.GetResourceString(625460)
            sql = sql & StringTable.StringTable.GetResourceString(625476)
            sql = sql & S_조건

            ' If the marker string is not found in S_조건, nothing is queried and the grid keeps its
            ' previous contents.
            If S_조건.IndexOf(StringTable.StringTable.GetResourceString(625512)) < 0 Then

            Else

                ' A closing fragment is appended after the condition.
                sql = sql & StringTable.StringTable.GetResourceString(625526)

                ' GetDatatable returns False on failure. A message is then shown and neither the
                ' grid nor the form state changes.
                If Not DataAccess2.ServerRegistry.Server01.GetDatatable(sql, _dataAdapter5, _dealerTable) Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(625584))
                Else

                    GetGridResults().DataSource = _dealerTable

                    ' This field is shared with other members of the class and is cleared on every
                    ' successful load.
                    _dispatchFormReady = False

                    기사_dbg배달원관리size조정()

                    ' The shading alternates in groups. I_색구분 flips sign each time a row's value
                    ' differs from S_이전동. Starting at 1 with S_이전동 blank, the first row with a
                    ' non-blank value flips it to -1 (White). The next change flips it back to 1,
                    ' which gives RGB 250,250,250.
                    I_색구분 = 1
                    S_이전동 = ""

                    For iCurRow = 0 To GetGridResults().RowCount - 1

                        If Not GetGridResults().Rows(iCurRow).Cells(StringTable.StringTable.GetResourceString(625638)).Value.ToString().Trim() = S_이전동 Then
                            I_색구분 = I_색구분 * -1
                            S_이전동 = GetGridResults().Rows(iCurRow).Cells(StringTable.StringTable.GetResourceString(625646)).Value.ToString().Trim()
                        End If

                        If I_색구분 > 0 Then
                            C_배경색 = Color.FromArgb(250, 250, 250)
                        Else
                            C_배경색 = Color.White
                        End If

                        ' The whole row is painted first so the pink and red cell highlights below
                        ' are not overwritten.
                        For iCol = 0 To GetGridResults().ColumnCount - 1
                            GetGridResults().Rows(iCurRow).Cells(iCol).Style.BackColor = C_배경색
                        Next

                        ' This compares the cell's Value object with a resource string, and only
                        ' the matching cell turns pink.
                        If GetGridResults().Rows(iCurRow).Cells(StringTable.StringTable.GetResourceString(625654)).Value = StringTable.StringTable.GetResourceString(625666) Then
                            GetGridResults().Rows(iCurRow).Cells(StringTable.StringTable.GetResourceString(625672)).Style.BackColor = Color.LightPink
                        End If

                        ' A blank trimmed value marks the row by turning its first cell red.
                        If GetGridResults().Rows(iCurRow).Cells(StringTable.StringTable.GetResourceString(625680)).Value.ToString().Trim() = "" Then
                            GetGridResults().Rows(iCurRow).Cells(0).Style.BackColor = Color.Red
                        End If

                    Next

                    ' Four named columns are hidden, then every column from index 12 on is hidden.
                    ' Because column 625732 is shown again afterward, it stays visible even if one
                    ' of those steps hid it.
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625692)).Visible = False
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625704)).Visible = False
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625716)).Visible = False
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625724)).Visible = False

                    For iHideCol = 12 To GetGridResults().ColumnCount - 1
                        GetGridResults().Columns(iHideCol).Visible = False
                    Next

                    ' Column 0 follows the button width, so an 80-pixel button gives a 76-pixel
                    ' column.
                    GetGridResults().Columns(0).Width = CloseButton6().Width - 4
                    GetGridResults().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625732)).Visible = True
                    ' DisplayIndex moves the column to the second on-screen position without
                    ' changing its index in the collection.
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625740)).DisplayIndex = 1
                    GetGridResults().Columns(StringTable.StringTable.GetResourceString(625748)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(625768)

                    ' Clears the selection left after binding so no row starts out highlighted.
                    GetGridResults().ClearSelection()

                    GetTextBoxName().Enabled = False

                    ' The three pending-assignment fields are reset and QueryRecord is called only
                    ' when RetryCount is exactly 1. _driverCode, _sequenceNumber and the checksum
                    ' are passed, and the other arguments are blank or zero.
                    If AppSettings.Defaults.RetryCount = 1 Then

                        _lastAssignedDriver = ""
                        _lastAssignedMemo = ""
                        _hasPendingChange = False

                        App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(625792), IsProcessed, ResultAccount, ResultMessage, "", _driverCode, 0, "", "", "", "", 0, _sequenceNumber, 0, AppSettings.Defaults.Checksum)

                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Does nothing if the name is blank after trimming or the database name contains the
        ''' resource marker. Otherwise it runs one delete filtered by the database name and the
        ''' quote-escaped name.
        ''' </summary>
        Sub 현재동이름_정보_삭제하기_20190617(S_삭제할_동이름 As String)

            Dim s_쿼리 As String

            If S_삭제할_동이름.Trim() = "" Then
                Exit Sub
            End If

            If AppGlobals.GlobalState.DatabaseName.IndexOf(StringTable.StringTable.GetResourceString(625800)) >= 0 Then
                Exit Sub
            End If

            s_쿼리 = ""

            s_쿼리 = StringTable.StringTable.GetResourceString(625810)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(625858) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(625928)

            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(625936) & S_삭제할_동이름.Replace("'", "''") & StringTable.StringTable.GetResourceString(625962)

            ' Only -1 counts as failure and shows a critical message. Any other return value
            ' passes silently.
            If Not DataAccess2.ServerRegistry.Server01.ExecuteSQL(s_쿼리) = -1 Then

            Else

                MsgBox(StringTable.StringTable.GetResourceString(625972), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

            End If

        End Sub

        ''' <summary>
        ''' For each ProductGrid2 row, reads the trimmed column 0 value and searches DealerGrid2
        ''' column 0 for the same value, setting B_맞는값 to False on the first match.
        ''' </summary>
        Sub 삭제동이름이있는지확인후_동내용을삭제한다_20190617()

            Dim S_이전동, S_동이름 As String
            Dim iCurRow, jj As Integer
            Dim B_맞는값 As Boolean

            ' An empty ProductGrid2 returns at once.
            If ProductGrid2().RowCount > 0 Then

            Else
                Return
            End If

            S_이전동 = ""

            For iCurRow = 0 To ProductGrid2().RowCount - 1

                S_동이름 = ProductGrid2().Rows.Item(iCurRow).Cells.Item(0).Value.ToString().Trim()

                B_맞는값 = True

                ' Only adjacent repeats are skipped. For A, A, B, A, DealerGrid2 is searched three
                ' times, once for A, once for B and again for the last A.
                If S_이전동 <> S_동이름 Then

                    For jj = 0 To DealerGrid2().RowCount - 1

                        If DealerGrid2().Rows.Item(jj).Cells.Item(0).Value.ToString().Trim() = S_동이름 Then
                            B_맞는값 = False
                            Exit For
                        End If

                    Next

                    If B_맞는값 = True Then
                    End If

                    S_이전동 = S_동이름

                End If

            Next

        End Sub

        ''' <summary>
        ''' Clears the shared entry value, shows the password dialog modally, then reads the stored
        ''' value with GetOneValue. The entry passes if it equals the stored value or a fixed
        ''' resource value, otherwise a message is shown and the method returns. The password
        ''' setting flag only decides which pair of resource strings is used.
        ''' </summary>
        Private Sub OnAuthButtonClick(sender As Object, e As EventArgs)

            ' Clearing this before the dialog stops a value left from an earlier prompt from being
            ' compared.
            AppGlobals.GlobalState.s_암호로사용되는_동이름 = ""

            My.Forms.frm_사용자암호입력.ShowDialog()

            Dim s_사용자암호 As String
            s_사용자암호 = DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(626044) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(626176))

            If AppGlobals.GlobalState.B_화면암호_설정체크 Then

                If AppGlobals.GlobalState.s_암호로사용되는_동이름 = s_사용자암호 Or AppGlobals.GlobalState.s_암호로사용되는_동이름 = StringTable.StringTable.GetResourceString(626186) Then

                Else

                    MsgBox(StringTable.StringTable.GetResourceString(626216), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

                    Exit Sub

                End If

            Else

                If AppGlobals.GlobalState.s_암호로사용되는_동이름 = s_사용자암호 Or AppGlobals.GlobalState.s_암호로사용되는_동이름 = StringTable.StringTable.GetResourceString(626268) Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(626298), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

                    Exit Sub

                End If

            End If

            ' The follow-up form opens only after the check passes and ItemName is non-empty.
            If Not App.DataAccess.ReportBuilder.ItemName = "" Then

                My.Forms.Frm_가상계좌_지사입출_내역보기.ShowDialog()

            End If

        End Sub

#Region "기사그리드_공통함수"

        ''' <summary>
        ''' On a right-click, the label shows the row and column first, even for a header click
        ''' where RowIndex is -1. Header clicks then stop. Otherwise only that DealerGrid3 row is
        ''' selected, its index is stored and the cursor changes to a hand.
        ''' </summary>
        Private Sub 기사배달콜_오른쪽클릭화면_DataGridView(sender As Object, e As DataGridViewCellMouseEventArgs)

            If e.Button = MouseButtons.Right Then

                GetCountLabel10().Text = StringTable.StringTable.GetResourceString(626350) & e.RowIndex & StringTable.StringTable.GetResourceString(626364) & e.ColumnIndex

                If e.RowIndex < 0 Then
                    Exit Sub
                End If

                DealerGrid3.ClearSelection()

                DealerGrid3.Rows(e.RowIndex).Selected = True

                _previousRowIndex = e.RowIndex

                ' When this range check fails, the cursor is left unchanged.
                If (_previousRowIndex < 0) Or (_previousRowIndex > DealerGrid3.RowCount + 1) Then
                    Exit Sub
                End If

                Me.Cursor = Cursors.Hand

            End If

        End Sub

        Private Sub OnGridScroll(sender As Object, e As ScrollEventArgs)

        End Sub

        Private Sub OnNoOpEvent(sender As Object, e As EventArgs)

        End Sub

#End Region

        ''' <summary>
        ''' The critical message box follows every call, whatever was chosen in the prompts.
        ''' </summary>
        Private Sub OnAssignCancelClick(sender As Object, e As EventArgs)
            기사_배정취소_허용초단위_내용기록하기()

            MsgBox(StringTable.StringTable.GetResourceString(626388), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

        End Sub

        ''' <summary>
        ''' Confirming saves the current state. A checked box saves the input seconds and an
        ''' unchecked box saves 0. Declining reverses the box, and the global is set to match
        ''' without saving.
        ''' </summary>
        Sub 기사_배정취소_허용초단위_내용기록하기()

            Dim B_실행여부 As Boolean

            If GetAssignCancelAllowedCheckBox().Checked Then

                B_실행여부 = MsgBox(StringTable.StringTable.GetResourceString(626418), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

                If B_실행여부 Then

                    GetAssignCancelAllowedCheckBox().Checked = True
                    AppGlobals.GlobalState.I_배정취소허용초 = GetAssignCancelSecondsInput().TextNoComma

                    기사_기사배정취소허용여부_저장하기(AppGlobals.GlobalState.I_배정취소허용초)

                Else
                    GetAssignCancelAllowedCheckBox().Checked = False
                    AppGlobals.GlobalState.I_배정취소허용초 = 0

                End If
            Else

                B_실행여부 = MsgBox(StringTable.StringTable.GetResourceString(626542), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

                If B_실행여부 Then

                    GetAssignCancelAllowedCheckBox().Checked = False

                    AppGlobals.GlobalState.I_배정취소허용초 = 0
                    기사_기사배정취소허용여부_저장하기(0)

                Else

                    GetAssignCancelAllowedCheckBox().Checked = True

                    AppGlobals.GlobalState.I_배정취소허용초 = GetAssignCancelSecondsInput().TextNoComma

                End If


            End If

        End Sub

        ''' <summary>
        ''' Builds the update in the shared global S_공통변경_쿼리. A positive value adds a fragment with
        ''' the number and zero or less adds a fixed fragment, then the database-name part is
        ''' appended.
        ''' </summary>
        Sub 기사_기사배정취소허용여부_저장하기(ByVal I_기사배정취소허용여부 As Integer)

            AppGlobals.GlobalState.S_공통변경_쿼리 = StringTable.StringTable.GetResourceString(626662)

            Dim 사용년월 As String

            ' For example, 30 gives 626704 & "30" & 626738, and 0 gives fragment 626746.
            If I_기사배정취소허용여부 > 0 Then

                AppGlobals.GlobalState.S_공통변경_쿼리 = AppGlobals.GlobalState.S_공통변경_쿼리 & StringTable.StringTable.GetResourceString(626704) & I_기사배정취소허용여부 & StringTable.StringTable.GetResourceString(626738)

                사용년월 = I_기사배정취소허용여부

            Else
                AppGlobals.GlobalState.S_공통변경_쿼리 = AppGlobals.GlobalState.S_공통변경_쿼리 & StringTable.StringTable.GetResourceString(626746)

                사용년월 = StringTable.StringTable.GetResourceString(626784)

            End If

            AppGlobals.GlobalState.S_공통변경_쿼리 = AppGlobals.GlobalState.S_공통변경_쿼리 & StringTable.StringTable.GetResourceString(626790) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(626826)

            ' When the update returns -1 a message is shown and the log entry and the broadcast
            ' below are skipped.
            If Not DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_공통변경_쿼리) = -1 Then

            Else

                MsgBox("저장에 실패했습니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                Exit Sub

            End If

            ' Logging runs only after the update succeeds, with the same value passed as text in
            ' 사용년월 and as the raw integer.
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(626836), 사용년월, StringTable.StringTable.GetResourceString(626860), AppGlobals.GlobalState.DatabaseName, I_기사배정취소허용여부, StringTable.StringTable.GetResourceString(626874))

            Dim S_날짜_시간 As String
            ' The timestamp uses a resource format string and is placed in the message body.
            S_날짜_시간 = Format(Now, StringTable.StringTable.GetResourceString(626898))

            Dim L_로그인_개인_코드 As Long
            L_로그인_개인_코드 = AppGlobals.GlobalState.L_로그인_개인_코드

            Dim S_변경명령_요청 As String = ""
            Dim S_토픽 As String = ""

            ' The topic is the resource prefix followed by the login code, so code 1234 gives that
            ' prefix plus "1234".
            S_토픽 = StringTable.StringTable.GetResourceString(626940) & L_로그인_개인_코드

            S_변경명령_요청 = StringTable.StringTable.GetResourceString(626962) & L_로그인_개인_코드 & StringTable.StringTable.GetResourceString(626982) & S_날짜_시간 & StringTable.StringTable.GetResourceString(626994)

            Mqtt.Bridge.MqttService.PublishMessage(S_토픽, S_변경명령_요청)

        End Sub


        Private Sub OnOpenMenuClick(sender As Object, e As EventArgs)

            ' The panel is hidden before the settings dialog opens modally.
            GetPanelThree().Visible = False

            My.Forms.Frm_기사콜수동배분_사용자설정_체크.ShowDialog()

        End Sub

    End Class
End Namespace

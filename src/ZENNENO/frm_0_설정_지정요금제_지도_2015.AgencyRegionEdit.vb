' Links agency map addresses to a rate plan. Search and combo selections drive queries against
' 상점지정_테이블, and the results fill the detail and summary grids. Clicking an agency-grid row copies
' its values into form fields (_agencyId, _editingRateId, _companyCode), which the UPDATE and
' INSERT methods later splice into SQL. Statements are built by string concatenation, with text
' values quoted by doubling single quotes, and every ExecuteSQL caller treats -1 as failure. The
' bulk path asks for confirmation, inserts each non-duplicate detail-grid address into 상점주소_테이블,
' publishes an MQTT change notice and refreshes the lists.
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2.ServerRegistry
Imports Mqtt.Bridge

Namespace ZENNENO
    Partial Public Class frm_0_설정_지정요금제_지도_2015
        Inherits Form

        ''' <summary>
        ''' Loads up to 2000 rows, ordered by address, into _dealerRegionTable and binds them to the
        ''' detail grid. The width and visibility settings below are set by column position, so
        ''' reordering the SELECT list changes which column each setting affects.
        ''' </summary>
        Public Sub 대리점별지역읽기()
            Dim Sql문자열, 주소조건 As String

            ' An empty search text means no filter. Otherwise the text "강남" becomes "and (대리점지도주소
            ' Like '%강남%' )", and any quote in the text is doubled so it stays inside the literal.
            If GetSearchComboBox().Text <> "" Then
                주소조건 = "  and (대리점지도주소 Like '%" & Replace(GetSearchComboBox().Text, "'", "''") & "%' ) "
            Else
                주소조건 = ""
            End If

            Sql문자열 = "SELECT TOP 2000 상점직영코드, 대리점별칭, 대리점지도주소, 대리점UUID, 관리담당자코드 "
            ' "Where 1 = 1" lets the optional condition be appended as-is, since it always starts
            ' with "and".
            Sql문자열 = Sql문자열 & "FROM 상점지정_테이블 Where 1 = 1 "
            Sql문자열 = Sql문자열 & 주소조건
            Sql문자열 = Sql문자열 & "order by 대리점지도주소"

            ' On failure the sub exits before the DataSource assignment, so the grid is not
            ' rebound.
            If Database.GetDatatable(Sql문자열, _dealerRegionAdapter, _dealerRegionTable) = False Then
                MessageBox.Show("대리점 자료읽기 오류")
                Exit Sub
            End If
            GetDetailGrid().DataSource = _dealerRegionTable

            GetDetailGrid().Columns(0).Width = 120
            GetDetailGrid().Columns(1).Width = 120
            GetDetailGrid().Columns(2).Width = 180
            GetDetailGrid().Columns(3).Width = 80
            ' Index 4 is 관리담당자코드, the fifth column in the SELECT list.
            GetDetailGrid().Columns(4).Visible = False
        End Sub


        Private Sub ExitForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.Close()
        End Sub

        Private Sub ReloadAllLists(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim t As System.Windows.Forms.ComboBox
            대리점별지역읽기()
            대리점상점읽기2()

            t = GetRatePlanComboBox()
            ' The rate-plan combo is refilled using the current search text as its filter, then
            ' stored back through SetRatePlanComboBox.
            RecordLoader.FillComboBoxFiltered(t, GetSearchComboBox().Text)
            SetRatePlanComboBox(t)

            업체별지역읽기()

        End Sub

        ''' <summary>
        ''' Selects the same columns as 대리점별지역읽기 but matches 관리담당자코드 exactly to the search text, so
        ''' an empty search matches only rows whose code is ''.
        ''' </summary>
        Public Sub 대리점상점읽기2()
            Dim Sql문자열 As String
            Sql문자열 = "SELECT TOP 2000 상점직영코드, 대리점별칭, 대리점지도주소, 대리점UUID, 관리담당자코드 "
            Sql문자열 = Sql문자열 & "FROM 상점지정_테이블 Where 관리담당자코드 = '" & Replace(GetSearchComboBox().Text, "'", "''") & "'"

            If Database.GetDatatable(Sql문자열, _agencyAdapter, _agencyTable) = False Then
                MessageBox.Show("대리점 상점 자료읽기 오류")
                Exit Sub
            End If
            GetSummaryGrid().DataSource = _agencyTable

        End Sub

        ''' <summary>
        ''' Runs the same refresh as ReloadAllLists except that the summary grid is not reloaded.
        ''' </summary>
        Private Sub 대리점직영검색ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regionComboBox.SelectedIndexChanged
            대리점별지역읽기()
            Dim t As System.Windows.Forms.ComboBox
            t = GetRatePlanComboBox()
            RecordLoader.FillComboBoxFiltered(t, GetSearchComboBox().Text)
            SetRatePlanComboBox(t)

            업체별지역읽기()
        End Sub

        Private Sub OnPlaceholderEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)


        End Sub

        Private Sub 대리점별지역DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles detailGrid.SelectionChanged
            업체별지역읽기()
        End Sub
        Private Sub SelectGridRow(sender As Object, e As DataGridViewCellMouseEventArgs) Handles agencyGrid.CellMouseClick
            ' Clicks on a header report -1 indexes; returning here avoids indexing Rows(-1).
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            GetAgencyGrid().CurrentCell = GetAgencyGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)

            ' From here on, a missing column or a null cell skips only the failing statement, so
            ' some fields can keep values from an earlier click.
            On Error Resume Next

            GetNameBox().Text = GetAgencyGrid().CurrentRow.Cells("대리점사업자명").Value.ToString
            ' _editingRateId becomes the WHERE key in 상점내용변경, and _agencyId is written unquoted by
            ' the UPDATE and INSERT methods.
            _editingRateId = GetAgencyGrid().CurrentRow.Cells("대리점코드").Value()
            _agencyId = GetAgencyGrid().CurrentRow.Cells("상점코드").Value()
            GetStoreCodeTextBox().Text = _agencyId
            _companyCode = GetAgencyGrid().CurrentRow.Cells("대리점지도주소").Value()

        End Sub

        Private Sub ClearNewRegionInput(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Zero makes SaveAgency insert a new agency instead of changing one (대리점내용변경).
            _deleteId = 0
            GetPostalCodeTextBox().Text = ""
            GetPostalCodeTextBox().Focus()

        End Sub

        ''' <summary>
        ''' Takes the business name from the postal-code box and the classification from _agencyId.
        ''' It updates rows whose 관리담당자코드 equals _deleteId; ClearNewRegionInput sets that key to 0.
        ''' </summary>
        Public Sub 대리점내용변경()
            GlobalState.Sql문자열 = ""
            GlobalState.Sql문자열 = "UPDATE 대리점_테이블 "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "SET 대리점사업자명 = '" & Replace(GetPostalCodeTextBox().Text, "'", "''") & "', "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "대리점분류코드 = " & _agencyId & " "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "WHERE 관리담당자코드 = " & _deleteId

            ' Only -1 is treated as failure, so an update that matches zero rows passes silently.
            If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                MsgBox("대리점 내용 변경 Error", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End Sub

        ''' <summary>
        ''' Same pattern as 대리점내용변경, but it writes the name-box text into 상점코드 and keys on
        ''' _editingRateId from the last agency-grid click.
        ''' </summary>
        Public Sub 상점내용변경()


            GlobalState.Sql문자열 = ""
            GlobalState.Sql문자열 = "UPDATE 상점_테이블 "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "SET 상점코드 = '" & Replace(GetNameBox().Text, "'", "''") & "', "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "대리점분류코드 = " & _agencyId & " "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "WHERE 관리담당자코드 = " & _editingRateId

            If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                MsgBox("상점 내용 변경 Error", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End Sub

        Public Function 주소신규가입() As Boolean
            Dim 교체코드 As Long
            ' The name box must parse as Long because the value goes unquoted into 대리점교체코드. For
            ' example, "1203" is inserted, while "12a" shows the error and returns False without
            ' touching the database.
            If Not Long.TryParse(GetNameBox().Text, 교체코드) Then
                MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                Return False
            End If
            GlobalState.Sql문자열 = ""
            GlobalState.Sql문자열 = "insert into 상점주소_테이블 (업체구분, 대리점교체코드, 상점코드, 대리점분류코드, 지정담당코드, 기본주소, "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "상세주소, 경도, 위도, 기록일자, 기록시간)"

            GlobalState.Sql문자열 = GlobalState.Sql문자열 & " values ('" & Replace(GetRatePlanComboBox().Text, "'", "''") & "', " & 교체코드 & ", "
            ' _agencyName fills both 상점코드 and 대리점분류코드, and _agencyId fills 지정담당코드.
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'" & Replace(_agencyName, "'", "''") & "', " & "'" & Replace(_agencyName, "'", "''") & "', " & _agencyId & ", "
            ' The six empty strings fill 기본주소 through 기록시간 in column-list order.
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'', '', '', '', '', '')"

            If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                Return False
            End If
            Return True
        End Function


        ''' <summary>
        ''' Values map by position: postal-code text to 업체구분, the database name to 대리점교체코드 and
        ''' 대리점분류코드, address text to 지정담당코드, and empty strings to the rest. With no parse step, the
        ''' insert is always attempted.
        ''' </summary>
        Public Function 대리점주소신규가입() As Boolean
            GlobalState.Sql문자열 = ""
            GlobalState.Sql문자열 = "insert into 상점주소_테이블 (업체구분, 대리점교체코드, 대리점분류코드, 지정담당코드, 기본주소, "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "상세주소, 경도, 위도, 기록일자, 기록시간)"

            GlobalState.Sql문자열 = GlobalState.Sql문자열 & " values ('" & Replace(GetPostalCodeTextBox().Text, "'", "''") & "', "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'" & GlobalState.DatabaseName & "', " & "'" & GlobalState.DatabaseName & "', "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'" & Replace(GetAddressTextBox().Text, "'", "''") & "', "
            GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'', '', '', '', '', '')"

            If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                Return False
            End If
            Return True

        End Function

        Private Sub OnGridCellClickEmpty(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        End Sub

        Public Sub 고정요금push()
            Dim Now업로드, str카드담당 As String

            Now업로드 = Database.GetSqlDateTime()

            ' Str adds a leading space to a non-negative number and Trim removes it, so 17 becomes
            ' " 17" and then "17".
            str카드담당 = Trim(Str(GlobalState.지정선택코드))
            ' A code of zero publishes nothing.
            If GlobalState.지정선택코드 <> 0 Then
                Dim 토픽 As String = "담당자/" & str카드담당
                Dim pmessage() As String = New String() {"자료변경", str카드담당, "사용자", Now업로드, "Change"}
                ' The parts are joined with no separator, e.g. "자료변경17사용자" followed by the server
                ' time and "Change", sent on topic "담당자/17".
                Dim super As String = String.Concat(pmessage)
                MqttService.PublishMessage(토픽, super)
            End If
        End Sub

        Private Sub DeleteAndReload(ByVal sender As System.Object, ByVal e As System.EventArgs)
            해당자료삭제()
            대리점별지역읽기()
        End Sub

        Public Sub 전체지역추가하기()
            Dim i As Integer
            Dim chstr주소 As String
            Dim 상점코드값 As Long

            ' A runtime error moves execution to the next statement instead of leaving the loop,
            ' so later rows are still processed.
            On Error Resume Next


            For i = 0 To GetDetailGrid().RowCount - 1
                chstr주소 = GetDetailGrid().Rows(i).Cells("대리점지도주소").Value.ToString

                If chstr주소 = "" Then
                    Continue For
                End If
                ' A row is inserted only when 중복주소검색 finds no 업체주소_테이블 row for this address under
                ' the current rate plan and search text.
                If 중복주소검색(chstr주소) = False Then
                    If Not Long.TryParse(GetDetailGrid().Rows(i).Cells("상점직영코드").Value.ToString, 상점코드값) Then
                        MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                        Continue For
                    End If
                    GlobalState.Sql문자열 = ""
                    GlobalState.Sql문자열 = "insert into 상점주소_테이블 (업체구분, 대리점교체코드, 상점코드, 대리점분류코드, 지정담당코드, 대리점지도주소, "
                    GlobalState.Sql문자열 = GlobalState.Sql문자열 & "대리점상세주소, 경도, 위도, 기록일자, 기록시간)"

                    GlobalState.Sql문자열 = GlobalState.Sql문자열 & " values ('" & Replace(GetRatePlanComboBox().Text, "'", "''") & "', " & 상점코드값 & ", "
                    GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'" & GlobalState.DatabaseName & "', " & "'" & GlobalState.DatabaseName & "', "
                    ' The 상점직영코드 cell text goes into the 대리점지도주소 column as a quoted string; its
                    ' parsed value already filled 대리점교체코드.
                    GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'" & Replace(CStr(GetDetailGrid().Rows(i).Cells("상점직영코드").Value), "'", "''") & "', "
                    GlobalState.Sql문자열 = GlobalState.Sql문자열 & "'', '', '', '', '', '')"

                    ' A failed insert is reported for that row and the loop moves on to the next
                    ' one.
                    If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                        MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns True when at least one 업체주소_테이블 row matches the rate-plan code, the given text
        ''' as 대리점별칭, and the search text as 업체UUID.
        ''' </summary>
        Public Function 중복주소검색(ByVal s주소검색 As String) As [Boolean]
            Dim dr As SqlClient.SqlDataReader = Nothing
            Dim conn As New SqlClient.SqlConnection
            Dim Sql문자열 As String

            Sql문자열 = ""
            Sql문자열 = "SELECT TOP 1 업체지정등급, 업체별칭, 업체UUID "
            Sql문자열 = Sql문자열 & "FROM 업체주소_테이블 a"
            Sql문자열 = Sql문자열 & " WHERE 관리담당자코드 = '" & Replace(GetRatePlanComboBox().Text, "'", "''") & "'"

            Sql문자열 = Sql문자열 & " and 대리점별칭 = '" & Replace(s주소검색, "'", "''") & "'"
            Sql문자열 = Sql문자열 & " and 업체UUID = '" & Replace(GetSearchComboBox().Text, "'", "''") & "'"

            Try
                Database.GetReader(conn, Sql문자열, dr)
                ' The first row sets the result to True. The reader is closed before Exit Function
                ' because the close after the loop would be skipped.
                While dr.Read
                    중복주소검색 = True
                    Database.CloseReader(conn, dr)

                    Exit Function
                End While
                Database.CloseReader(conn, dr)

                Return False
            Catch ex As Exception
                Database.CloseReader(conn, dr)
                RecordLoader.InsertLogEntry("frm_0_설정_지정요금제_지도_2015 : 중복주소검색", "004", GlobalState.DatabaseName, "대리점별칭", 0, "중복주소검색 : 검색 실패")

            End Try

            Return Nothing
        End Function

        Private Sub DeleteSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.Click
            Dim i As Integer, Code업체직영 As Long
            Dim 상점코드값 As Long

            If MsgBox("자료를 삭제하시겠습니까 ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To GetAgencyGrid().RowCount - 1
                    If GetAgencyGrid().Rows(i).Selected = True Then
                        ' Each selected row's 상점코드 becomes the 대리점분류코드 condition. The store code
                        ' comes from the text box and is the same for every row: with "305" and
                        ' rows 12 and 40, two deletes run with 상점코드 = 305.
                        Code업체직영 = GetAgencyGrid().Rows(i).Cells("상점코드").Value

                        ' If the text box does not parse, the error appears once per selected row.
                        If Not Long.TryParse(GetStoreCodeTextBox().Text, 상점코드값) Then
                            MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                            Continue For
                        End If

                        GlobalState.Sql문자열 = ""
                        GlobalState.Sql문자열 = "delete from 상점주소_테이블"
                        GlobalState.Sql문자열 = GlobalState.Sql문자열 & " where 상점코드 = " & 상점코드값 & " and 대리점분류코드 = " & Code업체직영

                        If Database.ExecuteSQL(GlobalState.Sql문자열) = -1 Then
                            MsgBox("상점 주소 Error", MsgBoxStyle.Critical)
                        End If
                    End If
                Next
            End If
            업체별지역읽기()

        End Sub

        ''' <summary>
        ''' Requires two confirmations and a non-empty rate-plan selection before the bulk insert,
        ''' the MQTT notice and the reload.
        ''' </summary>
        Private Sub ApplyAllRegionsRate(ByVal sender As System.Object, ByVal e As System.EventArgs)

            If MsgBox("입력된 지역을 전부 추가 하시겠습니까 ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The rate-plan text is both the duplicate-check key and the 업체구분 value inserted for
            ' each row.
            If GetRatePlanComboBox().Text = "" Then
                MsgBox("추가시킬 지역을 선택하십시요 !!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If MsgBox("전체지역을 추가시키시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            Call 전체지역추가하기()
            ' Runs after all inserts; it publishes nothing when GlobalState.지정선택코드 is zero.
            Call 고정요금push()
            MsgBox("작업완료", MsgBoxStyle.Critical)
            업체별지역읽기()

        End Sub

    End Class
End Namespace

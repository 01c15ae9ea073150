Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports AppSettings
Imports App.DataAccess

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Dim _depositAgentTable As System.Data.DataTable
    Dim _dataAdapter3 As SqlDataAdapter
    Dim _lastRefreshTicks As Long

    Public Sub 내용변경전_기록하기()
        Dim i As Integer

        GlobalState.SqlText = ""
        GlobalState.SqlText = "insert into TAI_반품매출지출"
        For i = 0 To 17
            If i <> 4 Then
                GlobalState.SqlText = GlobalState.SqlText & _columnNames(i) & StringTable.StringTable.GetResourceString(853690)
            End If
        Next
        GlobalState.SqlText = GlobalState.SqlText & "values "

        For i = 0 To 17
            If i <> 4 Then
                If i = 3 Or i = 6 Or i = 7 Then
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(853806) & Replace(Trim(_itemNotes(i)), "'", "''") & StringTable.StringTable.GetResourceString(853818)
                Else
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(853828) & Replace(Trim(_itemNotes(i)), "'", "''") & StringTable.StringTable.GetResourceString(853836)
                End If
            End If
        Next
        GlobalState.SqlText = GlobalState.SqlText & "insert_minute)"
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(853878) & ReportBuilder.Category & StringTable.StringTable.GetResourceString(853886)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(853898) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(853906)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(853918) & GlobalState.CurrentUser & GlobalState.UserName & StringTable.StringTable.GetResourceString(853926)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then Return
        MsgBox("내용 변경전 기록하기 DB 접속 실패 관리자에게 문의하세요.", MsgBoxStyle.Critical)
    End Sub


    Public Sub 차감종류_신규입력()
        Dim i As Integer

        GlobalState.SqlText = ""
        GlobalState.SqlText = "INSERT into TAI_반품매출지출"
        For i = 0 To 17
            If i <> 4 Then
                GlobalState.SqlText = GlobalState.SqlText & _columnNames(i) & StringTable.StringTable.GetResourceString(854092)
            End If
        Next
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854102)
        For i = 0 To 17
            If i <> 4 Then
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854198) & Replace(Trim(_cellValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(854206)
            End If
        Next
        GlobalState.SqlText = GlobalState.SqlText & "insert_minute)"

        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854248) & ReportBuilder.Category & StringTable.StringTable.GetResourceString(854256)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854268) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(854276)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854288) & GlobalState.CurrentUser & GlobalState.UserName & StringTable.StringTable.GetResourceString(854296)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then Return
        MsgBox("차감종류 신규입력 DB 접속 실패 관리자에게 문의하세요.", MsgBoxStyle.Critical)
    End Sub

    Public Sub 차감종류_내용변경(I_삭제여부 As Integer)
        Dim i, aCount As Integer

        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(854394)

        If I_삭제여부 = 1 Then
            For i = 0 To 17
                If i = 3 Or i = 6 Or i = 7 Then
                    _cellValues(i) = StringTable.StringTable.GetResourceString(854450) & _itemNotes(i)
                Else
                    _cellValues(i) = _itemNotes(i)
                End If
            Next
        End If
        aCount = 0
        For i = 0 To 17
            If i <> 4 Then
                If _cellValues(i) <> _itemNotes(i) Then
                    If aCount > 0 Then
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854460) & _columnNames(i) & StringTable.StringTable.GetResourceString(854470) & Replace(Trim(_cellValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(854480)
                    Else
                        GlobalState.SqlText = GlobalState.SqlText & _columnNames(i) & StringTable.StringTable.GetResourceString(854488) & Replace(Trim(_cellValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(854498)
                    End If
                    aCount = aCount + 1
                End If
            End If
        Next

        If I_삭제여부 = 1 Then
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854506)
        Else
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854542) & _cellValues(CheckFlagIndex) & StringTable.StringTable.GetResourceString(854570)
            If _itemNotes(CheckFlagIndex) <> _cellValues(CheckFlagIndex) Then
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854580) & Format(System.DateTime.Now, "yyyy년 MM월 dd일 HH시 mm분 ss초") & "'"
            End If
        End If
        GlobalState.SqlText = GlobalState.SqlText & "insert_minute)"
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(854706) & GlobalState.CurrentUser & GlobalState.UserName & StringTable.StringTable.GetResourceString(854730)
        GlobalState.SqlText = GlobalState.SqlText & " WHERE Code1 = " & CStr(_lastRefreshTicks)
        If aCount = 0 Then Exit Sub
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then Exit Sub
        MsgBox("차감종류 내용변경 DB 접속 실패 관리자에게 문의하세요.", MsgBoxStyle.Critical)
    End Sub

    Private Sub OnDeleteClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _lastRefreshTicks = 0 Then
            MsgBox("옵션리스트 선택후 사용하세요", MsgBoxStyle.Critical)
            Return
        End If
        If _itemNotes(5).IndexOf(StringTable.StringTable.GetResourceString(854858)) >= 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(854864), MsgBoxStyle.Critical)
            Return
        End If
        If _itemNotes(5).IndexOf("기본입력단가: 상점") >= 0 Then
            If ReportBuilder.FailedCount <> 1 Then
                MsgBox("해당 옵션은 본점만 설정가능합니다.", MsgBoxStyle.Critical)
                Return
            End If
        End If


        If GlobalState.CurrentUser <> _lastSearchKey And ReportBuilder.FailedCount <> 1 Then
            If _lastSearchKey <> "" Then
                If _lastSearchKey.IndexOf(GlobalState.CurrentUser) <> 0 Then
                    If GlobalState.CurrentUser <> _lastSearchKey Then
                        MsgBox("자신의 소속 지사의 명단만 설정할수 있습니다.", MsgBoxStyle.Critical)
                        Return
                    End If
                End If
            End If
        End If

        If MsgBox("정말로 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            차감종류_내용변경(1)
            Defaults.CheckForUpdates = True
            해당_상점_기사_내용보기()
            _lastRefreshTicks = 0
        End If
    End Sub

    Public Sub 대상자료읽어오기19()
        On Error Resume Next
        Dim mSql As String
        Dim i As Integer
        Dim aCount As Integer

        If _baseCode = "" Then _baseCode = GlobalState.DatabaseName



        Select Case _actionMode
            Case 0
            Case 1
                GetFixedAmountRadio().Checked = True
                GetNoneRadio().Checked = False
                GetPercentRadio().Checked = False
                mSql = ""
                mSql = StringTable.StringTable.GetResourceString(855128)
                mSql = mSql & StringTable.StringTable.GetResourceString(855234) & GlobalState.BranchCode & StringTable.StringTable.GetResourceString(855262)
                mSql = mSql & StringTable.StringTable.GetResourceString(855270)
                mSql = mSql & StringTable.StringTable.GetResourceString(855306)

                If ServerRegistry.Database.GetDatatable(mSql, _dataAdapter3, _depositAgentTable) = False Then
                    MessageBox.Show(StringTable.StringTable.GetResourceString(855340))
                    Exit Sub
                End If
                GetExpenseGrid().DataSource = _depositAgentTable
                aCount = GetExpenseGrid().RowCount
                If aCount < 1 Then
                    Exit Sub
                End If

                DBG명단에_자료넣기()

            Case 2
                GetFixedAmountRadio().Checked = False
                GetNoneRadio().Checked = True
                GetPercentRadio().Checked = False
                mSql = StringTable.StringTable.GetResourceString(855378)
                mSql = mSql & StringTable.StringTable.GetResourceString(855438) & _baseCode & StringTable.StringTable.GetResourceString(855576)
                mSql = mSql & StringTable.StringTable.GetResourceString(855588)

                If ServerRegistry.Database.GetDatatable(mSql, _dataAdapter3, _depositAgentTable) = False Then
                    MessageBox.Show("DB 접속 실패 관리자에게 문의하세요.")
                    Exit Sub
                End If
                GetExpenseGrid().DataSource = _depositAgentTable
                aCount = GetExpenseGrid().RowCount
                If aCount < 1 Then
                    Exit Sub
                End If

                DBG명단에_자료넣기()

            Case 3
                GetFixedAmountRadio().Checked = False
                GetNoneRadio().Checked = False
                GetPercentRadio().Checked = True
                mSql = StringTable.StringTable.GetResourceString(855658)
                mSql = mSql & StringTable.StringTable.GetResourceString(855732) & _baseCode & StringTable.StringTable.GetResourceString(855836)
                mSql = mSql & StringTable.StringTable.GetResourceString(855848)
                If ServerRegistry.Database.GetDatatable(mSql, _dataAdapter3, _depositAgentTable) = False Then
                    MessageBox.Show("DB 접속 실패 관리자에게 문의하세요.")
                    Exit Sub
                End If
                GetExpenseGrid().DataSource = _depositAgentTable
                aCount = GetExpenseGrid().RowCount
                If aCount < 1 Then
                    Exit Sub
                End If

                DepositAgentCombo.Items.Clear()
                For i = 0 To GetExpenseGrid().RowCount - 1
                    DepositAgentCombo.Items.Add(GetExpenseGrid().Rows(i).Cells(0).Value.ToString.Trim)
                Next
                DBG명단에_자료넣기()

        End Select
        GetDetailGrid().ClearSelection()
    End Sub

    Private Sub SearchTextBox_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ProcessKey Then Return

        If e.KeyCode = Keys.ProcessKey Then
        Else
            _pendingFilter = SearchTextBox.Text
        End If
        DBG명단에_자료넣기()
    End Sub

    Public Sub DBG명단에_자료넣기()
        Dim i As Integer
        Dim aName As String
        Dim aCount As Integer

        Dim aCheck As Boolean

        aCount = 0
        aCount = GetExpenseGrid().RowCount
        If aCount < 1 Then Exit Sub
        GetDetailGrid().RowCount = 1
        GetDetailGrid().Columns(0).Width = 235
        GetDetailGrid().Columns(0).Name = GetExpenseGrid().Columns(0).Name
        aName = ""
        i = 0
        For zz = 0 To GetExpenseGrid().RowCount - 1
            aName = GetExpenseGrid().Rows(zz).Cells(0).Value.ToString
            aCheck = False
            If _pendingFilter.Trim = "" Then
                aCheck = True
            Else
                If aName.IndexOf(_pendingFilter) >= 0 Then
                    aCheck = True
                Else
                    aCheck = False
                End If
            End If
            If aCheck = True Then
                GetDetailGrid().RowCount = i + 1
                GetDetailGrid().Rows(i).Cells(0).Value = aName
                i = i + 1
            End If
        Next
        GetDetailGrid().ClearSelection()
    End Sub

    Private Sub ClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SearchTextBox.Text = ""
        _pendingFilter = ""
        DBG명단에_자료넣기()
    End Sub


End Class
End Namespace

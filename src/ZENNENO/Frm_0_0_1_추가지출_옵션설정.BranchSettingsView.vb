Imports System.Text


Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Private SelectedDistributionId As Long


    Private Sub SaveRecordAndHighlight(sender As Object, e As MouseEventArgs)
        If SelectedDistributionId = 0 Then
            MsgBox("선택 해제 없습니다. 선택해주세요!!!", vbCritical)
        Else
            Dim BackColor As Color = Color.White

            Dim 선택해제일 As String = Now
            Dim SQL As String

            If GetEnabledCheckBox().Checked = True Then
                If MsgBox("선택해제하겠습니까?", vbYesNo) = vbYes Then
                    SQL = StringTable.StringTable.GetResourceString(246462)
                    SQL = SQL & StringTable.StringTable.GetResourceString(246518) & AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.ReleaseYearMonth & StringTable.StringTable.GetResourceString(246550) & 선택해제일 & StringTable.StringTable.GetResourceString(246566) & Me.SelectedDistributionId & StringTable.StringTable.GetResourceString(246578)
                    SQL += StringTable.StringTable.GetResourceString(246600)
                    SQL = SQL & StringTable.StringTable.GetResourceString(246642) & SqlText(OperatorName) & StringTable.StringTable.GetResourceString(246666)
                    SQL += StringTable.StringTable.GetResourceString(246678)
                    SQL = SQL & StringTable.StringTable.GetResourceString(246704) & Me.SelectedDistributionId & StringTable.StringTable.GetResourceString(246744)

                    If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then

                    Else

                        MsgBox("선택해제 저장에 실패했습니다.", vbCritical)
                        Exit Sub
                    End If
                    GetItemsGrid().Rows(SelectedRowIndex).Cells("Chk_선택해제").Value = "Y"
                    Me.SelectedDistributionId = 0
                    BackColor = Color.FromArgb(255, 230, 230)
                Else
                    Exit Sub
                End If
            Else
                If MsgBox("선택해제 미체크 -> 선택 취소하겠습니까?", vbYesNo) = vbYes Then
                    SQL = StringTable.StringTable.GetResourceString(246842)
                    SQL = SQL & StringTable.StringTable.GetResourceString(246898) & AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.ReleaseYearMonth & StringTable.StringTable.GetResourceString(246930) & 선택해제일 & StringTable.StringTable.GetResourceString(246946) & Me.SelectedDistributionId & StringTable.StringTable.GetResourceString(246958)
                    SQL += StringTable.StringTable.GetResourceString(246980)
                    SQL = SQL & StringTable.StringTable.GetResourceString(247022) & SqlText(OperatorName) & StringTable.StringTable.GetResourceString(247046)
                    SQL += StringTable.StringTable.GetResourceString(247058)
                    SQL = SQL & StringTable.StringTable.GetResourceString(247084) & Me.SelectedDistributionId & StringTable.StringTable.GetResourceString(247124)

                    If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) <> -1 Then

                    Else

                        MsgBox("선택 취소 저장에 실패했습니다.", vbCritical)
                        Exit Sub
                    End If
                    GetItemsGrid().Rows(SelectedRowIndex).Cells("Chk_선택해제").Value = "N"
                    Me.SelectedDistributionId = 0
                    BackColor = Color.White
                Else
                    Exit Sub
                End If
            End If

            For x As Integer = 0 To GetItemsGrid().ColumnCount - 1
                GetItemsGrid().Rows(SelectedRowIndex).Cells(x).Style.BackColor = BackColor
            Next
        End If
    End Sub

    Private Sub HandleNoOpEvent(sender As Object, e As EventArgs)

    End Sub

    Public Sub 지사읽어오기_2025(S_총판명 As String)
        get_SummaryGrid().VirtualMode = True

        Dim SQL_I As String = ""

        SQL_I = StringTable.StringTable.GetResourceString(247150)
        SQL_I += StringTable.StringTable.GetResourceString(247180)
        SQL_I = SQL_I & StringTable.StringTable.GetResourceString(247246) & S_총판명 & StringTable.StringTable.GetResourceString(247280)
        SQL_I += StringTable.StringTable.GetResourceString(247292)
        SQL_I += StringTable.StringTable.GetResourceString(247328)

        Call DataAccess2.ServerRegistry.ConfigureServerOne()

        If DataAccess2.ServerRegistry.Server15.GetDatatable(SQL_I, BranchAdapter, BranchTable) Then

        Else

        End If

        BranchBindingSource.DataSource = BranchTable
        BranchBindingSource.Filter = ""
        get_SummaryGrid().DataSource = BranchBindingSource

        Application.DoEvents()

        If get_SummaryGrid().RowCount > 0 Then
            ButtonPanel().Visible = True
            PeriodComboBox().Items.Clear()

            For x As Integer = 0 To get_SummaryGrid().RowCount - 1
                Dim Selected_지사명 As String = get_SummaryGrid().Rows(x).Cells(0).Value.ToString.Trim
                PeriodComboBox().Items.Add(Selected_지사명)
            Next

        Else
            ButtonPanel().Visible = False
        End If

    End Sub

    Public Sub 총판설정_읽어오기_2025()
        Dim Sql As String = ""
        Dim mySqlConnection As New System.Data.SqlClient.SqlConnection
        Dim mySQLCommand As SqlClient.SqlCommand

        Dim myDataReader As SqlClient.SqlDataReader = Nothing

        Sql = StringTable.StringTable.GetResourceString(247362)
        Sql += StringTable.StringTable.GetResourceString(247384)
        Sql += StringTable.StringTable.GetResourceString(247446)
        Sql += StringTable.StringTable.GetResourceString(247486)
        Sql += StringTable.StringTable.GetResourceString(247524)

        Call DataAccess2.ServerRegistry.ConfigureServerSix()

        If DataAccess2.ServerRegistry.Server06.GetDatatable(Sql, DealerAdapter, DealerTable) Then

        Else

        End If

        DealerBindingSource.DataSource = DealerTable
        DealerBindingSource.Filter = ""
        GetSummaryGrid().DataSource = DealerBindingSource

        Application.DoEvents()

        If GetSummaryGrid().RowCount > 0 Then
            GetFooterPanel().Visible = True
            GetTypeCombo().Items.Clear()

            For x As Integer = 0 To GetSummaryGrid().RowCount - 1
                Dim Selected_지사명 As String = GetSummaryGrid().Rows(x).Cells(0).Value.ToString.Trim
                GetTypeCombo().Items.Add(Selected_지사명)
            Next

        Else
            GetFooterPanel().Visible = False
        End If

    End Sub

    Private Sub OnBranchSelected(sender As Object, e As EventArgs)

        SelectedBranch = GetTypeCombo().SelectedItem.ToString
        If PreviousBranch = SelectedBranch Then Exit Sub

        PreviousBranch = SelectedBranch
        지사읽어오기_2025(SelectedBranch)

    End Sub

    Private Sub OnShowSettingsClick(sender As Object, e As EventArgs)
        설정내용보기_202507()
    End Sub

    Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
        If IsRefreshing = True Then Exit Sub
        IsRefreshing = True

        EditMode = 10

        SelectedOption = If(GetMonthComboBox().SelectedItem Is Nothing = True, "", GetMonthComboBox().SelectedItem.ToString)
        GetOkButton().Text = "◎ [ " & SelectedOption & " ] 유형으로 선택 되었습니다.   "

        If SelectedOption = "" Then
            IsRefreshing = False
            Exit Sub
        End If

        If GetMonthComboBox().Text = "" Then
            MsgBox("선택된 유형이 없습니다. 선택해주세요!", MsgBoxStyle.Critical)
            GetMonthComboBox().SelectedIndex = -1
            System.Windows.Forms.Application.DoEvents()

            GetMonthComboBox().Focus()
            IsRefreshing = False
            Exit Sub
        Else
            If SelectedDealer <> "" Then
                GetStatusLabel().Text = ""
                상점읽어오기_2025(SelectedDealer)
                기사읽어오기_2025(SelectedDealer)

                원본기사_복사하기_2025("", "")
                원본상점_복사하기_2025("", "")

                get_DetailGrid().Columns(0).HeaderText = StringTable.StringTable.GetResourceString(247628) & GetMonthComboBox().Text & " 명단  선택해주세요!!!   "
                get_DetailGrid().EnableHeadersVisualStyles = False

                CurrentGridMode = "기사"

                GetSearchBox().Text = ""

                SearchKeyword = ""

                If GetMonthComboBox().Text = "상점주" Then
                    EditMode = 12

                    원본상점_복사하기_2025(SearchKeyword, "모든지사")
                    GetStatusLabel().BackColor = Color.FromArgb(192, 255, 192)
                ElseIf GetMonthComboBox().Text = "기사" Then
                    EditMode = 11

                    원본기사_복사하기_2025(SearchKeyword, "모든지사")
                    GetStatusLabel().BackColor = Color.FromArgb(192, 255, 255)

                ElseIf GetMonthComboBox().Text = "총판" Then
                    GetStatusLabel().Text = SelectedDealer
                    GetStatusLabel().BackColor = Color.Yellow

                End If
            Else
                If GetMonthComboBox().Text = "상점주" Then
                    EditMode = 12

                ElseIf GetMonthComboBox().Text = "기사" Then
                    EditMode = 11

                Else

                End If
            End If

            IsRefreshing = False
        End If
    End Sub


    Private Sub OnGridCellClick2(sender As Object, e As DataGridViewCellEventArgs)
        Dim mySelected As String
        Dim SelectedMode As String

        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then
            Exit Sub
        Else
            mySelected = get_DetailGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim
            SelectedMode = CurrentGridMode
        End If

        If SelectedMode = "기사" Then

            If GetMonthComboBox().Text = "총판" Then
                MsgBox("금일 현재는 총판엑셀을 선택할수 없습니다.", MsgBoxStyle.Critical)
                Exit Sub

            ElseIf GetMonthComboBox().Text = "상점주" Or GetMonthComboBox().Text = "기사" Then
                GetStatusLabel().Text = mySelected

            Else
                MsgBox("선택된 대상이 틀렸습니다." & vbCrLf &
                       "다시 선택해주세요!!!", MsgBoxStyle.Critical)

            End If
        ElseIf SelectedMode = "상점" Then
            If get_CategoryBox().Text = "총판" Then
                MsgBox("금일 현재는 총판엑셀을 선택할수 없습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If get_CategoryBox().Text = "상점주" Or get_CategoryBox().Text = "기사" Then
                GetTotalLabel2().Text = mySelected
            Else
                MsgBox("선택된 대상이 틀렸습니다." & vbCrLf &
                       "다시 선택해주세요!!!", MsgBoxStyle.Critical)

            End If
        Else
            MsgBox("오류입니다!" & vbCrLf &
                   "다시 선택해주세요!!!", MsgBoxStyle.Critical)
        End If

    End Sub


    Public Sub 설정내용보기_202507()

        GetItemsGrid().VirtualMode = True

        Dim SQL_I As New StringBuilder

        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248100))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248116))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248230))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248346))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248462))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248490))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248536))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248624))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248686))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248716))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248794))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248838))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(248930))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(249022))
        SQL_I.AppendLine(StringTable.StringTable.GetResourceString(249170))

        Dim Sql As String = SQL_I.ToString

        SelectedDealer = If(GetTypeComboBox().SelectedItem Is Nothing = True, "", GetTypeComboBox().SelectedItem.ToString)

        If GetSourceComboBox().Text = "" Or GetSourceComboBox().SelectedItem Is Nothing = True Then
            Sql = Sql & StringTable.StringTable.GetResourceString(249234) & EmptyPlaceholder & StringTable.StringTable.GetResourceString(249266)
        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(249274) & GetSourceComboBox().Text.Trim & StringTable.StringTable.GetResourceString(249306)
        End If

        Sql += StringTable.StringTable.GetResourceString(249314)
        Sql = Sql & StringTable.StringTable.GetResourceString(249390) & GetSearchDateMaskBox().Text & StringTable.StringTable.GetResourceString(249428) & GetSearchDateMaskBox().Text & StringTable.StringTable.GetResourceString(249464)

        If SearchTextBox().Text <> "" Then Sql = Sql & StringTable.StringTable.GetResourceString(249476) & SearchTextBox().Text.Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(249506)
        If GetMemoTextBox().Text <> "" Then Sql = Sql & StringTable.StringTable.GetResourceString(249514) & GetMemoTextBox().Text.Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(249544)

        If CurrencyComboBox().Text = "" Or CurrencyComboBox().SelectedItem Is Nothing = True Then

        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(249552) & CurrencyComboBox().Text.Trim & StringTable.StringTable.GetResourceString(249586)
        End If

        Sql += StringTable.StringTable.GetResourceString(249594)

        GetItemsGrid().SuspendLayout()
        DataAccess2.ServerRegistry.ConfigureServerSeven()

        If DataAccess2.ServerRegistry.Server18.GetDatatable(Sql, SettingsAdapter, SettingsTable) Then

        Else

        End If

        SettingsBindingSource.DataSource = SettingsTable
        SettingsBindingSource.Filter = ""
        GetItemsGrid().DataSource = SettingsBindingSource

        GetItemsGrid().Columns("마감금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetItemsGrid().Columns("마감금액").DefaultCellStyle.Format = "N0"

        GetItemsGrid().ClearSelection()

        If GetItemsGrid().RowCount > 0 Then

            For x As Integer = 0 To GetItemsGrid().RowCount - 1

                If GetItemsGrid().Rows(x).Cells("지사유무").Value.ToString() = "0" Then
                    For y As Integer = 0 To GetItemsGrid().ColumnCount - 1
                        GetItemsGrid().Rows(x).Cells(y).Style.BackColor = Color.FromArgb(255, 230, 230)
                    Next
                End If

            Next
        End If

        GetItemsGrid().ResumeLayout()

        Application.DoEvents()

    End Sub


End Class
End Namespace

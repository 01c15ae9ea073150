' Loads the store or driver list for the virtual-account charge form and shows it with each
' entry's charge amount. 가상계좌_상점기사_읽어오기 queries the server into _dataTable and binds it to the
' summary grid. DBG명단에_자료넣기 then copies the rows into the charge grid and looks up each amount in
' the log grid. The key-up and click handlers share the filter text in _draftAmount and rerun the
' copy without a new query.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace ZENNENO
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

#Region "변수 모음"
#End Region
#Region "함수 모음"


    Sub 가상계좌_상점기사_읽어오기()
        Dim strACCOUNTLIST As String = ""

        ' In multi-agent mode, only the agents in G_AgentCodes are kept; in the car query the
        ' alias is rewritten from a.Agent to o.Agent.
        If GlobalState.G_멀티 = True Then
            strACCOUNTLIST = " and a.Agent in ( " & GlobalState.G_AgentCodes & ") "
        End If
        On Error Resume Next

        Dim StrSql As String = ""
        ' When Defaults.WindowWidth is 1, the list is built from vehicles, labelled as name plus
        ' area and car type in parentheses; otherwise it is built from distinct agent names.
        If Defaults.WindowWidth = 1 Then
            StrSql = "Select distinct c.Name + '(' + c.Area + ' ' + c.CarType + ')' ID "
            StrSql = StrSql + "from agent o "
            StrSql = StrSql + "Left join carmaster c ON c.CompCode = o.CompCode "
            ' Single quotes in the company code are doubled so the value stays inside its SQL
            ' string literal.
            StrSql = StrSql + "where o.CompCode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
            StrSql = StrSql & Replace(strACCOUNTLIST, "a.Agent", "o.Agent")
            StrSql = StrSql & " order by c.Name + '(' + c.Area + ' ' + c.CarType + ')' "

        Else
            StrSql = "Select distinct b.AgentName ID "
            StrSql = StrSql + "from AgentUser a, Agent b "
            StrSql = StrSql + "where a.CompCode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
            StrSql = StrSql & strACCOUNTLIST
            StrSql = StrSql + " AND a.CompCode = b.CompCode "
            StrSql = StrSql + " AND a.UserNo = b.UserNo "
            StrSql = StrSql + " order by b.AgentName "
        End If
        ' On a failed read, a message is shown and the grids are left untouched.
        If ServerRegistry.Server01.GetDatatable(StrSql, _dataAdapter2, _dataTable) = False Then
            MessageBox.Show("자료를 읽을수 없습니다.", "알림")
            Return
        End If

        GetSummaryGrid().DataSource = _dataTable
        If GetSummaryGrid().RowCount < 1 Then Return
        DBG명단에_자료넣기()

    End Sub
#End Region
#Region "이밴트 모음"
    Private Sub OnSearchKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Label18.KeyUp
        ' ProcessKey is ignored so that keystrokes still being composed by the input method do not
        ' start filtering.
        If e.KeyCode = Keys.ProcessKey Then
            Return
        End If
        _draftAmount = GetAccountTextBox().Text
        DBG명단에_자료넣기()
    End Sub

    Private Sub ResetSearchOnClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GetAccountTextBox().Text = ""
        _draftAmount = ""
    End Sub

    ''' <summary>
    ''' Filters the summary rows by substring and fills the charge grid, then totals the matched
    ''' amounts into the amount label.
    ''' </summary>
    Sub DBG명단에_자료넣기()
        Dim i, kn As Integer

        Dim gongje, tot_gichal, cur_month_tot_gongjae, cur_오늘_tot_meachul As Long
        gongje = 0
        tot_gichal = 0
        cur_month_tot_gongjae = 0
        cur_오늘_tot_meachul = 0
        kn = GetSummaryGrid().RowCount
        GetChargeGrid().RowCount = 1

        GetChargeGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetChargeGrid().Columns(1).DefaultCellStyle.Format = "#,##0"

        GetChargeGrid().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetChargeGrid().Columns(2).DefaultCellStyle.Format = "#,##0"

        Dim st_combo_txt As String = ""
        i = 0
        For 열번호 As Integer = 0 To GetSummaryGrid().RowCount - 1
            If Defaults.WindowWidth = 1 Then
                st_combo_txt = GetSummaryGrid().Rows(열번호).Cells("CarName").Value.ToString
            Else
                st_combo_txt = GetSummaryGrid().Rows(열번호).Cells("AgentName").Value.ToString
            End If
            Dim StrChk As Boolean = False
            ' An empty or blank filter matches every row. Otherwise a row is kept when its name
            ' contains the filter text, so the filter "김" keeps "김철수" and drops "이영희".
            If _draftAmount.Trim = "" Then
                StrChk = True
            Else
                If st_combo_txt.IndexOf(_draftAmount) >= 0 Then
                    StrChk = True
                Else
                    StrChk = False
                End If
            End If
            If StrChk = True Then
                GetChargeGrid().RowCount = i + 1

                cur_month_tot_gongjae = 0
                cur_오늘_tot_meachul = 0
                GetChargeGrid().Rows(i).Cells(0).Value = st_combo_txt
                GetChargeGrid().Rows(i).Cells(1).Value = Nothing
                cur_month_tot_gongjae = 0
                cur_오늘_tot_meachul = 0
                ' Only the first log row whose first cell equals the name supplies the amount. A
                ' name with no log row leaves an empty cell and adds 0 to the total.
                If GetLogGrid().RowCount > 0 Then
                    For k As Integer = 0 To GetLogGrid().RowCount - 1
                        If st_combo_txt = GetLogGrid().Rows(k).Cells(0).Value.ToString Then
                            cur_month_tot_gongjae = CLng(GetLogGrid().Rows(k).Cells(1).Value)
                            GetChargeGrid().Rows(i).Cells(1).Value = cur_month_tot_gongjae
                            Exit For
                        End If
                    Next

                End If
                i = i + 1
                tot_gichal = tot_gichal + cur_month_tot_gongjae
            End If
        Next

        ' For example, matched amounts of 30000 and 20000 give a label of "50,000".
        GetAmountLabel().Text = Format(tot_gichal, "#,##0")
        If Defaults.WindowWidth = 1 Then
            GetChargeGrid().Columns(0).HeaderText = "차량"
        Else
            GetChargeGrid().Columns(0).HeaderText = "기사명"
        End If
        GetChargeGrid().ClearSelection()
    End Sub

#End Region

    ''' <summary>
    ''' Clearing the filter here redisplays every loaded row from the existing summary grid without
    ''' querying the server again.
    ''' </summary>
    Private Sub ResetSearchAndRefresh(sender As System.Object, e As System.EventArgs) Handles TextBox6.Click
        GetAccountTextBox().Text = ""
        _draftAmount = ""
        DBG명단에_자료넣기()
    End Sub

    Private Sub HandleIgnoredEvent(sender As System.Object, e As System.EventArgs)

    End Sub

End Class
End Namespace

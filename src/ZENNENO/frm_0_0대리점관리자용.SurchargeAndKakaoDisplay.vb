Imports System.Windows

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Private _agencyId As Int64

    ''' <summary>
    ''' Toggles the admin lock kept in AdminLockFlag, where 1 means locked and ActiveCheckBox
    ''' mirrors it. When locked, the entered password must equal AdminPassword to unlock; a mismatch
    ''' keeps the lock and returns early. When unlocked, a click simply locks again. After any
    ''' successful change, the new state is written to the database.
    ''' </summary>
    Private Sub OnAdminPasswordClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If AppGlobals.GlobalState.AdminLockFlag = 1 Then

            ' Clearing EnteredPassword before ShowDialog means an entry left over from an earlier
            ' prompt is never compared against AdminPassword.
            AppGlobals.GlobalState.PasswordInputMode = 1
            AppGlobals.GlobalState.PasswordInputType = 4
            AppGlobals.GlobalState.EnteredPassword = ""
            My.Forms.frm_사용자암호입력.ShowDialog()

            If AppGlobals.GlobalState.EnteredPassword = AppGlobals.GlobalState.AdminPassword Then

                AppGlobals.GlobalState.AdminLockFlag = 0
                ActiveCheckBox.Checked = False
            Else
                MsgBox(StringTable.StringTable.GetResourceString(610424), MsgBoxStyle.Critical)
                AppGlobals.GlobalState.AdminLockFlag = 1
                ActiveCheckBox.Checked = True
                ' Returning here skips the database update, so a failed unlock leaves the stored
                ' lock state as it was.
                Exit Sub
            End If
        Else
            AppGlobals.GlobalState.AdminLockFlag = 1
            ActiveCheckBox.Checked = True
        End If

        ' The statement has three parts: a fixed head, one of two fragments chosen by the flag,
        ' then a tail with DatabaseName and CurrentUser. It is built after the toggle, so it
        ' records the resulting state.
        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(610476)
        If AppGlobals.GlobalState.AdminLockFlag = 1 Then
            AppGlobals.GlobalState.SqlText += StringTable.StringTable.GetResourceString(610520)
        Else
            AppGlobals.GlobalState.SqlText += StringTable.StringTable.GetResourceString(610552)
        End If

        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(610584) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(610618) + AppGlobals.GlobalState.CurrentUser + StringTable.StringTable.GetResourceString(610644)
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        End If
    End Sub

    ''' <summary>
    ''' A single server timestamp is fetched and passed to both deductions, so the driver and agency
    ''' entries carry the same time. The driver deduction runs first.
    ''' </summary>
    Public Sub 충전금액출금하기()

        Dim ls_date As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()


        기사차감하기A(ls_date)

        대리점차감하기_입출(ls_date, StringTable.StringTable.GetResourceString(610654), StringTable.StringTable.GetResourceString(610660))
    End Sub

    Private Sub HandleUnusedClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Builds the surcharge text for FirstLabel from CommissionState and sets SurchargeVisible.
    ''' ProcessMode 1, 3 and any value outside 0 to 3 show ExportPath as it is, visible only when it
    ''' is non-empty. Modes 0 and 2 check SalesVolume first, then PeriodDays. When both are zero or
    ''' less, the text stays empty and is flagged hidden.
    ''' </summary>
    Public Sub 할증내용화면표시하기()
        Dim ls_할증내용 As String = ""


        Select Case AppSession.CommissionState.ProcessMode
            Case 1, 3

                If AppSession.CommissionState.ExportPath <> "" Then
                    AppGlobals.GlobalState.SurchargeVisible = True
                    ls_할증내용 = AppSession.CommissionState.ExportPath
                Else
                    AppGlobals.GlobalState.SurchargeVisible = False
                    ls_할증내용 = AppSession.CommissionState.ExportPath
                End If

            Case 0, 2
                ' Example: mode 2 with SalesVolume 5 yields the currency code plus the formatted
                ' MultiplierBase; PeriodDays is not consulted even when it is positive.
                If AppSession.CommissionState.SalesVolume > 0 Then
                    AppGlobals.GlobalState.SurchargeVisible = True
                    ls_할증내용 += AppSession.CommissionState.CurrencyCode & Format(AppSession.CommissionState.MultiplierBase, StringTable.StringTable.GetResourceString(610668))

                ElseIf AppSession.CommissionState.PeriodDays > 0 Then
                    AppGlobals.GlobalState.SurchargeVisible = True
                    ' This branch is reached only when SalesVolume is zero or less. It
                    ' concatenates LowerBoundCode, PeriodStart, ContactName and the formatted
                    ' MaxAmount between resource text pieces.
                    ls_할증내용 = ls_할증내용 & StringTable.StringTable.GetResourceString(610694) & AppSession.CommissionState.LowerBoundCode & StringTable.StringTable.GetResourceString(610700) & AppSession.CommissionState.PeriodStart & _
                               StringTable.StringTable.GetResourceString(610710) & AppSession.CommissionState.ContactName & Format(AppSession.CommissionState.MaxAmount, StringTable.StringTable.GetResourceString(610724))
                Else
                    AppGlobals.GlobalState.SurchargeVisible = False
                End If

            Case Else
                If AppSession.CommissionState.ExportPath <> "" Then
                    AppGlobals.GlobalState.SurchargeVisible = True
                    ls_할증내용 = AppSession.CommissionState.ExportPath
                Else
                    AppGlobals.GlobalState.SurchargeVisible = False
                    ls_할증내용 = AppSession.CommissionState.ExportPath
                End If
        End Select


        ' The label is assigned in every case. SurchargeVisible is only recorded in GlobalState;
        ' this method does not hide the label itself.
        FirstLabel.Text = ls_할증내용


        DealerPanelImages.ImageSwitcher.DoNothing()


        ' The LCD image refresh runs after the text and the visibility flag are set.
        DealerPanelImages.ImageSwitcher.UpdateLcdImage()

    End Sub

    ''' <summary>
    ''' 상점 id가 숫자로만 구성되어 있는지 구분합니다.
    ''' </summary>
    Public Sub 상점id_표시_구분하기(ByVal s_id구분 As String, ByRef b_숫자구성인가 As Boolean)


        ' Empty input returns without assigning b_숫자구성인가, so the caller's variable keeps its
        ' previous value.
        If s_id구분 = "" Then
            Exit Sub
        End If

        ' Each of the ten Replace calls strips one resource-supplied substring from the id. If
        ' nothing remains, the id counts as made only of those substrings; any leftover character
        ' makes the result False.
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610750), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610756), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610762), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610768), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610774), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610780), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610786), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610792), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610798), "")
        s_id구분 = s_id구분.Replace(StringTable.StringTable.GetResourceString(610804), "")

        ' Because of Trim, a remainder made only of spaces also yields True.
        If s_id구분.Trim() = "" Then
            b_숫자구성인가 = True
        Else
            b_숫자구성인가 = False
        End If
    End Sub

    Private Sub OnKakaoLinkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The region code is placed in GlobalState before the modal dialog opens.
        AppGlobals.GlobalState.SelectedRegionCode = _regionCode


        My.Forms.KakaoLinkForm.ShowDialog()
        My.Forms.KakaoLinkForm.Close()

    End Sub

    Private Sub OnConfirmCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Checking the box asks for Yes/No confirmation: Yes enables GetMainGroupBox, and No
        ' unchecks the box again. Unchecking does nothing here, so the group box stays enabled
        ' once enabled.
        If GetActiveCheckBox8.Checked = True Then

            If MsgBox(StringTable.StringTable.GetResourceString(610810), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetMainGroupBox.Enabled = True
            Else
                GetActiveCheckBox8.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the Kakao link number and code for _agencyId into GlobalState.
    ''' </summary>
    Sub 상점_카카오연동코드_읽어서표시하기_20180801()

        Dim li_연결선_재사용 As SqlClient.SqlDataReader = Nothing
        Dim i_conn_kakao_sh As New SqlClient.SqlConnection
        Dim s_sql As String = ""

        s_sql = StringTable.StringTable.GetResourceString(611212)
        s_sql &= StringTable.StringTable.GetResourceString(611346)
        s_sql &= StringTable.StringTable.GetResourceString(611384) & _agencyId & StringTable.StringTable.GetResourceString(611418)

        ' The values are reset before the query, so when no row matches or the read fails, callers
        ' see 0 and an empty code instead of another agency's values.
        AppGlobals.GlobalState.KakaoLinkNo = 0
        AppGlobals.GlobalState.KakaoLinkCode = ""

        Try


            DataAccess2.ServerRegistry.Server01.GetReader(i_conn_kakao_sh, s_sql, li_연결선_재사용)

            While li_연결선_재사용.Read()

                AppGlobals.GlobalState.KakaoLinkNo = li_연결선_재사용(StringTable.StringTable.GetResourceString(611426))
                AppGlobals.GlobalState.KakaoLinkCode = li_연결선_재사용(StringTable.StringTable.GetResourceString(611438))

                ' Only the first row is used, even if the query returns several.
                Exit While

            End While

            DataAccess2.ServerRegistry.Server01.CloseReader(i_conn_kakao_sh, li_연결선_재사용)

        Catch ex As Exception
            ' The reader is closed on the failure path too. The exception is logged through
            ' InsertLogEntry and not rethrown.
            DataAccess2.ServerRegistry.Server01.CloseReader(i_conn_kakao_sh, li_연결선_재사용)
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(611454), StringTable.StringTable.GetResourceString(611470), _
                                          AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(611510), 0, StringTable.StringTable.GetResourceString(611526))
        End Try


    End Sub

    Private Sub HandleUnusedLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnPanelPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Moves the selected driver one row down by exchanging order values with the row below. Each
    ''' row's new value is persisted with its own statement built from that row's cells. The grid is
    ''' then re-sorted, the selection moves down one, and the assignments are reloaded.
    ''' </summary>
    Public Sub 선택기사_아래로이동()
        ' The last row cannot move further; with 5 rows, index 4 exits here before anything
        ' changes.
        If _selectedRowIndex3 >= DealerGrid3.RowCount - 1 Then Exit Sub '마지막 기사면 더 이상 아래로 내려갈 수 없다.


        DealerGrid3.ClearSelection()
        ' Example: with _selectedRowIndex3 = 2, row 2 gets 3 here, and row 3 is given 2 further
        ' down.
        DealerGrid3.Rows(_selectedRowIndex3).Cells(StringTable.StringTable.GetResourceString(611542)).Value = _selectedRowIndex3 + 1


        ' Both branches perform the same two writes and the same swap. They differ only in which
        ' resource statements are sent.
        If AppGlobals.GlobalState.logQueries = True Then
            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(611558)
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(611600) & DealerGrid3.Rows(_selectedRowIndex3).Cells(StringTable.StringTable.GetResourceString(611626)).Value & StringTable.StringTable.GetResourceString(611642) & DealerGrid3.Rows(_selectedRowIndex3).Cells(StringTable.StringTable.GetResourceString(611672)).Value


            ' A failed statement only shows a message; the grid swap and the second statement
            ' still proceed.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(611686), MsgBoxStyle.Critical)
            End If


            ' The neighbouring row receives the old index only after the selected row's statement
            ' has been sent, and its own statement reads the updated cell.
            DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(611722)).Value = _selectedRowIndex3

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(611738)
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(611780) & DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(611806)).Value & StringTable.StringTable.GetResourceString(611822) & DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(611852)).Value


            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(611866), MsgBoxStyle.Critical)
            End If

        Else
            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(611902)
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(611944) & DealerGrid3.Rows(_selectedRowIndex3).Cells(StringTable.StringTable.GetResourceString(611966)).Value & StringTable.StringTable.GetResourceString(611982) & DealerGrid3.Rows(_selectedRowIndex3).Cells(StringTable.StringTable.GetResourceString(612012)).Value


            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(612026), MsgBoxStyle.Critical)
            End If


            DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(612062)).Value = _selectedRowIndex3

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(612078)
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(612120) & DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(612142)).Value & StringTable.StringTable.GetResourceString(612158) & DealerGrid3.Rows(_selectedRowIndex3 + 1).Cells(StringTable.StringTable.GetResourceString(612188)).Value


            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(612202), MsgBoxStyle.Critical)
            End If

        End If


        ' Sorting happens after both cells are written; the selection then moves to index + 1 and
        ' is re-selected.
        DealerGrid3.Sort(DealerGrid3.Columns(StringTable.StringTable.GetResourceString(612238)), ComponentModel.ListSortDirection.Ascending)
        _selectedRowIndex3 += 1
        DealerGrid3.Rows(_selectedRowIndex3).Selected = True

        기사배정읽어오기()

    End Sub

End Class
End Namespace

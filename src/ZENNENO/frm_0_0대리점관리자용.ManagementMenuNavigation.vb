' Routes clicks from the management form's buttons and menus to modal dialogs and tab changes. Two
' menu handlers read a property from the clicked item through late binding and match it against
' resource strings to choose a dialog. The other handlers open a fixed dialog. Before dispatching,
' 접수통계_실행 and both menu handlers apply the same gate. When 지사_레벨 is 1 and a second global flag is
' 0, they call 대리점권한설정_사용자입력하기 and check again, stopping with an error message if the flag is
' still 0. State is shared through AppGlobals.GlobalState and AppSettings.Defaults, which some
' branches set just before opening a dialog.
Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        Private Sub OnReceiptStatisticsClick(sender As Object, e As EventArgs)
            접수통계_실행()
        End Sub

        Public Sub 접수통계_실행()
            ' Example: with 지사_레벨 = 1 and 상품판매유무 = 0, the prompt runs. If it leaves 상품판매유무 at 0,
            ' the message shows and nothing below runs. Any other 지사_레벨 skips the check entirely.
            If AppGlobals.GlobalState.지사_레벨 = 1 Then
                If AppGlobals.GlobalState.상품판매유무 = 0 Then
                    대리점권한설정_사용자입력하기()
                    If AppGlobals.GlobalState.상품판매유무 = 0 Then
                        MsgBox(StringTable.StringTable.GetResourceString(804124), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(804160))
                        Exit Sub
                    End If
                End If
            End If
            ' Hides the footer panel, moves the main tab control to its second page (index 1),
            ' then clears _dispatchActive, which both menu handlers also clear.
            GetFooterPanel6.Visible = False

            MainTabControl.SelectedIndex = 1
            _dispatchActive = False
            Return
        End Sub

        Private Sub 담당대리점관리(sender As Object, e As EventArgs)
            ' The dialog opens only when 계좌번호 has non-blank text; otherwise the click does
            ' nothing.
            If AppGlobals.GlobalState.계좌번호.Trim() <> "" Then
                Frm_담당대리점관리.ShowDialog()
            End If
            Return
        End Sub

        ''' <summary>
        ''' Returns at once, so this event has no effect here; the same holds for OnSpacerLoad,
        ''' OnFormShown, OnStatusTick2, OnHeaderResize and OnPanelPaint2.
        ''' </summary>
        Private Sub OnSpacerClick(sender As Object, e As EventArgs)
            Return
        End Sub

        Private Sub OnShowSettlementClick(sender As Object, e As EventArgs)

            Frm_1_0_2_대리점등록.ShowDialog()
            Return
        End Sub

        Private Sub OnOpenFormAndHidePanel(sender As Object, e As EventArgs)
            ' The footer panel is hidden before the modal dialog opens, so it stays hidden after
            ' the dialog closes.
            GetFooterPanel6.Visible = False

            Frm_1_5_1_대리점별좌표옵션.ShowDialog()
            Return
        End Sub

        Private Sub OnOpenSecondaryDialog(sender As Object, e As EventArgs)
            ' Hides GetPanelThree rather than the footer panel before opening the search dialog.
            GetPanelThree.Visible = False

            Frm_1_4_상점기사리스트검색.ShowDialog()
            Return
        End Sub

        Private Sub OnRequireLoginClick(sender As Object, e As EventArgs)
            ' Unlike 담당대리점관리, this checks 계좌사용가능 first. When it is false, a critical message
            ' shows. When it is true but 계좌번호 is blank, the click returns silently.
            If AppGlobals.GlobalState.계좌사용가능 Then
                If AppGlobals.GlobalState.계좌번호.Trim() = "" Then
                    Return
                End If
                Frm_담당대리점관리.ShowDialog()
            Else
                MsgBox(StringTable.StringTable.GetResourceString(804190), MsgBoxStyle.Critical)
            End If
        End Sub

        Private Sub OnSpacerLoad(sender As Object, e As EventArgs)
            Return
        End Sub

        Private Sub OnShowVirtualAccountHistory(sender As Object, e As EventArgs)
            GetFooterPanel6.Visible = False

            ' The history dialog opens only when RetryCount equals 1; any other value leaves only
            ' the hidden panel. Errors from showing or disposing the dialog are reported in a
            ' message box instead of propagating.
            If AppSettings.Defaults.RetryCount = 1 Then
                Try
                    frm_통합가상계좌_입출내역보기2018.ShowDialog()
                    frm_통합가상계좌_입출내역보기2018.Dispose()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            End If
        End Sub

        Private Sub OnStartExpenseOptions(sender As Object, e As EventArgs)
            ' Clearing CheckForUpdates first means a True seen after 시작 was set during that call.
            ' Both outcomes of the later check end the handler with no further step.
            AppSettings.Defaults.CheckForUpdates = False
            Frm_F_추가지출_옵션설정.시작(AppGlobals.GlobalState.DatabaseName, 2)
            If AppSettings.Defaults.CheckForUpdates = True Then
            Else
                Return
            End If
        End Sub

        Private Sub OnFormShown(sender As Object, e As EventArgs)
            Return
        End Sub

        Private Sub OnStatusTick2(sender As Object, e As EventArgs)
            Return
        End Sub

        Private Sub OnHeaderResize(sender As Object, e As EventArgs)
            Return
        End Sub

        Private Sub OnPanelPaint2(sender As Object, e As PaintEventArgs)
            Return
        End Sub

        Private Sub OnMenuItemSelected(sender As Object, e As EventArgs)
            Dim action As String
            Dim selectedText As String
            ' Same gate as 접수통계_실행 but on 대리점_레벨. With 지사_레벨 = 1 and 대리점_레벨 = 0, the prompt runs,
            ' and a level still at zero stops the handler with a message.
            If AppGlobals.GlobalState.지사_레벨 = 1 Then
                If AppGlobals.GlobalState.대리점_레벨 = 0 Then
                    대리점권한설정_사용자입력하기()
                    If AppGlobals.GlobalState.대리점_레벨 = 0 Then
                        MsgBox(StringTable.StringTable.GetResourceString(804222), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(804258))
                        Exit Sub
                    End If
                End If
            End If

            _dispatchActive = False
            ContentPanel5.Visible = False
            ' The sender's property named by resource 804288 is read by late binding, so any
            ' control exposing that property can drive this menu. Its value selects the Select
            ' Case branch, and unmatched values do nothing.
            action = CallByName(sender, StringTable.StringTable.GetResourceString(804288), CallType.Get)
            selectedText = action
            Select Case selectedText
                Case StringTable.StringTable.GetResourceString(804300) '/대리점 상점기사 관리 ///////////////////////////
                    ' 설정구분 is set to 0 before the settings dialog opens. The next two branches set
                    ' it to 2 and 1 and open nothing.
                    AppGlobals.GlobalState.설정구분 = 0
                    Frm_1_설정_대리점_기사_상점.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804322)  ' 상점공제
                    AppGlobals.GlobalState.설정구분 = 2
                    Return
                Case StringTable.StringTable.GetResourceString(804342) '기사공제
                    AppGlobals.GlobalState.설정구분 = 1 '/기사공제
                    Return
                Case StringTable.StringTable.GetResourceString(804362)
                    ' RetryCount = 1 selects the virtual-account charging dialog. WindowWidth is
                    ' set to 2 here and to 1 in the next branch, and 대리점_상점_유저 is set to True
                    ' before the dialog is shown.
                    If AppSettings.Defaults.RetryCount = 1 Then ''/대리점금액충전
                        AppSettings.Defaults.WindowWidth = 2
                        AppGlobals.GlobalState.대리점_상점_유저 = True
                        ' When RetryCount is not 1 (no virtual accounts), the plain charging screen opens instead.
                        Frm_가상계좌_상점기사충전하기.ShowDialog()
                    Else
                        frm_대리점충전하기.ShowDialog()
                    End If
                    Return
                Case StringTable.StringTable.GetResourceString(804382) '/기사금액충전
                    If AppSettings.Defaults.RetryCount = 1 Then ''/기사금액충전
                        AppSettings.Defaults.WindowWidth = 1
                        AppGlobals.GlobalState.대리점_상점_유저 = True
                        Frm_가상계좌_상점기사충전하기.ShowDialog()
                    Else
                        frm_기사충전하기_2016.ShowDialog()
                    End If
                    Return
                Case StringTable.StringTable.GetResourceString(804402)
                    ' Set before ShowDialog so the list opens with the selection panel shown, an
                    ' empty search box and the registration panel hidden, whatever those controls
                    ' held before.
                    Frm_F_상점리스트.선택모드패널.Visible = True
                    Frm_F_상점리스트.검색어텍스트.Text = ""
                    Frm_F_상점리스트.등록패널.Visible = False
                    Frm_F_상점리스트.ShowDialog()
                    Return
                Case StringTable.StringTable.GetResourceString(804424)
                    ' This entry only shows a critical message, and the following entry does
                    ' nothing.
                    MsgBox(StringTable.StringTable.GetResourceString(804444), MsgBoxStyle.Critical)
                    Return
                Case StringTable.StringTable.GetResourceString(804464)
                    Return
                Case StringTable.StringTable.GetResourceString(804484)
                    Frm_0_0_1_추가지출_옵션설정.ShowDialog()
                    Return

                Case StringTable.StringTable.GetResourceString(804508)
                    Frm_관리자메뉴설정.ShowDialog()
                    Return
                Case Else
                    Return
            End Select

        End Sub

        Private Sub OnStatisticsMenuSelected(sender As Object, e As EventArgs)
            Dim action As String
            Dim selectedText As String
            ' Same 대리점_레벨 gate as OnMenuItemSelected, with its own message resources.
            If AppGlobals.GlobalState.지사_레벨 = 1 Then
                If AppGlobals.GlobalState.대리점_레벨 = 0 Then
                    대리점권한설정_사용자입력하기()
                    If AppGlobals.GlobalState.대리점_레벨 = 0 Then
                        MsgBox(StringTable.StringTable.GetResourceString(804536), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(804572))
                        Exit Sub
                    End If
                End If
            End If

            _dispatchActive = False
            ContentPanel5.Visible = False
            ' Also hides FooterPanel3, which the other menu handler leaves as it is.
            FooterPanel3.Visible = False
            ' Reads the property named by resource 804602 and opens the matching statistics
            ' dialog; a value that matches no case opens nothing.
            action = CallByName(sender, StringTable.StringTable.GetResourceString(804602), CallType.Get)
            selectedText = action
            Select Case selectedText
                Case StringTable.StringTable.GetResourceString(804614)
                    Frm_01_통계_대리점_입출상세내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804654)
                    Frm_00_통계_상점입출상세내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804694)
                    Frm_00_통계_기사_입출상세내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804734)
                    Frm_07_통계_상점_PG충전내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804762)
                    Frm_05_통계_원천고용산재내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804788)
                    Frm_03_통계_상점기간별부가세합계내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804814)
                    Frm_04_통계_대리점기간별내역.ShowDialog()
                Case StringTable.StringTable.GetResourceString(804842)
                    Frm_06_이동정산_입출내역.ShowDialog()
                Case Else
            End Select
        End Sub

    End Class
End Namespace

Namespace ZENNENO
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Private SelectedRecordNo As Long

    Sub 차감종류_신규입력_2025()
        If GetEnabledCheckBox().Checked = True Then
            _totalCount = 0
        Else
            _totalCount = 1
        End If

        Dim L_strSQL As String = ""

        L_strSQL = StringTable.StringTable.GetResourceString(244162)
        L_strSQL += StringTable.StringTable.GetResourceString(244454)
        L_strSQL += StringTable.StringTable.GetResourceString(244742) & SqlText(SelectedTypeLabel) & StringTable.StringTable.GetResourceString(244750)
        L_strSQL += StringTable.StringTable.GetResourceString(244762) & SqlText(StagedPrimaryStore) & StringTable.StringTable.GetResourceString(244770)
        L_strSQL += StringTable.StringTable.GetResourceString(244782) & SqlText(StagedPrimaryArticle) & StringTable.StringTable.GetResourceString(244790)
        L_strSQL += StringTable.StringTable.GetResourceString(244802) & SqlText(SelectedTypeText) & StringTable.StringTable.GetResourceString(244810)
        L_strSQL += StringTable.StringTable.GetResourceString(244822) & SqlText(FirstDepositName) & StringTable.StringTable.GetResourceString(244830)
        L_strSQL += StringTable.StringTable.GetResourceString(244842) & SqlText(SecondDepositName) & StringTable.StringTable.GetResourceString(244850)
        L_strSQL += StringTable.StringTable.GetResourceString(244862) & SqlText(SelectedOptionText) & StringTable.StringTable.GetResourceString(244870)
        L_strSQL += StringTable.StringTable.GetResourceString(244882) & SqlText(StagedPrimaryStore) & StringTable.StringTable.GetResourceString(244890)
        L_strSQL += StringTable.StringTable.GetResourceString(244902) & SqlText(StagedPrimaryArticle) & StringTable.StringTable.GetResourceString(244910)
        L_strSQL += StringTable.StringTable.GetResourceString(244922) & SqlText(SelectedShopName) & StringTable.StringTable.GetResourceString(244930)
        L_strSQL += StringTable.StringTable.GetResourceString(244942) & SqlText(FirstOptionAmount) & StringTable.StringTable.GetResourceString(244950)
        L_strSQL += StringTable.StringTable.GetResourceString(244962) & SqlText(SecondOptionAmount) & StringTable.StringTable.GetResourceString(244970)
        L_strSQL += StringTable.StringTable.GetResourceString(244982) & SqlText(SelectedMonthText) & StringTable.StringTable.GetResourceString(244990)
        L_strSQL += StringTable.StringTable.GetResourceString(245002) & SqlText(OptionOneText) & StringTable.StringTable.GetResourceString(245010)
        L_strSQL += StringTable.StringTable.GetResourceString(245022) & SqlText(OptionTwoText) & StringTable.StringTable.GetResourceString(245030)
        L_strSQL += StringTable.StringTable.GetResourceString(245042) & SqlText(OptionFourValue) & StringTable.StringTable.GetResourceString(245050)
        L_strSQL += StringTable.StringTable.GetResourceString(245062) & SqlText(OptionFiveText) & StringTable.StringTable.GetResourceString(245070)
        L_strSQL += StringTable.StringTable.GetResourceString(245082) & SqlText(OptionSixValue) & StringTable.StringTable.GetResourceString(245090)
        L_strSQL += StringTable.StringTable.GetResourceString(245102) & SqlText(OptionEightText) & StringTable.StringTable.GetResourceString(245110)
        L_strSQL += StringTable.StringTable.GetResourceString(245122) & _calcStartText & StringTable.StringTable.GetResourceString(245130)
        L_strSQL += StringTable.StringTable.GetResourceString(245142) & SqlText(SelectedCodeText) & StringTable.StringTable.GetResourceString(245150)
        L_strSQL += StringTable.StringTable.GetResourceString(245162) & SqlText(OptionThreeValue) & StringTable.StringTable.GetResourceString(245170)
        L_strSQL += StringTable.StringTable.GetResourceString(245182)
        L_strSQL += StringTable.StringTable.GetResourceString(245202) & SqlText(OptionSevenValue) & StringTable.StringTable.GetResourceString(245210)
        L_strSQL += StringTable.StringTable.GetResourceString(245222) & App.DataAccess.ReportBuilder.Category & StringTable.StringTable.GetResourceString(245230)
        L_strSQL += StringTable.StringTable.GetResourceString(245242) & App.DataAccess.ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(245250)
        L_strSQL += StringTable.StringTable.GetResourceString(245262) & SqlText(OperatorName) & StringTable.StringTable.GetResourceString(245270)
        L_strSQL += StringTable.StringTable.GetResourceString(245282)
        L_strSQL += StringTable.StringTable.GetResourceString(245326) & AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.AffiliateCode & StringTable.StringTable.GetResourceString(245334)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(L_strSQL) = -1 Then
            MsgBox("등록시 문제가 발생했습니다.", 16)
        Else
            MsgBox("등록했습니다.", 16)
            SelectedRecordNo = 0
            Call 입력변수CLEAR하기_2025() : Call TEXT_클리어하기() : Call 설정내용보기_202507()
        End If
    End Sub

    Private Function SqlText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    Private Sub STbutton_신규입력_Click(sender As Object, e As EventArgs)

        If SelectedRecordNo = 0 Then
            MsgBox("코드등록을 하세요.", 16) : Exit Sub
        End If

        Select Case SavedSelectedOptionText
            Case "충정로지점"
                If App.DataAccess.ReportBuilder.HeadOfficeFlag = 1 Then
                Else
                    MsgBox("지사에서 실행하세요.", 16) : Exit Sub
                End If
            Case "dorsavel"
                If App.DataAccess.ReportBuilder.HeadOfficeFlag = 1 Then
                Else
                    MsgBox("지사에서 실행하세요.", 16) : Exit Sub
                End If
            Case "인천지사"
                If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                Else
                    MsgBox("지사에서 실행하세요.", 16) : Exit Sub
                End If
        End Select

        If MsgBox("등록 하시겠습니까?", 4) = MsgBoxResult.Yes Then
            If SelectedRecordNo = 0 Then Exit Sub
            현재자료_출금중지_코드삭제(SelectedRecordNo)
            SelectedRecordNo = 0
            입력변수CLEAR하기_2025() : Call TEXT_클리어하기() : Call 설정내용보기_202507()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub OnSearchCodeChanged(sender As Object, e As EventArgs)

        GetStatusLabel().Text = ""
        If SelectedDealer <> "" Then

            GetStatusLabel().Text = ""

            Call 상점읽어오기_2025(SelectedDealer) : Call 기사읽어오기_2025(SelectedDealer)
            Call 원본기사_복사하기_2025("", "") : Call 원본상점_복사하기_2025("", "")

            DetailGrid.Columns(0).HeaderText = "☞ " & GetMonthComboBox().Text & " ☜"
            DetailGrid.EnableHeadersVisualStyles = False

            CurrentGridMode = ""
            GetSearchBox().Text = "" : SearchKeyword = ""

            If GetMonthComboBox().Text = "상점명칭" Then

                EditMode = 12
                Call 원본상점_복사하기_2025(SearchKeyword, "")
                GetStatusLabel().BackColor = Color.FromArgb(192, 255, 192)

            ElseIf GetMonthComboBox().Text = "기사명칭" Then

                EditMode = 11
                Call 원본기사_복사하기_2025(SearchKeyword, "")
                GetStatusLabel().BackColor = Color.FromArgb(192, 255, 255)
            Else
                If GetMonthComboBox().Text = "지 점 명" Then
                    GetStatusLabel().Text = SelectedDealer
                    GetStatusLabel().BackColor = Color.Yellow
                End If
            End If
        Else
            If GetMonthComboBox().Text = "상점명칭" Then
                EditMode = 12
            ElseIf GetMonthComboBox().Text = "기사명칭" Then
                EditMode = 11
            Else
                ' Do Nothing 으로 처리함.......................
            End If
        End If

    End Sub

    Sub 현재자료_출금중지_코드삭제(ByVal L_recno As Long)

        If L_recno = 0 Then Exit Sub

        Dim L_실행일시 As String
        Dim L_strSQL As String

        L_strSQL = "update MISU_YUSIK_DB_PG SET "
        L_실행일시 = Now()

        _calcStartText = AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.AffiliateCode & StringTable.StringTable.GetResourceString(245954) & L_실행일시 & StringTable.StringTable.GetResourceString(245966) & L_recno & StringTable.StringTable.GetResourceString(245978)

        L_strSQL += StringTable.StringTable.GetResourceString(245992) & AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.AffiliateCode & StringTable.StringTable.GetResourceString(246024) & L_실행일시 & StringTable.StringTable.GetResourceString(246036) & L_recno & StringTable.StringTable.GetResourceString(246042)
        L_strSQL += StringTable.StringTable.GetResourceString(246056)
        L_strSQL += StringTable.StringTable.GetResourceString(246098) & SqlText(OperatorName) & StringTable.StringTable.GetResourceString(246122)
        L_strSQL += StringTable.StringTable.GetResourceString(246134)
        L_strSQL += StringTable.StringTable.GetResourceString(246160) & L_recno & StringTable.StringTable.GetResourceString(246200)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(L_strSQL) = -1 Then
            MsgBox("등록시 문제가 발생했습니다.", 16)
            Exit Sub
        Else
        End If

    End Sub

    Private Sub OnCodeTypeChanged(sender As Object, e As EventArgs)
        GetTotalLabel2().Text = ""
        If _articleCodeInput <> "" Then

            GetTotalLabel2().Text = ""

            Call 상점읽어오기_2025(_articleCodeInput) : Call 기사읽어오기_2025(_articleCodeInput)
            Call 원본기사_복사하기_2025("", "") : Call 원본상점_복사하기_2025("", "")
            DetailGrid.Columns(0).HeaderText = "☞ " & CategoryBox.Text & " ☜"
            DetailGrid.EnableHeadersVisualStyles = False

            CurrentGridMode = ""
            GetSearchBox().Text = ""
            SearchKeyword = ""

            Select Case CategoryBox.Text
                Case "상점명칭"
                    EditMode = 22
                    Call 원본상점_복사하기_2025(SearchKeyword, "상점명")
                    GetTotalLabel2().BackColor = Color.FromArgb(192, 255, 192)
                Case "기사명칭"
                    EditMode = 21
                    Call 원본기사_복사하기_2025(SearchKeyword, "기사명")
                    GetTotalLabel2().BackColor = Color.FromArgb(192, 255, 255)
                Case "지사명칭"
                    GetTotalLabel2().Text = _articleCodeInput
                    GetTotalLabel2().BackColor = Color.Yellow
                Case "본사명칭"
                    GetTotalLabel2().Text = App.DataAccess.ReportBuilder.ItemName
                    GetTotalLabel2().BackColor = Color.White
                Case "그룹명칭"
                    GetTotalLabel2().Text = App.DataAccess.ReportBuilder.Category
                    GetTotalLabel2().BackColor = Color.White
                Case "공통사용"
                    GetTotalLabel2().Text = "공 통"
                    GetTotalLabel2().BackColor = Color.White
                Case Else
            End Select

        Else
            If CategoryBox.Text = "상점명칭" Then
                EditMode = 22
            ElseIf CategoryBox.Text = "기사명칭" Then
                EditMode = 21
            Else
            End If
        End If
    End Sub
End Class
End Namespace

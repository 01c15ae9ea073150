Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Public Sub 상점_자료저장_조건확인후_기록하기()

        NameBox.Enabled = False

        Call 상점_변수_text자료를변수로옮기기()

        Dim UseKey As String = ""

        Dim myMsg As String

        Dim saveno As Long

        Dim plK As Long
        Dim EmployeeNo As Long
        Dim TxtMsg As String
        Dim tg_textNow As String
        Dim ItemCode As Long
        Dim GBJob As String
        Dim gbpart As Integer
        Dim Dealer As String
        Dim ulti As Integer
        Dim RndNouser As String

        If Me.NameBox.Text.Trim <> "" And _selectedStoreId = 0 Then
            If (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425882)) >= 0) Or (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425888)) >= 0) Or (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425894)) >= 0) Or (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425900)) >= 0) Or (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425906)) >= 0) Or (Me.NameBox.Text.IndexOf(StringTable.StringTable.GetResourceString(425912)) >= 0) Then
                MsgBox(StringTable.StringTable.GetResourceString(425918), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If Len(Trim(TBcode.Text)) < 6 And _selectedStoreId = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(425970), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If _selectedStoreId = 0 Or _fieldValues(15) <> OriginalValues(15) Then

            Call App.Configuration.RecordLoader.CheckRecordExistsByMode(TBcode.Text, StringTable.StringTable.GetResourceString(426044))

            If AppGlobals.GlobalState.CodeExists Then
                MsgBox(StringTable.StringTable.GetResourceString(426052), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If _selectedStoreId = 0 Or _fieldValues(1) <> OriginalValues(1) Then
            UseKey = Me.NameBox.Text
            Call App.Configuration.RecordLoader.CheckValueMatches(UseKey, StoreCode, _selectedStoreId)

            If AppGlobals.GlobalState.NameExists Then
                MsgBox(StringTable.StringTable.GetResourceString(426118), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If _fieldValues(15) = "" Or _fieldValues(16) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(426226), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If DiscountCheckBox.Checked Then
            Me.RequestNote = NotesTextBox.Text

            UsePointFlag = 1

            saveno = 0
            myMsg = ""
            Call App.Configuration.RecordLoader.LookupRecord(StoreCode, _fieldValues(1), saveno, RequestNote, myMsg)

            If saveno > 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(426278) & RequestNote & StringTable.StringTable.GetResourceString(426296) & myMsg & StringTable.StringTable.GetResourceString(426318), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else

            UsePointFlag = 0
        End If

        Call App.Configuration.RecordLoader.SaveRecord(StoreCode, _fieldValues(1), Me.UsePointFlag, RequestNote)


        If _selectedStoreId = 0 Then

            Dim chk01 As Boolean '신규생성_건인지
            chk01 = 상점_상점신규가입()

            If chk01 Then
                IsDirty = True

                Dim chk_no As Long

                chk_no = _selectedStoreId

                Call 상점_입력항목을clear하기(False)

                Call 상점_기본자료읽기()


                _selectedStoreId = chk_no

                If AppSettings.Defaults.RetryCount = 1 Then
                    Dim userK As Long = 0
                    Dim UserID As String
                    UserID = StoreCode
                    Call App.DataAccess.ReportBuilder.ReadSingleValue(UseKey, userK)

                    If userK > 0 Then
                        plK = userK * (-1)
                        EmployeeNo = 0 'sabun
                        TxtMsg = UseKey + StringTable.StringTable.GetResourceString(426424)

                        tg_textNow = Format(Now, StringTable.StringTable.GetResourceString(426452)) + StringTable.StringTable.GetResourceString(426502)

                        ItemCode = 0
                        GBJob = StringTable.StringTable.GetResourceString(426514)

                        gbpart = 0
                        Dealer = StoreCode
                        ulti = 0
                        RndNouser = ""
                        Call App.DataAccess.ReportBuilder.ExecuteUpdate(plK, StringTable.StringTable.GetResourceString(426528), EmployeeNo, StringTable.StringTable.GetResourceString(426534), UseKey, Dealer, tg_textNow, ItemCode, 0, 0, RndNouser, ulti)

                    End If
                End If

            End If
        Else

            If _fieldValues(1) <> OriginalValues(1) Then

                MsgBox(StringTable.StringTable.GetResourceString(426548), MsgBoxStyle.Critical)

                Exit Sub

            End If

            Dim rd As SqlDataReader = Nothing
            Dim conn As New System.Data.SqlClient.SqlConnection
            Dim nrow As Long = 0

            Dim mysqlst As String
            mysqlst = StringTable.StringTable.GetResourceString(426606)
            mysqlst = mysqlst & StringTable.StringTable.GetResourceString(426726) & StoreCode & StringTable.StringTable.GetResourceString(426764) & OperatorId & StringTable.StringTable.GetResourceString(426794) & _selectedStoreId & StringTable.StringTable.GetResourceString(426828)

            nrow = Long.Parse(StringTable.StringTable.GetResourceString(426840) & DataAccess2.ServerRegistry.Server01.GetOneValue(mysqlst))

            If nrow = 0 Then
                mysqlst = ""
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(426846)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(426904)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(426986)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427012) & OperatorId & StringTable.StringTable.GetResourceString(427018)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427026) & StoreCode & StringTable.StringTable.GetResourceString(427032)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427040) & AppGlobals.GlobalState.CurrentUserName & StringTable.StringTable.GetResourceString(427046)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427054) & AppGlobals.GlobalState.CurrentUserNo & StringTable.StringTable.GetResourceString(427060)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427068) & _selectedStoreId & StringTable.StringTable.GetResourceString(427074)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427084)
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(mysqlst) <> -1 Then

                End If
            Else
                mysqlst = ""
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427090)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427142) & AppGlobals.GlobalState.CurrentUserNo & StringTable.StringTable.GetResourceString(427166)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427174) & AppGlobals.GlobalState.CurrentUserName & StringTable.StringTable.GetResourceString(427202)
                mysqlst = mysqlst & StringTable.StringTable.GetResourceString(427212) & StoreCode & StringTable.StringTable.GetResourceString(427250) & OperatorId & StringTable.StringTable.GetResourceString(427280) & _selectedStoreId & StringTable.StringTable.GetResourceString(427314)
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(mysqlst) <> -1 Then

                End If
            End If

            If 상점_상점내용변경() Then
                Call 상점설정_변경_PUSH(_selectedStoreId)
                IsDirty = True
                Call 상점_입력항목을clear하기(False)
                Call 상점_기본자료읽기()
            Else
            End If
        End If

    End Sub


    Public Sub 상점_자료저장하기_2017()
        On Error Resume Next

        Dim SetRowNo As Integer = 0

        Dim oneIns As Integer = 0

        Dim new_make As Boolean
        new_make = False

        FooterPanel.Enabled = True
        GetDetailPanel3.Enabled = True

        IsDirty = False

        If _selectedStoreId = 0 Then
            new_make = True
        End If

        If oneIns > 1 Then
            Exit Sub
        End If

        If NameBox.Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(427326), MsgBoxStyle.Critical)
            Exit Sub
        End If

        SetRowNo = GetStoreGrid.CurrentRow.Index

        If SetRowNo < 0 Then
            Exit Sub
        Else
            SetRowNo = GetStoreGrid.CurrentRow.Index
        End If

        If (Val(_fieldValues(38)) = 4) Then
            If (Val(GetDiscountInput2.TextNoComma) < 1) Then
                GetDiscountInput2.Text = 1
            End If

            If (Val(GetPriceInput2.TextNoComma) < Val(GetDiscountInput2.TextNoComma)) Then
                MsgBox(StringTable.StringTable.GetResourceString(427356), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If GetBusinessNumber1Box.Text.Trim = "" Or GetBusinessNumber2Box.Text.Trim = "" Or GetBusinessNumber3Box.Text.Trim = "" Or (GetBusinessNumber1Box.Text.Trim & GetBusinessNumber2Box.Text.Trim & GetBusinessNumber3Box.Text.Trim).Length <> 10 Then
            MsgBox(StringTable.StringTable.GetResourceString(427398), MsgBoxStyle.Critical)
            GetBusinessNumber1Box.Focus()
            Exit Sub
        End If

        If GetSixthTextBox.Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(427430), MsgBoxStyle.Critical)
            GetSixthTextBox.Focus()
            Exit Sub
        End If

        If Me.GetFifthTextBox.Text.Trim = "" Or Me.GetFifthTextBox.Text.Length < 6 Then
            MsgBox(StringTable.StringTable.GetResourceString(427476), MsgBoxStyle.Critical)
            Me.GetFifthTextBox.Focus()
            Exit Sub
        End If

        Call 상점_자료저장_조건확인후_기록하기()

        If IsDirty Then

            If new_make Then
                SetRowNo = -1
                For i = 0 To Me.GetStoreGrid.RowCount - 1
                    If GetStoreGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(427534)).Value = _selectedStoreId Then
                        SetRowNo = i
                        Exit For
                    End If
                Next
                If SetRowNo < 0 Then Exit Sub
            End If

            With Me.GetStoreGrid
                .Rows(SetRowNo).Selected = True
                .CurrentCell = .Rows(SetRowNo).Cells(0)
                Call 상점_선택된_상점자료_읽어오기()
            End With

        End If

    End Sub


    Private Sub OnCardApplyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If EditMode = 1 Then
            If Me.GetKcpPaymentInfoButton.Text.Trim <> StringTable.StringTable.GetResourceString(427544) Then
                MsgBox(StringTable.StringTable.GetResourceString(427556), MsgBoxStyle.Critical)
                Exit Sub

            End If
        End If


        If CheckDigit Mod 10 > 0 Then
            If (CardType = 1) Or (CardType = 4) Or (CardType = 21) Or (CardType = 24) Or (CardType = 31) Or (CardType = 34) Or (CardType = 41) Or (CardType = 44) Then
                MsgBox(StringTable.StringTable.GetResourceString(427584), MsgBoxStyle.Critical)
                Exit Sub
            End If

            Call 상점_K_카드_사용신청하기()
        Else

        End If

    End Sub


End Class
End Namespace

' Handles settings and driver-maintenance actions on the dealer-admin form. Checkbox choices are
' written into GlobalState flags, and other routines read those flags back to set the checkboxes,
' so the globals act as the single stored copy of the settings. Driver renaming and saving run SQL
' through ServerRegistry.Server01, then reload driver data so the grid and fields show the stored
' state. A grid row can be copied into form fields and GlobalState, and an Excel-transfer update
' can be sent over MqttService. User-visible text and SQL fragments are looked up from StringTable
' by numeric id.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Filled by PUSH_해당전표LINE_읽어오기 from the grid row it reads, together with the three row fields
    ''' below.
    ''' </summary>
    Dim _commissionRate As Long
    Dim RowLongValue As Long
    Dim RowIntValueOne As Integer
    Dim RowIntValueTwo As Integer

    '*************************************************************************************
    '   기사_메세지_전송_허용
    '*************************************************************************************

    Private Sub OnMessageCheckChanged(sender As Object, e As EventArgs)
        ' The popup confirms the new checkbox state. Yes keeps it and stores it through
        ' 기사_메세지전송허용여부; No puts the checkbox and G_부가통신사업자 back to the previous state, so the flag
        ' and the box stay in step.
        Dim myBool As Boolean
        If ExportCheck.Checked Then
            myBool = MsgBox("부가통신 사업자입니다 허용으로 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes '팝업
            If myBool Then
                ExportCheck.Checked = True
                GlobalState.G_부가통신사업자 = 1
                기사_메세지전송허용여부(1)
            Else
                ExportCheck.Checked = False
                GlobalState.G_부가통신사업자 = 0
            End If
        Else
            myBool = MsgBox("부가통신 사업자입니다 차단으로 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes '팝업
            If myBool Then
                ExportCheck.Checked = False
                GlobalState.G_부가통신사업자 = 0
                기사_메세지전송허용여부(0)
            Else
                ExportCheck.Checked = True
                GlobalState.G_부가통신사업자 = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the label's color, text and z-order on every call but only ever shows it. When G_공지전달표시
    ''' is false, the label keeps whatever visibility it had.
    ''' </summary>
    Public Sub 공지전달갯수_표시하기_TRUE_20170206()
        Me.NoteLabel3.ForeColor = Color.White
        If GlobalState.G_공지전달표시 Then
            NoteLabel3.Visible = True
        Else
        End If
        NoteLabel3.BringToFront()
        NoteLabel3.Text = GlobalState.G_NoteNumber
    End Sub


    Private Sub OnShowPanelClick(sender As Object, e As EventArgs)
        ContentPanel2.BringToFront()
        ContentPanel2.Visible = True
    End Sub

    Private Sub 채팅_환경설정SHOW(sender As Object, e As EventArgs)
        ' Copies the stored popup and auto-open flags into the form's settings before the panel is
        ' shown, so the panel opens with the saved values.
        SoundPopupSetting = GlobalState.G_메세지_팝업차단
        ChatMessageSetting = GlobalState.G_메세지_자동열기차단
        ToolbarPanel.BringToFront()
        ToolbarPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Closing this way saves nothing. It reloads the checkboxes from the GlobalState flags, which
    ''' throws away any unsaved clicks.
    ''' </summary>
    Private Sub OnClosePanelChat(sender As Object, e As EventArgs)
        ToolbarPanel.Visible = False
        채팅_메세지_설정하기()
    End Sub
    Private Sub OnClosePanelSound(sender As Object, e As EventArgs)
        ToolbarPanel.Visible = False
        메시제_소리팝업사용여부저장()
    End Sub
    ''' <summary>
    ''' Writes each checkbox into its flag as 1 or 0, persists the flags through
    ''' RecordLoader.ExportFieldFiles, then calls 채팅_메세지_설정하기 so RememberCheck is recalculated from
    ''' the new values.
    ''' </summary>
    Public Sub 메시제_소리팝업사용여부저장()
        Dim myBOOL As Boolean
        myBOOL = SelectAllCheck.Checked
        If myBOOL = True Then
            GlobalState.G_메세지_팝업차단 = 1
        Else
            GlobalState.G_메세지_팝업차단 = 0
        End If
        myBOOL = PrintCheck.Checked
        If myBOOL = True Then
            GlobalState.G_메세지_자동열기차단 = 1
        Else
            GlobalState.G_메세지_자동열기차단 = 0
        End If

        RecordLoader.ExportFieldFiles()
        채팅_메세지_설정하기()
    End Sub

    ''' <summary>
    ''' Sets the checkboxes from the GlobalState flags. Only a flag value of exactly 1 checks its
    ''' box.
    ''' </summary>
    Public Sub 채팅_메세지_설정하기()
        Dim myBool As Boolean
        myBool = GlobalState.G_메세지_팝업차단 = 1
        If myBool = True Then
            SelectAllCheck.Checked = True
        Else
            SelectAllCheck.Checked = False
        End If
        myBool = GlobalState.G_메세지_자동열기차단 = 1
        If myBool = True Then
            PrintCheck.Checked = True
        Else
            PrintCheck.Checked = False
        End If
        ' RememberCheck is checked when the two flags add up to more than zero. For example, popup
        ' blocking 0 and auto-open blocking 1 give 1, so it is checked; both 0 leave it unchecked.
        myBool = GlobalState.G_메세지_자동열기차단 + GlobalState.G_메세지_팝업차단 > 0
        If myBool = True Then
            RememberCheck.Checked = True
        Else
            RememberCheck.Checked = False
        End If

    End Sub


    '****************************************************************************
    '   기사_이름_변경
    '***************************************************************************
    Private Sub OnEditDriverName(sender As Object, e As EventArgs)
        ' The flag is cleared before the dialog opens, so it is only true afterwards if the rename
        ' dialog sets it. Closing the dialog without a change leaves the data untouched.
        GlobalState.G_기사_변경여부 = False
        Dim myID As Long
        ' The id is captured before the modal dialog runs and is appended to the SQL. The driver
        ' code reaches the dialog through G_프로그램_찾아올_기사_이름.
        myID = _selectedDriverId2
        GlobalState.G_프로그램_찾아올_기사_이름 = _driverCode
        frm_기사_이름_변경.ShowDialog()
        If GlobalState.G_기사_변경여부 = False Then
        Else
            If GlobalState.G_기사_변경옵션 = 1 Then
                GlobalState.G_SQL문 = ""

                GlobalState.G_SQL문 = StringTable.StringTable.GetResourceString(608884) + CStr(myID)

                ' A return value of -1 from ExecuteSQL counts as failure. The button turns sky
                ' blue on success, or yellow with an error popup that shows the failed SQL.
                If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.G_SQL문) = -1 Then

                    ApplyButton.Text = StringTable.StringTable.GetResourceString(608986)
                    ApplyButton.BackColor = Color.SkyBlue
                Else

                    ApplyButton.BackColor = Color.Yellow
                    ApplyButton.Text = StringTable.StringTable.GetResourceString(609000)
                    MsgBox(StringTable.StringTable.GetResourceString(609008) + GlobalState.G_SQL문 + StringTable.StringTable.GetResourceString(609038), vbCritical)
                End If
            Else

                GlobalState.G_SQL문 = ""
                GlobalState.G_SQL문 = StringTable.StringTable.GetResourceString(609114) + CStr(myID)

                ' In this branch a success needs no action. Whatever the result, the button ends
                ' up yellow with the same text, and a popup appears only on failure.
                If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.G_SQL문) = -1 Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(609218) + GlobalState.G_SQL문 + StringTable.StringTable.GetResourceString(609248), vbCritical)
                End If
                ApplyButton.BackColor = Color.Yellow
                ApplyButton.Text = StringTable.StringTable.GetResourceString(609324)
            End If
            기사_기본자료읽기()
        End If
    End Sub


    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub UpdateSaveButtonState(sender As Object, e As EventArgs)
        ' When the combo shows the specific resource text, TextBox2 is filled with a fixed value
        ' and locked in gray. Any other choice unlocks it with a pale yellow background.
        If ComboBox6.Text = StringTable.StringTable.GetResourceString(609332) Then
            TextBox2.Text = StringTable.StringTable.GetResourceString(609366)
            TextBox2.Enabled = False
            TextBox2.BackColor = Color.Gainsboro

        Else
            TextBox2.Enabled = True
            TextBox2.BackColor = Color.FromArgb(255, 255, 210)
        End If
    End Sub
    Private Sub OnOpenHomepageClick(sender As Object, e As EventArgs)
        ' Process.Start hands the resource string to the shell, which opens it with the default
        ' handler.
        Process.Start(StringTable.StringTable.GetResourceString(609372))
    End Sub

    Private Sub OnApplyMaskClick(sender As Object, e As EventArgs)
        DatePickerHelper.PickDateIntoMaskedBox(CodeMaskBox, StringTable.StringTable.GetResourceString(609680))
    End Sub

    Public Sub 기사_자료저장하기_2017()
        Dim Index_Row As Integer = 0
        Dim Selected_Y As Integer = 0
        Dim isChecked As Boolean
        ' isChecked can only become true when exactly one row is selected and its first cell is
        ' True. The name check applies only to a single, unchecked row.
        Selected_Y = GetGridResults.SelectedRows.Count
        isChecked = False
        If Selected_Y = 1 Then
            If GetGridResults.CurrentRow.Cells(0).Value = True Then
                isChecked = True
            Else
                isChecked = False
            End If
        End If
        If Selected_Y = 1 And Not isChecked Then
            If GetTextBoxName.Text.Trim = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(609710), vbCritical)
                Exit Sub
            End If
        End If
        ' From here on, a statement that raises an error is skipped and execution continues. For
        ' example, with no current row, Index_Row stays at 0.
        On Error Resume Next
        Index_Row = GetGridResults.CurrentRow.Index
        If Index_Row < 1 Then
        Else
            Index_Row = GetGridResults.CurrentRow.Index
        End If
        ' Several selected rows, or one checked row, go to the bulk-change path after a yes/no
        ' prompt. Either answer ends the method. For example, with three rows selected the
        ' single-row save never runs.
        If Selected_Y > 1 Or isChecked Then
            If MsgBox(StringTable.StringTable.GetResourceString(609776), vbYesNo) = MsgBoxResult.Yes Then
                기사_일괄선택내용변경하기20160530()
                Exit Sub
            End If
            Exit Sub
        End If
        ' Cleared before the save so that only a change made by 기사_변경저장하기 triggers the row
        ' reselection and the reload of that driver's data.
        IsDataChanged = False
        기사_변경저장하기()
        If IsDataChanged = True Then
            '변경된 행으로 이동
        Else
            Exit Sub
        End If
        GetGridResults.Rows(Index_Row).Selected = True
        GetGridResults.CurrentCell = GetGridResults.Rows(Index_Row).Cells(0)
        기사_선택된_배달원자료_읽어오기()
    End Sub


    ''' <summary>
    ''' Copies one grid row into form fields and GlobalState. Errors are skipped under On Error
    ''' Resume Next, so a missing column or an empty cell leaves its target unchanged and the rest
    ''' still loads.
    ''' </summary>
    Public Sub PUSH_해당전표LINE_읽어오기(I_line As Integer)
        On Error Resume Next
        Dim I_line_1 As Integer
        ' Copies cells 0 to 34 as text into both arrays, so each array must hold at least 35
        ' elements. Elements 7, 11 and 17 are then replaced with values read from named columns.
        For I_line_1 = 0 To 34
            _rowValues(I_line_1) = GetAccountGrid.Rows(I_line).Cells(I_line_1).Value.ToString
            RowCopyValues(I_line_1) = GetAccountGrid.Rows(I_line).Cells(I_line_1).Value.ToString
        Next
        ' Int rounds down, not toward zero. For example, 3.7 becomes 3 and -2.5 becomes -3.
        _rowValues(7) = Int(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609894)).Value)
        _commissionRate = Int(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609904)).Value)
        RowCopyValues(7) = _rowValues(7)
        _rowValues(11) = Int(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609914)).Value)
        RowCopyValues(11) = _rowValues(11)
        _rowValues(17) = Int(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609926)).Value)
        RowCopyValues(17) = _rowValues(17)
        ' Val reads the leading digits and ignores the rest of the text. For example, "1234abc"
        ' gives 1234. The same number is shown in both labels below.
        _slipNumber = CLng(Val(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609942)).Value.ToString))
        ExpectedReceiptNo = _slipNumber
        GlobalState.SlipDate = Replace(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609956)).Value.ToString, StringTable.StringTable.GetResourceString(609970), "")
        RowLongValue = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609980)).Value
        RowLongCopy = RowLongValue
        RowIntValueFive = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(609996)).Value
        GlobalState.branchName = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610010)).Value.ToString
        GlobalState.G_부가통신_거래처번호 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610024)).Value.ToString
        GlobalState.originalSlipNo = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610038)).Value.ToString
        _lastCheckDate = Format(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610054)).Value, StringTable.StringTable.GetResourceString(610068))
        RowIntValueThree = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610110)).Value
        RowIntValueTwo = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610124)).Value
        RowIntValueOne = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610138)).Value
        PaymentType = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610154)).Value
        DriverCount = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610170)).Value
        ' The value is scaled by 1000 before conversion to a whole number. For example, "1.25"
        ' becomes 1250.
        GlobalState.G_환산수량 = CLng(Val(GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610184)).Value.ToString) * 1000)
        RowGuidText = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610198)).Value.ToString
        GetRegionLabel.Text = CStr(_slipNumber)
        GetAmountLabel5.Text = CStr(ExpectedReceiptNo)
        GlobalState.G_기사명 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610212)).Value.ToString
        GlobalState.G_매출처 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610226)).Value.ToString
        GlobalState.G_출고지 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610240)).Value.ToString
        GlobalState.G_손실구분 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610254)).Value
        RowRemarkText = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610276)).Value.ToString
        GlobalState.G_시작_날짜 = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610288)).Value
        RowCodeText = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610302)).Value.ToString
        GlobalState.currentSlipNo = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610316)).Value.ToString
        RowNoteText = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610332)).Value.ToString
        RowMemoText = GetAccountGrid.Rows(I_line).Cells(StringTable.StringTable.GetResourceString(610346)).Value.ToString
    End Sub

    Public Sub 대리점엑셀_전송여부_변경_20171122(L_해당_상점ID As Long)
        Dim adoMTcl_또CN As New SqlClient.SqlConnection
        Dim adoMRs_또RS As SqlClient.SqlDataReader = Nothing
        ' Str adds a leading space for a non-negative number, so Trim removes it before the id
        ' goes into the SQL.
        Dim Str_해당_상점ID As String = Str(L_해당_상점ID).Trim
        On Error Resume Next
        Dim strSQL As String
        Dim strCon As String
        Dim strTime As String
        Dim strUpdate_ID As String
        ' Assigning Now to a String converts it with the current culture's date format, and that
        ' text goes straight into the SQL.
        strTime = Now() '전송시간
        strUpdate_ID = Trim(Str(GlobalState.g_Login_ID)) '전송id
        ' Checks the network up to six times, one second apart, blocking the calling thread for up
        ' to about six seconds. The send below runs even if every check fails.
        For i = 0 To 5 Step 1
            If MqttService.m_excel전송_네트워크확인() = True Then
                Exit For
            Else
                System.Threading.Thread.Sleep(1000)
            End If
        Next
        strCon = StringTable.StringTable.GetResourceString(610360) & strUpdate_ID
        strSQL = StringTable.StringTable.GetResourceString(610382) & Str_해당_상점ID & StringTable.StringTable.GetResourceString(610398) & strTime & StringTable.StringTable.GetResourceString(610412)
        MqttService.m_excel전송_네트워크_전송(strCon, strSQL)
        ' The connection and reader passed here were created in this method and never opened. They
        ' are handed to CloseReader as they are.
        ServerRegistry.Server01.CloseReader(adoMTcl_또CN, adoMRs_또RS)
    End Sub
End Class
End Namespace

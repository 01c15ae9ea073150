' Store-management form code that reads a store's balance, shows the extra-withdrawal option,
' dispatches toolbar clicks, soft-deletes a store and prepares the tab control on activation.
' Clicks on picture buttons and panels are routed by control Name to the same add, save, delete,
' export and close routines. Deletion may first count dependent data, then asks for typed
' confirmation, flags the store row, removes its option rows and reloads the list. Activation
' hides tab headers on every call, but the one-time loading only runs while _enableSave is True.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports App.DataAccess
Imports DealerPanelImages
Imports StatusMonitor

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

    ''' <summary>
    ''' Indexes 10 and 12 are read by the balance routine, so the array must hold at least 13
    ''' elements before that routine is called.
    ''' </summary>
    Dim Mstr_ParamVal() As String

    Public Sub 상점잔액읽어오기XXXX()

        Dim Frs_ReadReservation As SqlDataReader = Nothing
        Dim CNM_DBConnection As New SqlConnection

        Dim M_str_SQL As String
        Dim MKS_USER_FLAG As String
        Dim Mint_Result As Integer

        ' Index 10 matching the manager code means the balance is read for the company code in
        ' index 12; any other user gets their own StoreCode.
        If Mstr_ParamVal(10) = gc_str_Msg_Manager_Cd Then
            MKS_USER_FLAG = Mstr_ParamVal(12)
        Else
            MKS_USER_FLAG = StoreCode
        End If

        Mint_Result = 0

        M_str_SQL = ""

        M_str_SQL = " SELECT   Isnull(A.BAL_SUMAT,0) BAL_SUMAT" & vbCrLf
        ' Dashes are removed so a "yyyy-MM-dd" slip date compares as "yyyyMMdd" against BAL_DATE.
        ' Doubling apostrophes keeps the code inside its SQL literal.
        M_str_SQL = M_str_SQL & "  FROM TB_COMPANY_INFO A  " & vbCrLf & " Where A.BAL_DATE <= '" & Replace(GlobalState.SlipDate, "-", "") & "' And A.COMPANY_CD  ='" & Replace(MKS_USER_FLAG, "'", "''") & "'"
        M_str_SQL = M_str_SQL & " And A.COMPANY_CD not in ('-1','-2') " & vbCrLf

        ' Resetting first means a missing row leaves 0, and Isnull in the query turns a NULL
        ' balance into 0 as well.
        _balance3 = 0

        ServerRegistry.Server01.GetReader(CNM_DBConnection, M_str_SQL, Frs_ReadReservation)
        ' Only the first returned row is used.
        If Frs_ReadReservation.Read Then
            _balance3 = Frs_ReadReservation("BAL_SUMAT")
        End If
        ServerRegistry.Server01.CloseReader(CNM_DBConnection, Frs_ReadReservation)
    End Sub

    Public Sub 상점_추가_출금_옵션읽어오기()
        Dim str_OptionFlage As String = ""
        Dim li_Flag As Integer = 2
        Dim lng_Option_Value As Long = 0

        ' The label and button text depend on what this call leaves in str_OptionFlage and
        ' lng_Option_Value; flag 2 selects the option read.
        Call ReportBuilder.BuildReportText(OperatorId, li_Flag, str_OptionFlage, lng_Option_Value)

        If str_OptionFlage.Trim.Length > 0 Then
            lab_Add_Pay_Option_Depo.Text = str_OptionFlage
            ' With this pattern, 1234567 shows as "+: 1,234,567", while 0 formats to an empty
            ' string, leaving just "+: ".
            SaveButton.Text = "+: " & Format(lng_Option_Value, "##,###,###,###")
        Else
            lab_Add_Pay_Option_Depo.Text = ""
            SaveButton.Text = "+: 없음"
        End If
    End Sub

    Private Sub OpenBankAssignmentDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Dig_Sub As FRM_가상계좌_은행별할당KICC_XX
        Dig_Sub = FRM_가상계좌_은행별할당KICC_XX
        Call Dig_Sub.상점_가상계좌_은행별_배당갯수_읽어오기(CategoryComboBox)
    End Sub

    Private Sub OnPlaceholderEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Defaults.WindowWidth is assigned before the modal dialog opens: 1 when the fourth tab (index
    ''' 3) is selected, otherwise 2.
    ''' </summary>
    Private Sub ShowVirtualAccountCharge(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetTabs.SelectedIndex = 3 Then
            Defaults.WindowWidth = 1
            Frm_가상계좌_상점기사충전하기.ShowDialog()
        Else
            Defaults.WindowWidth = 2
            Frm_가상계좌_상점기사충전하기.ShowDialog()
        End If

    End Sub


    ''' <summary>
    ''' The control name picks the action, and each action is reachable from two names. The name is
    ''' also stored in gc_str_LastName, and "_99" does nothing.
    ''' </summary>
    Private Sub OnActionPictureClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim p_LeftBtn As Integer = 0

        Call ImageSwitcher.SetModeImage(sender, p_LeftBtn, 0, 0)

        Dim M_str_Company_Cd As String
        M_str_Company_Cd = sender.Name
        GlobalState.gc_str_LastName = M_str_Company_Cd
        Select Case M_str_Company_Cd
            Case "btn_TeamEditNew_00", "btn_TeamEditNew_03"

                _allSelected = True

                ' The -1 argument is what this handler passes to the select-all-or-cancel routine
                ' before the input fields are cleared.
                Call 상점_전체선택_또는_전체취소_20160706(-1)

                Dim p_NewRecord As Boolean = False
                If MsgBox("해당항목을 추가 하시겠습니까", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    p_NewRecord = True
                Else

                End If
                ' p_NewRecord is True only when the user answered Yes.
                Call 상점_입력항목을clear하기(p_NewRecord)
                GlobalState.GB_Company_List_Read = True
                AddButton.Visible = False

            Case "btn_TeamEditNew_01", "btn_TeamEditNew_04"

                GlobalState.GV_Company_Item_Change = True
                ' The item-change flag is set before saving, and the group list is reloaded
                ' afterwards.
                Call 상점_자료저장하기_2017()
                Call 상점그룹읽기()
            Case "btn_TeamEditNew_02", "btn_TeamEditNew_05"

                Call 상점_해당상점_삭제하기()
            Case "btn_TeamEditNew_06", "btn_TeamEditNew_07"

                Call 상점_자료엑셀저장()

            Case "btn_TeamEditNew_08"


                Me.Close()
                System.GC.Collect()

            Case "btn_TeamEditNew_99"

                Exit Sub

        End Select

    End Sub

    ''' <summary>
    ''' This mirrors OnActionPictureClick, keyed on Panel names instead, and does not switch any
    ''' image.
    ''' </summary>
    Private Sub OnSecondaryActionClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim M_str_msg As String

        M_str_msg = sender.Name
        GlobalState.gc_str_LastName = M_str_msg

        Select Case M_str_msg
            Case "Panel_TeamEditNew_00", "Panel_TeamEditNew_03"

                _allSelected = True

                Call 상점_전체선택_또는_전체취소_20160706(-1)

                Dim p_NewRecord As Boolean = False
                If MsgBox("해당항목을 추가 하시겠습니까", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    p_NewRecord = True
                Else

                End If

                Call 상점_입력항목을clear하기(p_NewRecord)
                GlobalState.GB_Company_List_Read = True
                AddButton.Visible = False

            Case "Panel_TeamEditNew_01", "Panel_TeamEditNew_04"

                GlobalState.GV_Company_Item_Change = True
                Call 상점_자료저장하기_2017()
                Call 상점그룹읽기()
            Case "Panel_TeamEditNew_02", "Panel_TeamEditNew_05"

                Call 상점_해당상점_삭제하기()
            Case "Panel_TeamEditNew_06", "Panel_TeamEditNew_07"

                Call 상점_자료엑셀저장()

            Case "Panel_TeamEditNew_08"


                Me.Close()
                System.GC.Collect()

            Case "Panel_TeamEditNew_99"

                Exit Sub

        End Select

    End Sub
    Public Sub 상점_해당상점_삭제하기()

        Dim M_str_SelectedCompanyName As String
        Dim LN_RET_VAL As Long
        Dim M_str_SQL As String

        Dim M_lng_SelectedCompanySEQ As Long
        ' A value of 0 means no store is selected.
        If _selectedStoreId = 0 Then
            MsgBox("삭제할 항목을 선택하세요", MsgBoxStyle.Critical)
            Exit Sub

        End If
        M_lng_SelectedCompanySEQ = _selectedStoreId
        M_str_SelectedCompanyName = OperatorId
        ' Dependent-data counting only happens when Defaults.RetryCount is positive; otherwise
        ' deletion goes straight to confirmation.
        If Defaults.RetryCount > 0 Then


            LN_RET_VAL = 0
            '' 종속성 있는 자료 체크..
            Call ReportBuilder.ReadSingleValue(M_str_SelectedCompanyName, LN_RET_VAL)

            ' Any nonzero dependent count blocks the deletion and reports that count.
            If LN_RET_VAL <> 0 Then

                MsgBox("종속 데이터가 존재 합니다." & Format(LN_RET_VAL, "##,###,###,###") & "건" & M_str_SelectedCompanyName & vbCrLf & "먼저 종속 데이터를 삭제 하시기 바랍니다", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If
        ' The InputBox is prefilled with the name, so pressing OK unchanged confirms. Cancel
        ' returns an empty string, which only matches when the name is empty.
        If InputBox("확인. 아래 " & _
                    vbCrLf & vbCrLf & "을(를) 삭제 합니다.", M_str_SelectedCompanyName) = M_str_SelectedCompanyName Then

            GlobalState.M_str_Issue_Record = ""

            M_str_SQL = "update TB_COMPANY_INFO "
            M_str_SQL = M_str_SQL & "Set DELT_FLAG = '1'   , " & _
                                    "    UPDT_PGM_ID = 'FRM_0_0_COMPANY_LIST' , " & _
                                    "  UPDT_USER_ID = '" & Replace(M_str_SelectedCompanyName, "'", "''") & "' ,"
            M_str_SQL = M_str_SQL & "  UPDT_COMPANY_CD = '" & Replace(StoreCode, "'", "''") & "' ,"
            M_str_SQL = M_str_SQL & "  UPDT_DATE = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' "
            ' This is a soft delete: the row is kept, with DELT_FLAG set to '1' and update
            ' metadata that includes the local clock time.
            GlobalState.M_str_Issue_Record = M_str_SQL & " Where COMPANY_SEQ = " & M_lng_SelectedCompanySEQ

            ' A result of -1 is treated as failure. Option rows are deleted only after the flag
            ' update succeeds, and that delete's own result is not acted on.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.M_str_Issue_Record) <> -1 Then

                GlobalState.M_str_Issue_Record = "delete TB_OPTION_MP_USER_TABLE "

                GlobalState.M_str_Issue_Record = GlobalState.M_str_Issue_Record & " Where  KEY_GUBUN = '" & Replace(OperatorId, "'", "''") & "' And  COMPANY_CD = '" & Replace(StoreCode, "'", "''") & "'  And  MEM_NO = " & GlobalState.M_dbl_Seleted_Company_Mem_No & " "

                If ServerRegistry.Server01.ExecuteSQL(GlobalState.M_str_Issue_Record) <> -1 Then
                Else
                End If

            Else

                MsgBox("에러 발생0..", MsgBoxStyle.Critical)
            End If

            상점_기본자료읽기()
            ' The selection is cleared after the reload whether or not the update succeeded.
            _selectedStoreId = 0
        Else


            MsgBox("취소 되었습니다.", MsgBoxStyle.Critical)
        End If
    End Sub
    Public Sub active호출()
        _activationCount = _activationCount + 1
        GlobalState.gb_LastActivation = True
        Me.GetTabs.Appearance = TabAppearance.FlatButtons
        ' hide tab headers instead of using null images

        Me.GetTabs.ItemSize = New Size(0, 1)
        Me.GetTabs.SizeMode = TabSizeMode.Fixed

        Dim EachTabPage As TabPage

        For Each EachTabPage In Me.GetTabs.TabPages
            EachTabPage.Text = ""
        Next

        ' This gate makes the loading below run once, until _enableSave is set True again; the tab
        ' hiding above still runs on every call.
        If _enableSave = False Then Exit Sub

        _enableSave = False

        ' From here on, a runtime error skips the failing statement and execution continues.
        On Error Resume Next

        Call StatusProbe.Start()

        Dim M_dtm_today As String
        M_dtm_today = Format(Now, "yyyy-MM-dd")

        _allowEdit = True
        CategoryCombo.Items.Clear()
        CategoryCombo.Items.Add("ALL")
        ' The counters are reset before LoadReport, so FailedCount reflects only this call.
        ReportBuilder.FailedCount = 0
        ReportBuilder.ItemName = ""
        Call ReportBuilder.LoadReport(StoreCode)

        ' StoreCode is added as a choice only when FailedCount is exactly 1 or the user is a
        ' manager; otherwise the combo holds just "ALL".
        If ReportBuilder.FailedCount = 1 Or GlobalState.gb_IsManager Then
            CategoryCombo.Items.Add(StoreCode)
        Else

        End If

    End Sub
End Class
End Namespace

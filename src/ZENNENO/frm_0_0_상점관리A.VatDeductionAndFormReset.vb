' Handles a store-management form's option changes, screen setup and card-merchant status display.
' When the VAT or pickup checkbox differs from its stored baseline, it writes an audit row and, if
' the option was turned on, a zero-amount deduction row. 상점_기본폼을초기화시키기 first applies one of two
' mode layouts, fills the combos and loads grid data, then applies grade and flag overrides on top
' of that layout before showing the form. Kicc_등록정보표시하기_20240502 reads the selected store's row,
' keeps a status in _kiccStatus, and sets the registration button's text, color and enabled state
' from it.
Imports ZENNENO
Imports CefSharp
Imports CefSharp.WinForms
Imports DataAccess2
Imports AppGlobals
Imports App.DataAccess
Imports App.Configuration
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status code read from the SangC_C column. The Select Case handles 0, 1, 2 and 9, and any
    ''' other value leaves the registration button as it was.
    ''' </summary>
    Dim _kiccStatus As Integer


    ''' <summary>
    ''' Compares each checkbox with its baseline (_limitValue for VAT, _secondVatDeductionOriginal
    ''' for pickup). A change writes an audit row to TBL_SangCha_Temp_2. Turning an option on also
    ''' writes a deduction row, while turning it off writes only the audit row. A failed insert
    ''' shows a message but does not stop the steps that follow. Because the baselines are not
    ''' updated here, a second call with the same boxes writes the rows again.
    ''' </summary>
    Public Sub 해당상점_부가세차감_내용기록()

        Dim QRY As String

        QRY = ""

        ' Maps the checkbox to 1 or 0 so it can be compared with the integer baseline.
        If GetPaidCheck.Checked = True Then
            AddVatFlag = 1
        Else
            AddVatFlag = 0
        End If

        If AddVatFlag <> _limitValue Then          '과거값과 변경된 자료가 다를 경우
            QRY = "INSERT INTO TBL_SangCha_Temp_2 ( "
            QRY = QRY & vbCrLf & " UID , 수정자 , 수정일시, 변경칼럼 ) "
            ' Single quotes are doubled so the value fits inside a SQL string literal, e.g. O'Neil
            ' becomes O''Neil.
            QRY = QRY & vbCrLf & " VALUES ( '" & Replace(StoreCode, "'", "''") & "' , '" & Replace(OperatorId, "'", "''") & "',  GETDATE()"
            QRY = QRY & vbCrLf & " ,'부가세적용여부' )                                           "

            ' Only a return of -1 counts as failure, so the empty Then branch means success.
            If ServerRegistry.Server01.ExecuteSQL(QRY) <> -1 Then

            Else
                MsgBox("db입력중 오류가 발생하였습니다." & vbCrLf & "오류코드 : 45811", MsgBoxStyle.Critical)
            End If

            QRY = ""
            If AddVatFlag = 1 Then  '부가세 적용을 체크했을 경우

                ' Column mapping: 상점UID gets StoreCode, 일자 gets the server time, 사유 gets
                ' OperatorId, 금액 is 0, 취소여부 is '0', 기록여부 is 'Y', 기록자 is the current user, 기록일시 is
                ' the server time and 부가세 is 'Y'.
                QRY = "INSERT INTO TBL_Sangcha_Temp                 "
                QRY = QRY & vbCrLf & " ( 상점UID, 일자, 사유, 금액, 취소여부, 기록여부, 기록자, 기록일시         "
                QRY = QRY & vbCrLf & "  , 부가세 )              "
                QRY = QRY & vbCrLf & " VALUES                                      "
                QRY = QRY & vbCrLf & " ( '" & Replace(StoreCode, "'", "''") & "'        "
                QRY = QRY & vbCrLf & " , GETDATE()        "
                QRY = QRY & vbCrLf & " , '" & Replace(OperatorId, "'", "''") & "'        "
                QRY = QRY & vbCrLf & " , 0, '0'       "
                QRY = QRY & vbCrLf & " , 'Y'                                     "
                QRY = QRY & vbCrLf & " , '" & Replace(GlobalState.CurrentUser, "'", "''") & "', GETDATE()        "
                QRY = QRY & vbCrLf & " , 'Y' ) "

                If ServerRegistry.Server01.ExecuteSQL(QRY) <> -1 Then
                Else
                    MsgBox("db입력중 오류가 발생하였습니다." & vbCrLf & "오류코드 : 45811", MsgBoxStyle.Critical)
                End If
            End If
        End If

        If GetTaxableCheck.Checked = True Then
            AddFeeFlag = 1
        Else
            AddFeeFlag = 0
        End If

        ' Same pattern as the VAT flag. The audit row records '픽업봉고여부' as the changed column and
        ' uses error code 45814; the deduction row is not marked as VAT (부가세 'N').
        If AddFeeFlag <> _secondVatDeductionOriginal Then          '과거값과 변경된 자료가 다를 경우
            QRY = "INSERT INTO TBL_SangCha_Temp_2 ( "
            QRY = QRY & vbCrLf & " UID , 수정자 , 수정일시, 변경칼럼 ) "
            QRY = QRY & vbCrLf & " VALUES ( '" & Replace(StoreCode, "'", "''") & "' , '" & Replace(OperatorId, "'", "''") & "',  GETDATE()"
            QRY = QRY & vbCrLf & " ,'픽업봉고여부' )                                           "

            If ServerRegistry.Server01.ExecuteSQL(QRY) <> -1 Then

            Else
                MsgBox("db입력중 오류가 발생하였습니다." & vbCrLf & "오류코드 : 45814", MsgBoxStyle.Critical)
            End If

            QRY = ""
            If AddFeeFlag = 1 Then  '봉고지원을 체크했을 경우

                QRY = "INSERT INTO TBL_Sangcha_Temp                 "
                QRY = QRY & vbCrLf & " ( 상점UID, 일자, 사유, 금액, 취소여부, 기록여부, 기록자, 기록일시         "
                QRY = QRY & vbCrLf & "  , 부가세 )              "
                QRY = QRY & vbCrLf & " VALUES                                      "
                QRY = QRY & vbCrLf & " ( '" & Replace(StoreCode, "'", "''") & "'        "
                QRY = QRY & vbCrLf & " , GETDATE()        "
                QRY = QRY & vbCrLf & " , '" & Replace(OperatorId, "'", "''") & "'        "
                QRY = QRY & vbCrLf & " , 0, '0'       "
                QRY = QRY & vbCrLf & " , 'Y'                                     "
                QRY = QRY & vbCrLf & " , '" & Replace(GlobalState.CurrentUser, "'", "''") & "', GETDATE()        "
                QRY = QRY & vbCrLf & " , 'N' ) "

                If ServerRegistry.Server01.ExecuteSQL(QRY) <> -1 Then
                Else
                    MsgBox("db입력중 오류가 발생하였습니다." & vbCrLf & "오류코드 : 45811", MsgBoxStyle.Critical)
                End If
            End If
        End If

    End Sub


    Private Sub OnPageLoad(sender As Object, e As EventArgs)


    End Sub


    Private Sub OnGridRefresh(sender As Object, e As EventArgs)

    End Sub


    Private Sub OnSelectionChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' The dialog opens modally and blocks until closed. It opens only for operator rights or when
    ''' FailedCount is 1; otherwise the click does nothing.
    ''' </summary>
    Private Sub OnOpenSettingsDialogClick(sender As Object, e As EventArgs)

        If GlobalState.권한_운영자여부 = True Or ReportBuilder.FailedCount = 1 Then
            frm_3_0_유류지원.ShowDialog()
        Else


        End If


    End Sub

    Private Sub dtp_날짜변경_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Errand layout, set with _discountPercent 1. It reverses the delivery layout for NameBox,
    ''' ImagePanel, GetTaxCheckBox2, UnitCombo, ListPanel and GetAddButton, and disables the
    ''' remaining detail fields.
    ''' </summary>
    Public Sub 상점_심부름_화면세팅20160811()

        _discountPercent = 1
        ModeLabel.Text = ""
        NameBox.Enabled = True
        ImagePanel.Enabled = False
        GetTaxCheckBox2.Enabled = False
        GetKcpPaymentInfoButton.Enabled = False
        GetInfoLabel.Enabled = False
        FooterLabel.Enabled = False
        GetCommentTextBox.Enabled = False
        HeaderLabel2.Enabled = False
        NameTextBox2.Enabled = False
        GetNoteLabel2.Enabled = False
        CodeTextBox.Enabled = False
        GetMessageLabel.Enabled = False
        GetKeywordTextBox.Enabled = False
        GetHeaderLabel2.Enabled = False
        GetCategoryComboBox3.Enabled = False
        GetUnitLabel4.Enabled = False
        GetBarcodeBox2.Enabled = False
        GetSortCombo.Text = ""
        UnitCombo.Enabled = False
        ListPanel.Visible = False
        GetAddButton.Visible = False

    End Sub
    Public Sub 상점_배달_화면세팅20160811()
        ' The KCP button follows the form's own Enabled state instead of a fixed value.
        GetKcpPaymentInfoButton.Enabled = Me.Enabled
        NameTextBox2.Enabled = False
        CodeTextBox.Enabled = False
        GetKeywordTextBox.Enabled = False
        GetCategoryComboBox3.Enabled = False
        GetBarcodeBox2.Enabled = False
        GetCommentTextBox.Enabled = False
        GetMemoTextBox.Enabled = False


        ' Without either flag, GetStoreCombo is pinned to this store's code and locked, and
        ' the server selector is hidden.
        If ReportBuilder.FailedCount = 1 Or ReportBuilder.FuelSupportFlag = 1 Then
            GetSaveButton2.Visible = True
            GetStoreCombo.Visible = True
        Else
            GetCommentTextBox.Enabled = False
            GetMemoTextBox.Enabled = False
            GetStoreCombo.Text = StoreCode
            GetStoreCombo.Enabled = False
            GetStoreServerComboBox.Visible = False
        End If

        ModeLabel.Text = ""
        NameBox.Enabled = False
        ImagePanel.Enabled = True
        GetTaxCheckBox2.Enabled = True
        GetSortCombo.Text = ""
        UnitCombo.Enabled = True
        ListPanel.Visible = True
        GetAddButton.Visible = True
        _discountPercent = 0
    End Sub

    ''' <summary>
    ''' Registers this form in GlobalState before anything else, then builds the screen. The order
    ''' matters: the mode layout comes first, then the grade, tax and supplier settings, which
    ''' override it. Me.Show runs only after all of that.
    ''' </summary>
    Public Sub 상점_기본폼을초기화시키기()
        GlobalState.CurrentStoreForm = Me
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")
        GetStoreServerComboBox.Items.Add("")

        Dim STR_CODE As String
        Dim i As Integer

        ' StoreMode 0 selects the delivery layout and any other value selects the errand layout.
        If GlobalState.StoreMode = 0 Then
            SupplierCombo.Text = ""
            상점_배달_화면세팅20160811()
        Else
            SupplierCombo.Text = ""
            상점_심부름_화면세팅20160811()
        End If

        _marginTop = 0
        UnitComboBox.Items.Clear()
        RegionComboBox.Items.Clear()
        GetSortBox.Items.Clear()

        ' Each of the three combos receives the values 1 through 31, and the first two start at 1.
        For i = 1 To 31
            UnitComboBox.Items.Add(i)
            RegionComboBox.Items.Add(i)
            GetSortBox.Items.Add(i)
        Next

        UnitComboBox.Text = 1
        RegionComboBox.Text = 1
        GetFilterCombo.Text = ""
        CategoryComboBox2.Text = ""
        GetCategoryCombo.Text = ""
        CategoryComboBox.Text = ""
        UnitCombo.Text = ""

        STR_CODE = ""
        STR_CODE = StoreCode

        _allSelected = True
        상점_전체선택_또는_전체취소_20160706(-1)
        GetAddButton.BackColor = Color.Yellow

        상점_GridSize읽어오기()
        상점_항목읽기()

        GetStoreServerComboBox.Text = GlobalState.StoreServerName

        ' This block runs after the mode layout, so its enables and hides replace whatever that
        ' layout set.
        If GlobalState.UserGrade = "" Then
            GetCommentTextBox.Enabled = True
            GetMemoTextBox.Enabled = True
            ' A PasswordChar of ChrW(0) turns off masking, so the memo text is shown plainly.
            GetMemoTextBox.PasswordChar = ChrW(0)
            NameTextBox2.Enabled = True
            CodeTextBox.Enabled = True
            GetKeywordTextBox.Enabled = True
            GetBarcodeBox2.Enabled = True
            GetDiscountCheckBox.Enabled = True
            GetStoreServerComboBox.Visible = True
            GetSaveButton2.Visible = True
            GetStoreCombo.Visible = True
            GetStoreServerComboBox.Visible = True
        Else
            NameTextBox2.Enabled = False
            CodeTextBox.Enabled = False
            GetKeywordTextBox.Enabled = False
            GetCategoryComboBox3.Enabled = False
            GetBarcodeBox2.Enabled = False
            GetCommentTextBox.Enabled = False
            GetMemoTextBox.Enabled = False
            GetNoteBox.Enabled = False
            GetCodeBox.Enabled = False

            ' This repeats the flag rule from the delivery layout but runs in either mode. In
            ' errand mode, too, the store combo is pinned to StoreCode and locked when neither
            ' flag is 1.
            If ReportBuilder.FailedCount = 1 Or ReportBuilder.FuelSupportFlag = 1 Then
                GetSaveButton2.Visible = True
                GetStoreCombo.Visible = True
            Else
                GetCommentTextBox.Enabled = False
                GetMemoTextBox.Enabled = False
                GetStoreCombo.Text = StoreCode
                GetStoreCombo.Enabled = False
                GetStoreServerComboBox.Visible = False
            End If
        End If

        ' Only a value of 1 checks the box; any other value unchecks it.
        If GlobalState.TaxDefault = 1 Then
            TaxCheckBox.Checked = True
        Else
            TaxCheckBox.Checked = False
        End If

        ' A fixed supplier locks its combo and disables ListPanel, even though the delivery layout
        ' made the panel visible.
        If GlobalState.SupplierFixed Then
            GetSupplierCombo2.Text = GlobalState.SupplierName
            GetSupplierCombo2.Enabled = False
            ListPanel.Enabled = False
        Else

        End If

        _gridRowHeight = 0
        NameTextBox.Text = GlobalState.StoreName
        _isBlocked = True
        Me.Show()
    End Sub

    ''' <summary>
    ''' Loads the selected store's row and copies both keys into GlobalState. It sets the
    ''' registration button from the status, then shows the phone and trade name in GetNoteBox and
    ''' GetCodeBox.
    ''' </summary>
    Public Sub Kicc_등록정보표시하기_20240502()
        Dim QRY As String
        Dim DR As SqlClient.SqlDataReader = Nothing
        Dim oCN_20240502 As New SqlClient.SqlConnection

        QRY = ""
        ' ISNULL puts a marker text in place of a missing phone, so the string assignment below
        ' does not receive DBNull.
        QRY = "select A.SangHo, A.DamDangJa, A.JikWiMyeong, ISNULL(A.Hidden_Phone, 'ERR:NOPHONENUM') As Hidden_Phone" & vbCrLf
        QRY = QRY & "  , A.kiccKey, A.kiccKey_API, A.SangC_C" & vbCrLf
        QRY = QRY & "from (select 	상호 As SangHo, 등록증_담당자성명 As DamDangJa, JikWiMyeong, Hidden_Phone, kiccKey, kiccKey_API" & vbCrLf
        QRY = QRY & "  , (select SangCha_ALL from ( ( select A.GongUID, (SELECT COUNT(*) FROM TBL_get_Sangcha B WHERE B.GongUID=A.GongUID) AS SangCha_ALL" & vbCrLf
        QRY = QRY & "  from (SELECT * FROM TBl_SangCha s) A ) T2 inner join TBL_Gong T1 on T2.GongUID=T1.UID ) )SangC_C" & vbCrLf
        QRY = QRY & "  from TBL_sangcha a" & vbCrLf
        QRY = QRY & "  where uid=" & _selectedStoreId & ") A"

        Dim SangC_C As String
        Dim M_No As String = ""
        Dim SangHo As String = ""
        Dim DamDangJa As String = ""
        Dim JikWiMyeong As String = ""
        Dim kiccAPI_KEY As String = ""
        Dim kiccKey_S As String = ""
        Dim KICC_API_Key As String = ""
        Dim KICC_관리_KEY As String = ""

        SangC_C = "〖가맹점리스트〗" & vbCrLf

        ' Reset first so that an empty result keeps the status at 0, which shows "가맹점등록" with the
        ' button enabled.
        _kiccStatus = 0

        Try

            ServerRegistry.Server01.GetReader(oCN_20240502, QRY, DR)

            ' If several rows come back, each pass overwrites the values, so the last row wins.
            Do While DR.Read
                M_No = DR("Hidden_Phone")
                SangHo = DR("SangHo")
                _kiccStatus = CInt(DR("SangC_C"))
                KICC_API_Key = DR("kiccKey")
                KICC_관리_KEY = DR("kiccKey_API")
            Loop

            ServerRegistry.Server01.CloseReader(oCN_20240502, DR)

        Catch ex As Exception
            ServerRegistry.Server01.CloseReader(oCN_20240502, DR)
            RecordLoader.InsertLogEntry("<LOG_KEY>", "PRERROR_99", StoreCode, "Database.GetReader(OCN, QRY, DR)", 0, "0")

            GetKiccPaymentInfoButton.Text = "자체등록"
            GetKiccPaymentInfoButton.BackColor = Color.FromArgb(225, 255, 225)
            GetKiccPaymentInfoButton.Enabled = True

            Exit Sub
        End Try


        ' These run even when no row was read, in which case both keys are stored as empty
        ' strings.
        GlobalState.SangHo_uidNum = KICC_API_Key
        GlobalState.DamDamJa_uidNum = KICC_관리_KEY


        ' Status 1 ("승인완료") is the only case that disables the button and turns it orange.
        ' Statuses 0, 2 and 9 keep it enabled with the light green color.
        Select Case _kiccStatus

            Case 0
                GetKiccPaymentInfoButton.Text = "가맹점등록"
                GetKiccPaymentInfoButton.BackColor = Color.FromArgb(225, 255, 225)
                GetKiccPaymentInfoButton.Enabled = True
            Case 1

                GetKiccPaymentInfoButton.Text = "승인완료"
                GetKiccPaymentInfoButton.BackColor = Color.FromArgb(255, 128, 0)
                GetKiccPaymentInfoButton.Enabled = False
            Case 2
                GetKiccPaymentInfoButton.Text = "진행중"
                GetKiccPaymentInfoButton.BackColor = Color.FromArgb(225, 255, 225)
                GetKiccPaymentInfoButton.Enabled = True
            Case 9
                GetKiccPaymentInfoButton.Text = "중지가맹점"
                GetKiccPaymentInfoButton.BackColor = Color.FromArgb(225, 255, 225)
                GetKiccPaymentInfoButton.Enabled = True
        End Select

        GetNoteBox.Text = M_No
        GetCodeBox.Text = SangHo

    End Sub

    ''' <summary>
    ''' The click only forwards to KICC_접수진행.
    ''' </summary>
    Private Sub kicc_btn_Click(sender As Object, e As EventArgs)
        KICC_접수진행()
    End Sub


End Class
End Namespace

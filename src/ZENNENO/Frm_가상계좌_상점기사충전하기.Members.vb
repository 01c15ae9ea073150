Namespace ZENNENO
Partial Class Frm_가상계좌_상점기사충전하기

    ' Controls that InitializeComponent creates.
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txt_Manager_Code As System.Windows.Forms.TextBox
    Friend WithEvents mebChargeMoneyVol_Ed As NumberInputControl.NumberInput
    Friend WithEvents btnsendMoneyVol_Ed As System.Windows.Forms.Button
    Friend WithEvents ComboBoxMiddleCat As System.Windows.Forms.ComboBox
    Friend WithEvents dgr_CenterHistory As System.Windows.Forms.DataGridView
    Friend WithEvents cfMiddleMenu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cfSmallMenu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSaveBuyReady As System.Windows.Forms.Button
    Friend WithEvents dgr_SaleHistory As System.Windows.Forms.DataGridView
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn_late_move_e As System.Windows.Forms.Button
    Friend WithEvents txtdate2_KeyNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtComCompanyTax_RS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnInset As System.Windows.Forms.Button
    Friend WithEvents lbl_FirstMsg As System.Windows.Forms.Label
    Friend WithEvents lbl_SecondMsg As System.Windows.Forms.Label
    Friend WithEvents dgr_Complete As System.Windows.Forms.DataGridView
    Friend WithEvents dgr_Ready3 As System.Windows.Forms.DataGridView
    Friend WithEvents dgr_Ready2 As System.Windows.Forms.DataGridView
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label17 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.Button
    ' Accessors under which the code reads the controls: the roster (dgr_CenterHistory), the history
    ' (dgr_SaleHistory), the hidden source grids, the period boxes, the charge panel's amount and memo
    ' boxes, the charge type combo, the option check boxes and the balance labels.
    Friend Function GetChargeGrid() As System.Windows.Forms.DataGridView
        Return dgr_CenterHistory
    End Function
    Friend ReadOnly Property ChargeGrid As System.Windows.Forms.DataGridView
        Get
            Return dgr_CenterHistory
        End Get
    End Property
    Friend Function GetHistoryGrid() As System.Windows.Forms.DataGridView
        Return dgr_SaleHistory
    End Function
    Friend ReadOnly Property HistoryGrid As System.Windows.Forms.DataGridView
        Get
            Return dgr_SaleHistory
        End Get
    End Property
    Friend Function GetSummaryGrid() As System.Windows.Forms.DataGridView
        Return dgr_Complete
    End Function
    Friend Function GetLogGrid() As System.Windows.Forms.DataGridView
        Return dgr_Ready3
    End Function
    Friend Function GetStartDateBox() As System.Windows.Forms.MaskedTextBox
        Return txtdate2_KeyNo
    End Function
    Friend ReadOnly Property StartDateBox As System.Windows.Forms.MaskedTextBox
        Get
            Return txtdate2_KeyNo
        End Get
    End Property
    Friend Function GetEndDateBox() As System.Windows.Forms.MaskedTextBox
        Return txtComCompanyTax_RS
    End Function
    Friend ReadOnly Property EndDateBox As System.Windows.Forms.MaskedTextBox
        Get
            Return txtComCompanyTax_RS
        End Get
    End Property
    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return mebChargeMoneyVol_Ed
    End Function
    Friend ReadOnly Property AmountInput As NumberInputControl.NumberInput
        Get
            Return mebChargeMoneyVol_Ed
        End Get
    End Property
    Friend Function GetAmountTextBox() As System.Windows.Forms.TextBox
        Return txt_Manager_Code
    End Function
    Friend Function GetAccountTextBox() As System.Windows.Forms.TextBox
        Return Label18
    End Function
    Friend ReadOnly Property BankComboBox As System.Windows.Forms.ComboBox
        Get
            Return ComboBoxMiddleCat
        End Get
    End Property
    Friend Function GetRefreshTimer() As System.Windows.Forms.Timer
        Return Timer1
    End Function
    Friend Function GetAutoChargeCheckBox() As System.Windows.Forms.CheckBox
        Return Label30
    End Function
    Friend Function GetReceiptCheckBox() As System.Windows.Forms.CheckBox
        Return Label64
    End Function
    Friend Function GetChargedAmountLabel() As System.Windows.Forms.Label
        Return Label6
    End Function
    Friend Function GetRemainingLimitLabel() As System.Windows.Forms.Label
        Return Label5
    End Function
    Friend Function GetAgencyBalanceLabel() As System.Windows.Forms.Label
        Return Label7
    End Function
    Friend ReadOnly Property ChargeBalanceLabel As System.Windows.Forms.Label
        Get
            Return Label12
        End Get
    End Property
    Friend Function GetBalanceLabel() As System.Windows.Forms.Label
        Return CheckBox2
    End Function
    Friend Function GetAmountLabel() As System.Windows.Forms.Label
        Return Label60
    End Function
    Friend Function GetNameCaptionLabel() As System.Windows.Forms.Label
        Return Label2
    End Function
    Friend Function GetSelectionCaptionLabel() As System.Windows.Forms.Label
        Return Label1
    End Function
    Friend Function GetPhoneCaptionLabel() As System.Windows.Forms.Label
        Return Label4
    End Function
    Friend ReadOnly Property AgentCodeLabel As System.Windows.Forms.Label
        Get
            Return Label3
        End Get
    End Property
    Friend ReadOnly Property AgentCodeLabel2 As System.Windows.Forms.Label
        Get
            Return Label21
        End Get
    End Property
    Friend Function GetTotalLabel2() As System.Windows.Forms.Label
        Return Label11
    End Function
    Friend Function GetDescriptionLabel() As System.Windows.Forms.Label
        Return lbl_FirstMsg
    End Function
    Friend Function GetDateLabel2() As System.Windows.Forms.Label
        Return lbl_SecondMsg
    End Function

    ' The query text of the history view, the selected-row counts, and the countdown that
    ' refreshes the balance a few ticks after a charge.
    Dim 가상계좌옵션 As String = ""
    Dim 총라인수 As Integer = 0
    Dim 현재라인수 As Integer = 0
    Dim 식별코드 As Integer = 0
    Dim 사용자암호사용 As Boolean = False

    ' The password frm_사용자암호입력 takes, and the agency whose user type is checked.
    Private Property 패스워드 As String
        Get
            Return AppGlobals.GlobalState.작업암호
        End Get
        Set(ByVal value As String)
            AppGlobals.GlobalState.작업암호 = value
        End Set
    End Property
    Private ReadOnly Property 대리점아이디 As String
        Get
            Return AppGlobals.GlobalState.DatabaseName
        End Get
    End Property
End Class
End Namespace

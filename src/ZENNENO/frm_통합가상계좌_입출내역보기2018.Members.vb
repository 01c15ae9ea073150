Namespace ZENNENO
Partial Class frm_통합가상계좌_입출내역보기2018

    ' Controls that InitializeComponent creates and the code uses under these names.
    Friend WithEvents GetDepositorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BalanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetFilterPanel As System.Windows.Forms.Panel
    Friend WithEvents GetExportGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetResultPanel As System.Windows.Forms.Panel
    Friend WithEvents GetPrintButton As System.Windows.Forms.Button
    Friend WithEvents GetBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetSelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GetDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetCloseButton As System.Windows.Forms.Button
    Friend WithEvents GetVirtualAccountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetIncomeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetRefreshButton As System.Windows.Forms.Button
    Friend WithEvents GetAccountGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetMemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDescriptionColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetBalanceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDriverAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetHistoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents GetAmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetHistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents GetAmountColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAmountLabel As System.Windows.Forms.Label
    Friend WithEvents GetCountLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetAccountNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetTypeLabel As System.Windows.Forms.Label
    Friend WithEvents GetDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents GetSearchButton2 As System.Windows.Forms.Button
    Friend WithEvents GetReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents GetDetailCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetSummaryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetStatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetCountLabel As System.Windows.Forms.Label
    Friend WithEvents GetTotalLabel As System.Windows.Forms.Label
    Friend WithEvents GetNoticeLabel As System.Windows.Forms.Label
    Friend WithEvents GetDateColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTimeColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetBalanceColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDescriptionColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetReferenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDetailTabControl As System.Windows.Forms.TabControl
    Friend WithEvents GetInquiryTabPage As System.Windows.Forms.TabPage
    Friend WithEvents InquiryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetStatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetBankColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAccountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetRemarksColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetExtraTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GetFooterLabel As System.Windows.Forms.Label
    Friend WithEvents GetCloseButton2 As System.Windows.Forms.Button
    Friend WithEvents GetPrintButton2 As System.Windows.Forms.Button
    Friend WithEvents GetAccountGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents GetMainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents GetSummaryTabPage As System.Windows.Forms.TabPage
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents ConditionLabel As System.Windows.Forms.Label
    Friend WithEvents GetDetailTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GetWithdrawalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetDepositGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetSearchButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents GetHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents GetDateLabel As System.Windows.Forms.Label
    Friend WithEvents GetDepositTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GetHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetRefreshTimer As System.Windows.Forms.Timer
    ' The hidden source grid of the item list: 검색_항목분류하기, 가상계좌_분류별_내용보기 and
    ' 입출내역_표시하기 read and fill it under these names.
    Friend ReadOnly Property 전체내역 As System.Windows.Forms.DataGridView
        Get
            Return InquiryGrid
        End Get
    End Property
    Friend ReadOnly Property CategoryGrid As System.Windows.Forms.DataGridView
        Get
            Return InquiryGrid
        End Get
    End Property
    Friend ReadOnly Property ClassGrid As System.Windows.Forms.DataGridView
        Get
            Return InquiryGrid
        End Get
    End Property

    ' The store-name box of the store detail panel.
    Friend ReadOnly Property txt_상점명 As System.Windows.Forms.TextBox
        Get
            Return SearchTextBox
        End Get
    End Property
    Friend ReadOnly Property tb_기사명 As System.Windows.Forms.TextBox
        Get
            Return SearchTextBox
        End Get
    End Property

    Private Sub SetStartDateMaskBox(ByVal value As System.Windows.Forms.MaskedTextBox)
        StartDateMaskBox = value
    End Sub
    Private Sub SetEndDateMaskBox(ByVal value As System.Windows.Forms.MaskedTextBox)
        EndDateMaskBox = value
    End Sub

    ' The SQL buffer of 가상계좌_기사상점_입출_상세내역보기_20181010.
    Dim s_cmd As String = ""

    ' Item names of the agency's whole-list rows; OnSummaryCellMouseDown takes the clicked item as the deposit type.
    Const cGS_스케쥴링_대리점_전체항목_입금 As String = "입금"
    Const cGS_스케쥴링_대리점_전체항목_출금 As String = "출금"
    Const cGS_스케쥴링_대리점_전체항목_출금취소 As String = "출금취소"
    Const cGS_스케쥴링_대리점_전체항목_상점환불 As String = "상점환불"

    ' Formats, column names and SQL parts of the store detail views (frm_통합가상계좌_입출내역보기2018.StoreDriverDetailView.vb).
    Const g_says_comma_format As String = "#,##0"
    Const sz_날짜포맷_기본 As String = "yyyy-MM-dd"
    Const sz_Day As String = "d"
    Const sz_기간을_확인해주세요_조회가능한_기간은_최대_31일_입니다 As String = "기간을 확인해주세요. 조회가능한 기간은 최대 31일 입니다."
    Const sz_상점구분 As String = "상점"
    Const sz_기사명 As String = "기사"
    Const sz_상점명 As String = "상점명"
    Const sz_금액 As String = "금액"
    Const sz_입금금액 As String = "입금금액"
    Const sz_출금금액 As String = "출금금액"
    Const sz_참조코드 As String = "참조코드"
    Const sz_합계 As String = "합계"
    Const sz_종결여부 As String = "row_종료2"
    Const sz_결재여부 As String = "row_확인"
    Const sz_select As String = "select "
    ' Each column list begins with eight characters that the callers drop and replace by sz_select.
    Const sz_상점정보_요약 As String = "select   su_상점상세.기사일자, su_상점상세.상점코드, su_상점상세.상점명, su_상점상세.상점구분, su_상점상세.적요"
    Const sz_group_상점정보_요약 As String = " su_상점상세.기사일자, su_상점상세.상점코드, su_상점상세.상점명, su_상점상세.상점구분, su_상점상세.적요"
    Const sz_상점상세정보 As String = "select   기사일자, 상점명, 출금금액, 입금금액, 적요, 잔액, 금액, 참조코드, 상점코드"
    Const sz_frm_case_상점상세 As String = ""
    Const sz_상점상세정보_요약 As String = "select   참조코드"
End Class
End Namespace

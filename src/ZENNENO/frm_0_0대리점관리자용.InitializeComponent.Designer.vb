' Designer code of the main screen frm_0_0대리점관리자용: its view was missing, so InitializeComponent
' creates each control that the form's files declare and lays them out plainly.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelThree As System.Windows.Forms.Panel
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents SelectAllCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents PhotoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents AutoSaveCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents HighlightCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EventedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HintTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SidePanel4 As System.Windows.Forms.Panel
    Friend WithEvents AutoCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents rdo_wifi자동로그인사용 As System.Windows.Forms.RadioButton
    Friend WithEvents StatusCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SelectionLabel As System.Windows.Forms.Label
    Friend WithEvents SecondPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OptionOneCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents BaseDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueLabel2 As System.Windows.Forms.Label
    Friend WithEvents RefreshCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ActiveCheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ActiveCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents pnl도움말보기 As System.Windows.Forms.Panel
    Friend WithEvents SidePanel2 As System.Windows.Forms.Panel
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents NumberInput22 As NumberInputControl.NumberInput
    Friend WithEvents ExitPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ExitMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txt대리점잔액보기 As System.Windows.Forms.TextBox
    Friend WithEvents rdoCallConnectActionTime_second As System.Windows.Forms.RadioButton
    Friend WithEvents picMaengjamControl As System.Windows.Forms.PictureBox
    Friend WithEvents SettlementPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenaltyPanel As System.Windows.Forms.Panel
    Friend WithEvents HintLabel2 As System.Windows.Forms.Label
    Friend WithEvents ExportMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BannerPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DistanceModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents txt대출관리_금액 As System.Windows.Forms.TextBox
    Friend WithEvents txt대출관리_CVC As System.Windows.Forms.TextBox
    Friend WithEvents SurchargePanel As System.Windows.Forms.Panel
    Friend WithEvents StartDateTextBoxControl As System.Windows.Forms.TextBox
    Friend WithEvents YearMonthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThumbPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SearchModeButton As System.Windows.Forms.Button
    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MessageTimer As System.Windows.Forms.Timer
    Friend WithEvents MemberLabel As System.Windows.Forms.Label
    Friend WithEvents LimitAmountInput As NumberInputControl.NumberInput
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CenterPanel As System.Windows.Forms.Panel
    Friend WithEvents ActiveCheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents ExportWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ConditionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AgencySelectPanelControl As System.Windows.Forms.Panel
    Friend WithEvents LB지연시간_상태 As System.Windows.Forms.Label
    Friend WithEvents gb_대리점관리_통계정보 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_PushGet_NO As System.Windows.Forms.RadioButton
    Friend WithEvents OneTouchOffOption As System.Windows.Forms.RadioButton
    Friend WithEvents MS현재시간 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lsp_간편배차 As System.Windows.Forms.Panel
    Friend WithEvents dtp_검색일자_시작_GRP_전표별 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp화면변환날짜Control As System.Windows.Forms.DateTimePicker
    Friend WithEvents 회원가입날자Control As System.Windows.Forms.Label
    Friend WithEvents 콜정보기사등급_배송정보_혹은보여주기 As System.Windows.Forms.Label
    Friend WithEvents 라벨_용량초과Control As System.Windows.Forms.Label
    Friend WithEvents pnl검색_통계많이늦게팝업Control As System.Windows.Forms.CheckBox
    Friend WithEvents PanelMapBoxControl As System.Windows.Forms.Panel
    Friend WithEvents pic상점별거리설정Control As System.Windows.Forms.PictureBox
    Friend WithEvents CheckedListBox_대리점CODE_리스트 As System.Windows.Forms.CheckedListBox
    Friend WithEvents picTab01 As System.Windows.Forms.PictureBox
    Friend WithEvents picTab02 As System.Windows.Forms.PictureBox
    Friend WithEvents picTab03 As System.Windows.Forms.PictureBox
    Friend WithEvents picTab04 As System.Windows.Forms.PictureBox
    Friend WithEvents picTab05 As System.Windows.Forms.PictureBox
    Friend WithEvents picTab06 As System.Windows.Forms.PictureBox
    Friend WithEvents picRotation1 As System.Windows.Forms.PictureBox
    Friend WithEvents picRotation2 As System.Windows.Forms.PictureBox
    Friend WithEvents picToggleOption As System.Windows.Forms.PictureBox
    Friend WithEvents picLcd As System.Windows.Forms.PictureBox
    Friend WithEvents picCounter As System.Windows.Forms.PictureBox
    Friend WithEvents picOrderType As System.Windows.Forms.PictureBox
    Friend WithEvents picSoldOut As System.Windows.Forms.PictureBox
    Friend WithEvents picNewProduct As System.Windows.Forms.PictureBox
    Friend WithEvents picLogin As System.Windows.Forms.PictureBox
    Friend WithEvents picLabelHighlight As System.Windows.Forms.PictureBox
    Friend WithEvents pnlStatus1 As System.Windows.Forms.Panel
    Friend WithEvents pnlStatus2 As System.Windows.Forms.Panel
    Friend WithEvents pnlStatus3 As System.Windows.Forms.Panel
    Friend WithEvents pnlStatus4 As System.Windows.Forms.Panel
    Friend WithEvents pnlDelaySetting As System.Windows.Forms.Panel
    ' The call-off option beside CheckBox5 (ServerType) and the automatic switch check box beside
    ' ComboBox12 (Set_기사_지명수신_자동전환_Insert_조건).
    Friend WithEvents rdoHocHul_Off As New System.Windows.Forms.RadioButton()
    Friend WithEvents CheckBox14 As New System.Windows.Forms.CheckBox()


    ' The handlers that nothing else wires, added in frm_0_0대리점관리자용.Wiring.vb.
    Partial Private Sub WireHandlers()
    End Sub

    ''' <summary>
    ''' Creates the controls that the files of this form declare and lays them out plainly: the
    ''' tab pages sit in MainTabControl (or in the tab control declared beside them), and each
    ''' declaring file's controls flow inside that file's first panel on a page of their own.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HeaderLabel4 = New System.Windows.Forms.Label()
        Me.DealerLabel3 = New System.Windows.Forms.Label()
        Me.AmountInput6 = New NumberInputControl.NumberInput()
        Me.ActiveCheckBox6 = New System.Windows.Forms.CheckBox()
        Me.InactiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApprovedCheckBox = New System.Windows.Forms.CheckBox()
        Me.DetailPanel3 = New System.Windows.Forms.Panel()
        Me.SaveButton6 = New System.Windows.Forms.Button()
        Me.NoteLabel7 = New System.Windows.Forms.Label()
        Me.EnabledCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.DealerComboBox4 = New System.Windows.Forms.ComboBox()
        Me.CountLabel7 = New System.Windows.Forms.Label()
        Me.ListPanel2 = New System.Windows.Forms.Panel()
        Me.CancelButton12 = New System.Windows.Forms.Button()
        Me.RememberCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ExportCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.DiscountCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TaxCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ReturnCheckBox = New System.Windows.Forms.CheckBox()
        Me.ContractCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShippingCheckBox = New System.Windows.Forms.CheckBox()
        Me.ReportCheckBox = New System.Windows.Forms.CheckBox()
        Me.TotalLabel12 = New System.Windows.Forms.Label()
        Me.EditButton2 = New System.Windows.Forms.Button()
        Me.SearchButton8 = New System.Windows.Forms.Button()
        Me.PrintButton6 = New System.Windows.Forms.Button()
        Me.RefreshButton3 = New System.Windows.Forms.Button()
        Me.FooterPanel6 = New System.Windows.Forms.Panel()
        Me.AmountInput1 = New NumberInputControl.NumberInput()
        Me.AmountInput2 = New NumberInputControl.NumberInput()
        Me.CaptionLabel1 = New System.Windows.Forms.Label()
        Me.AmountInput3 = New NumberInputControl.NumberInput()
        Me.ActionButton1 = New System.Windows.Forms.Button()
        Me.ActionButton2 = New System.Windows.Forms.Button()
        Me.ActionButton3 = New System.Windows.Forms.Button()
        Me.ActionButton4 = New System.Windows.Forms.Button()
        Me.SelectionComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ActionButton5 = New System.Windows.Forms.Button()
        Me.ActionButton6 = New System.Windows.Forms.Button()
        Me.ActionButton7 = New System.Windows.Forms.Button()
        Me.ActionButton8 = New System.Windows.Forms.Button()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.ActionButton9 = New System.Windows.Forms.Button()
        Me.ActionButton10 = New System.Windows.Forms.Button()
        Me.ActionButton112 = New System.Windows.Forms.Button()
        Me.ActionButton12 = New System.Windows.Forms.Button()
        Me.ActionButton13 = New System.Windows.Forms.Button()
        Me.ActionButton14 = New System.Windows.Forms.Button()
        Me.OptionCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CaptionLabel3 = New System.Windows.Forms.Label()
        Me.SelectionComboBox2 = New System.Windows.Forms.ComboBox()
        Me.AmountInput4 = New NumberInputControl.NumberInput()
        Me.OptionCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ActionButton15 = New System.Windows.Forms.Button()
        Me.ActionButton162 = New System.Windows.Forms.Button()
        Me.ActionButton172 = New System.Windows.Forms.Button()
        Me.ActionButton182 = New System.Windows.Forms.Button()
        Me.ActionButton19 = New System.Windows.Forms.Button()
        Me.ActionButton20 = New System.Windows.Forms.Button()
        Me.InfoLabel3 = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.DetailsTabPage = New System.Windows.Forms.TabPage()
        Me.NameTextBox4 = New System.Windows.Forms.TextBox()
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.CodeTextBox3 = New System.Windows.Forms.TextBox()
        Me.AddressTextBox2 = New System.Windows.Forms.TextBox()
        Me.RegionComboBox3 = New System.Windows.Forms.ComboBox()
        Me.GradeComboBox = New System.Windows.Forms.ComboBox()
        Me.TypeComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.DataGridViewCheckBoxColumn12 = New DataGridViewCheckBoxColumn()
        Me.TabControl5 = New TabControl()
        Me.TabPage_Function5_0 = New TabPage()
        Me.Label43 = New Label()
        Me.Panel338 = New Panel()
        Me.Panel02 = New Panel()
        Me.CheckBox46 = New CheckBox()
        Me.CheckBox45 = New CheckBox()
        Me.CheckBox42 = New CheckBox()
        Me.Button11 = New Button()
        Me.CheckBox297 = New CheckBox()
        Me.Panel341 = New Panel()
        Me.Label269 = New Label()
        Me.Button18 = New Button()
        Me.NumberInput16 = New NumberInputControl.NumberInput()
        Me.Label270 = New Label()
        Me.CheckBox301 = New CheckBox()
        Me.ComboBox59 = New ComboBox()
        Me.Panel452 = New Panel()
        Me.CheckBox298 = New CheckBox()
        Me.Button15 = New Button()
        Me.Label228 = New Label()
        Me.Panel458 = New Panel()
        Me.CheckBox299 = New CheckBox()
        Me.Panel339 = New Panel()
        Me.CheckBox47 = New CheckBox()
        Me.Label268 = New Label()
        Me.Panel461 = New Panel()
        Me.CheckBox48 = New CheckBox()
        Me.Panel08 = New Panel()
        Me.CheckBox56 = New CheckBox()
        Me.Panel09 = New Panel()
        Me.Label267 = New Label()
        Me.CheckBox60 = New CheckBox()
        Me.lbl구분 = New System.Windows.Forms.Label()
        Me.btn자료삭제 = New System.Windows.Forms.Button()
        Me.chk_총누적 = New System.Windows.Forms.CheckBox()
        Me.chk_일간 = New System.Windows.Forms.CheckBox()
        Me.chk_년간 = New System.Windows.Forms.CheckBox()
        Me.chk_목록 = New System.Windows.Forms.CheckBox()
        Me.chk_월간 = New System.Windows.Forms.CheckBox()
        Me.chk삭제전화번호표시 = New System.Windows.Forms.CheckBox()
        Me.lbl교환권집계 = New Label()
        Me.chkHighlight = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.chk업체정부요금 = New System.Windows.Forms.CheckBox()
        Me.btn재발행 = New Button()
        Me.nin여신한도 = New NumberInputControl.NumberInput()
        Me.lbl여신한도 = New Label()
        Me.btn대출조회 = New Button()
        Me.TabPage6 = New TabPage()
        Me.dgvTOPUP_SOLD = New DataGridView()
        Me.dgv관리자로그 = New DataGridView()
        Me.Button20 = New Button()
        Me.rtb_보증금액 = New NumberInputControl.NumberInput()
        Me.Labe1 = New Label()
        Me.dgvCustomer = New DataGridView()
        Me.Button19 = New Button()
        Me.Button6 = New Button()
        Me.mnuReport = New ToolStripMenuItem()
        Me.dgvDealer = New DataGridView()
        Me.btnBack = New Button()
        Me.btn_OnLine_Commands_Close = New System.Windows.Forms.Button()
        Me.ckb_1_부동자금금액차량출자금반영_승인요청 = New System.Windows.Forms.CheckBox()
        Me.Label_PROC_TC_Text = New System.Windows.Forms.Label()
        Me.txt_PROC_TC_Value = New System.Windows.Forms.TextBox()
        Me.btn_PROC_TC_Cancel_exe = New System.Windows.Forms.Button()
        Me.ckb_2_부동자금금액개인반영_승인요청 = New System.Windows.Forms.CheckBox()
        Me.Panel_Commands = New System.Windows.Forms.Panel()
        Me.Label_PROC_TC_Head = New System.Windows.Forms.Label()
        Me.cmb_Commands__White_Black = New System.Windows.Forms.ComboBox()
        Me.Label_Commands__White_Black = New System.Windows.Forms.Label()
        Me.Label_AppVersion = New System.Windows.Forms.Label()
        Me.cmb_관리대리점 = New System.Windows.Forms.ComboBox()
        Me.cms_2_Mode = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label0_대리점관리자_단말기번호 = New System.Windows.Forms.Label()
        Me.dgv_1_부동자금금액반영내역 = New System.Windows.Forms.DataGridView()
        Me.btn_OnLine_Commands_Send = New System.Windows.Forms.Button()
        Me.ckb_PermitReadMode_1_부동자금금액반영내역 = New System.Windows.Forms.CheckBox()
        Me.btn_PROC_클립보드_전체복사 = New System.Windows.Forms.Button()
        Me.ckb_PermitReadMode_2_부동자금금액반영내역 = New System.Windows.Forms.CheckBox()
        Me.Col_IndexNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_대리점아이디 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_자금이동구분 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_구분1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_구분2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_이동금액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_이동건수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_삽입날짜 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_전체합산 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_비회원회수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_총판이상회수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_전체회수금액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumberInput1 = New NumberInputControl.NumberInput()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Column01 = New DataGridViewTextBoxColumn()
        Me.Column02 = New DataGridViewTextBoxColumn()
        Me.Column03 = New DataGridViewTextBoxColumn()
        Me.Column04 = New DataGridViewTextBoxColumn()
        Me.Column05 = New DataGridViewTextBoxColumn()
        Me.Column06 = New DataGridViewTextBoxColumn()
        Me.Column07 = New DataGridViewTextBoxColumn()
        Me.Column08 = New DataGridViewTextBoxColumn()
        Me.Column09 = New DataGridViewTextBoxColumn()
        Me.Column10 = New DataGridViewTextBoxColumn()
        Me.Column11 = New DataGridViewTextBoxColumn()
        Me.Column12 = New DataGridViewTextBoxColumn()
        Me.Column13 = New DataGridViewTextBoxColumn()
        Me.Column14 = New DataGridViewTextBoxColumn()
        Me.Column15 = New DataGridViewTextBoxColumn()
        Me.Column16 = New DataGridViewTextBoxColumn()
        Me.Column17 = New DataGridViewTextBoxColumn()
        Me.Column18 = New DataGridViewTextBoxColumn()
        Me.Column19 = New DataGridViewTextBoxColumn()
        Me.Column20 = New DataGridViewTextBoxColumn()
        Me.Column21 = New DataGridViewTextBoxColumn()
        Me.Column22 = New DataGridViewTextBoxColumn()
        Me.Button01 = New Button()
        Me.Button02 = New Button()
        Me.Label01 = New Label()
        Me.Label02 = New Label()
        Me.Panel01 = New Panel()
        Me.Button03 = New Button()
        Me.Label03 = New Label()
        Me.Label04 = New Label()
        Me.Label05 = New Label()
        Me.Label06 = New Label()
        Me.Label07 = New Label()
        Me.NumberInput01 = New NumberInputControl.NumberInput()
        Me.NumberInput02 = New NumberInputControl.NumberInput()
        Me.NumberInput03 = New NumberInputControl.NumberInput()
        Me.NumberInput04 = New NumberInputControl.NumberInput()
        Me.선택 = New System.Windows.Forms.PictureBox()
        Me.ListaddPanel = New System.Windows.Forms.Panel()
        Me.Button잠금 = New System.Windows.Forms.Button()
        Me.Button트래커구입 = New System.Windows.Forms.Button()
        Me.Label코드 = New System.Windows.Forms.Label()
        Me.Button코드 = New System.Windows.Forms.Label()
        Me.Label정보 = New System.Windows.Forms.Label()
        Me.Button정보 = New System.Windows.Forms.Button()
        Me.번호 = New System.Windows.Forms.Label()
        Me.만료 = New System.Windows.Forms.Label()
        Me.Label그룹9 = New System.Windows.Forms.Label()
        Me.시리얼복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.handmade다중실행ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.handmade폴더열기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.상태보기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.상세정보ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.번호2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.견적일 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.이름 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.이동 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.고객코드 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.견적명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.담당자명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.금액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.판매가 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.관리 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.사용 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.시리얼 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDataColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HeaderTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SixthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeventhTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DragPanel = New System.Windows.Forms.Panel()
        Me.HandlePanel = New System.Windows.Forms.Panel()
        Me.FilterTextBox = New System.Windows.Forms.TextBox()
        Me.CodeLabel2 = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.BusinessNameTextBox = New System.Windows.Forms.TextBox()
        Me.ManagerLabel = New System.Windows.Forms.Label()
        Me.ScrollPanel = New System.Windows.Forms.Panel()
        Me.ConfirmButton4 = New System.Windows.Forms.Button()
        Me.CancelButton10 = New System.Windows.Forms.Button()
        Me.DealerComboBox2 = New System.Windows.Forms.ComboBox()
        Me.LogoPictureBox5 = New System.Windows.Forms.PictureBox()
        Me.MainTabPage = New System.Windows.Forms.TabPage()
        Me.TitleLabel8 = New System.Windows.Forms.Label()
        Me.AssignCancelSecondsInput = New NumberInputControl.NumberInput()
        Me.SearchButton7 = New System.Windows.Forms.Button()
        Me.PrintButton7 = New System.Windows.Forms.Button()
        Me.ToolbarPanel4 = New System.Windows.Forms.Panel()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TaxCheckBox = New System.Windows.Forms.CheckBox()
        Me.DiscountCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CodeLabel4 = New System.Windows.Forms.Label()
        Me.FooterPanel4 = New System.Windows.Forms.Panel()
        Me.NameLabel5 = New System.Windows.Forms.Label()
        Me.BatchAssignCancelSecondsInput = New NumberInputControl.NumberInput()
        Me.TotalLabel10 = New System.Windows.Forms.Label()
        Me.ButtonPanel3 = New System.Windows.Forms.Panel()
        Me.ResetButton4 = New System.Windows.Forms.Button()
        Me.DateLabel6 = New System.Windows.Forms.Label()
        Me.CloseButton10 = New System.Windows.Forms.Button()
        Me.ShowAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.AssignCancelAllowedCheckBox = New System.Windows.Forms.CheckBox()
        Me.SubtitleLabel4 = New System.Windows.Forms.Label()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.RemarkLabel = New System.Windows.Forms.Label()
        Me.ItemsGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HeaderLabel5 = New System.Windows.Forms.Label()
        Me.NoteLabel9 = New System.Windows.Forms.Label()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.RegionCombo = New System.Windows.Forms.ComboBox()
        Me.TypeCombo = New System.Windows.Forms.ComboBox()
        Me.QuantityInput8 = New NumberInputControl.NumberInput()
        Me.TotalLabel11 = New System.Windows.Forms.Label()
        Me.GradeCombo = New System.Windows.Forms.ComboBox()
        Me.StatusCombo = New System.Windows.Forms.ComboBox()
        Me.SortCombo = New System.Windows.Forms.ComboBox()
        Me.HintBox = New TextBoxHint()
        Me.MainTab = New System.Windows.Forms.TabPage()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.PriceLabel3 = New System.Windows.Forms.Label()
        Me.LevelCombo = New System.Windows.Forms.ComboBox()
        Me.BranchCombo = New System.Windows.Forms.ComboBox()
        Me.AddressBox = New System.Windows.Forms.TextBox()
        Me.YearCombo = New System.Windows.Forms.ComboBox()
        Me.MemoBox = New System.Windows.Forms.TextBox()
        Me.LogoPicture5 = New System.Windows.Forms.PictureBox()
        Me.StampPicture = New System.Windows.Forms.PictureBox()
        Me.SignaturePicture = New System.Windows.Forms.PictureBox()
        Me.PhotoPicture = New System.Windows.Forms.PictureBox()
        Me.DetailTab3 = New System.Windows.Forms.TabPage()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.ActiveCheck2 = New System.Windows.Forms.CheckBox()
        Me.StatusLabel8 = New System.Windows.Forms.Label()
        Me.SidePanel3 = New System.Windows.Forms.Panel()
        Me.ConfirmButton2 = New System.Windows.Forms.Button()
        Me.DetailPanel5 = New System.Windows.Forms.Panel()
        Me.ActiveCheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CancelButton7 = New System.Windows.Forms.Button()
        Me.AmountNumberInput = New NumberInputControl.NumberInput()
        Me.NoteLabel5 = New System.Windows.Forms.Label()
        Me.TaxCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ResetButton3 = New System.Windows.Forms.Button()
        Me.RateInput = New NumberInputControl.NumberInput()
        Me.QuantityInput5 = New NumberInputControl.NumberInput()
        Me.SearchButton10 = New System.Windows.Forms.Button()
        Me.StatusComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TypeSelectComboBox = New System.Windows.Forms.ComboBox()
        Me.RegionSelectComboBox = New System.Windows.Forms.ComboBox()
        Me.NameLabel4 = New System.Windows.Forms.Label()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.AddButton2 = New System.Windows.Forms.Button()
        Me.DiscountInput2 = New NumberInputControl.NumberInput()
        Me.TotalInput = New NumberInputControl.NumberInput()
        Me.BalanceInput = New NumberInputControl.NumberInput()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.PriceLabel2 = New System.Windows.Forms.Label()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.ModifiedLabel = New System.Windows.Forms.Label()
        Me.CountLabel8 = New System.Windows.Forms.Label()
        Me.ContentPanel3 = New System.Windows.Forms.Panel()
        Me.CheckBoxOne = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThree = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFour = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSix = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeven = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEight = New System.Windows.Forms.CheckBox()
        Me.BatchAssignCancelAllowedCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEleven = New System.Windows.Forms.CheckBox()
        Me.NoteLabel4 = New System.Windows.Forms.Label()
        Me.CheckBoxTwelve = New System.Windows.Forms.CheckBox()
        Me.CloseButton4 = New System.Windows.Forms.Button()
        Me.CheckBoxThirteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFourteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFifteen = New System.Windows.Forms.CheckBox()
        Me.dealerGrid4 = New System.Windows.Forms.DataGridView()
        Me.refreshTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.statusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mainPanel2 = New System.Windows.Forms.Panel()
        Me.filterCombo = New System.Windows.Forms.ComboBox()
        Me.okButton = New System.Windows.Forms.Button()
        Me.iconList = New System.Windows.Forms.ImageList(Me.components)
        Me.listGrid = New System.Windows.Forms.DataGridView()
        Me.summaryGrid = New System.Windows.Forms.DataGridView()
        Me.accountGrid = New System.Windows.Forms.DataGridView()
        Me.loadWorker = New System.ComponentModel.BackgroundWorker()
        Me.saveWorker = New System.ComponentModel.BackgroundWorker()
        Me.dealerLabel = New System.Windows.Forms.Label()
        Me.amountLabel3 = New System.Windows.Forms.Label()
        Me.reloadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.footerPanel2 = New System.Windows.Forms.Panel()
        Me.ActionButton01 = New System.Windows.Forms.Button()
        Me.ActionButton02 = New System.Windows.Forms.Button()
        Me.ActionButton03 = New System.Windows.Forms.Button()
        Me.ActionButton04 = New System.Windows.Forms.Button()
        Me.ActionButton05 = New System.Windows.Forms.Button()
        Me.ActionButton06 = New System.Windows.Forms.Button()
        Me.ActionButton07 = New System.Windows.Forms.Button()
        Me.ActionButton08 = New System.Windows.Forms.Button()
        Me.ActionButton09 = New System.Windows.Forms.Button()
        Me.ActionButton11 = New System.Windows.Forms.Button()
        Me.ActionButton122 = New System.Windows.Forms.Button()
        Me.ActionButton132 = New System.Windows.Forms.Button()
        Me.ActionButton16 = New System.Windows.Forms.Button()
        Me.ActionButton17 = New System.Windows.Forms.Button()
        Me.ActionButton18 = New System.Windows.Forms.Button()
        Me.ActionButton192 = New System.Windows.Forms.Button()
        Me.ActionButton21 = New System.Windows.Forms.Button()
        Me.ActionButton22 = New System.Windows.Forms.Button()
        Me.ActionButton23 = New System.Windows.Forms.Button()
        Me.subtitleLabel5 = New System.Windows.Forms.Label()
        Me.footerLabel3 = New System.Windows.Forms.Label()
        Me.detailLabel3 = New System.Windows.Forms.Label()
        Me.noteLabel8 = New System.Windows.Forms.Label()
        Me.statusLabel17 = New System.Windows.Forms.Label()
        Me.valueLabel3 = New System.Windows.Forms.Label()
        Me.amountLabel4 = New System.Windows.Forms.Label()
        Me.saveButton17 = New System.Windows.Forms.Button()
        Me.deleteButton2 = New System.Windows.Forms.Button()
        Me.dateLabel5 = New System.Windows.Forms.Label()
        Me.codeLabel7 = New System.Windows.Forms.Label()
        Me.nameLabel7 = New System.Windows.Forms.Label()
        Me.phoneLabel4 = New System.Windows.Forms.Label()
        Me.regionLabel2 = New System.Windows.Forms.Label()
        Me.resetButton5 = New System.Windows.Forms.Button()
        Me.countLabel4 = New System.Windows.Forms.Label()
        Me.refreshTimer6 = New System.Windows.Forms.Timer(Me.components)
        Me.legacyLabel = New TLabel()
        Me.searchButton12 = New System.Windows.Forms.Button()
        Me.closeButton8 = New System.Windows.Forms.Button()
        Me.nameColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codeColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.phoneColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.addressColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.regionColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.statusColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dateColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exportButton3 = New System.Windows.Forms.Button()
        Me.mainGrid = New System.Windows.Forms.DataGridView()
        Me.firstPicture = New System.Windows.Forms.PictureBox()
        Me.secondPicture = New System.Windows.Forms.PictureBox()
        Me.thirdPicture = New System.Windows.Forms.PictureBox()
        Me.fourthPicture = New System.Windows.Forms.PictureBox()
        Me.fifthPicture = New System.Windows.Forms.PictureBox()
        Me.sixthPicture = New System.Windows.Forms.PictureBox()
        Me.seventhPicture = New System.Windows.Forms.PictureBox()
        Me.statusLabel10 = New System.Windows.Forms.Label()
        Me.eighthPicture = New System.Windows.Forms.PictureBox()
        Me.ninthPicture = New System.Windows.Forms.PictureBox()
        Me.titleTLabel = New TLabel()
        Me.confirmPicture = New System.Windows.Forms.PictureBox()
        Me.nameLabel3 = New System.Windows.Forms.Label()
        Me.saveButton7 = New System.Windows.Forms.Button()
        Me.addressLabel4 = New System.Windows.Forms.Label()
        Me.categoryComboBox = New System.Windows.Forms.ComboBox()
        Me.quantityInput9 = New NumberInputControl.NumberInput()
        Me.priceInput3 = New NumberInputControl.NumberInput()
        Me.statusComboBox2 = New System.Windows.Forms.ComboBox()
        Me.codeLabel5 = New System.Windows.Forms.Label()
        Me.remarksTextBox2 = New System.Windows.Forms.TextBox()
        Me.TentativeAssignTimeInput = New NumberInputControl.NumberInput()
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.checkBoxActive = New System.Windows.Forms.CheckBox()
        Me.panelContent = New System.Windows.Forms.Panel()
        Me.comboBoxAgency = New System.Windows.Forms.ComboBox()
        Me.buttonSearch = New System.Windows.Forms.Button()
        Me.checkBoxAll = New System.Windows.Forms.CheckBox()
        Me.labelTitle = New System.Windows.Forms.Label()
        Me.numberInputAmount = New NumberInputControl.NumberInput()
        Me.textBoxName = New System.Windows.Forms.TextBox()
        Me.textBoxCode = New System.Windows.Forms.TextBox()
        Me.textBoxPhone = New System.Windows.Forms.TextBox()
        Me.textBoxAddress = New System.Windows.Forms.TextBox()
        Me.textBoxEmail = New System.Windows.Forms.TextBox()
        Me.textBoxRemark = New System.Windows.Forms.TextBox()
        Me.textBoxOwner = New System.Windows.Forms.TextBox()
        Me.maskedTextBoxDate = New System.Windows.Forms.MaskedTextBox()
        Me.maskedTextBoxAccount = New System.Windows.Forms.MaskedTextBox()
        Me.buttonCancel = New System.Windows.Forms.Button()
        Me.comboBoxRegion = New System.Windows.Forms.ComboBox()
        Me.labelStatus = New System.Windows.Forms.Label()
        Me.labelCaption = New System.Windows.Forms.Label()
        Me.labelCount = New System.Windows.Forms.Label()
        Me.labelDate = New System.Windows.Forms.Label()
        Me.checkBoxVisible = New System.Windows.Forms.CheckBox()
        Me.labelHint = New System.Windows.Forms.Label()
        Me.labelError = New System.Windows.Forms.Label()
        Me.labelTotal = New System.Windows.Forms.Label()
        Me.labelSummary = New System.Windows.Forms.Label()
        Me.gridResults = New System.Windows.Forms.DataGridView()
        Me.columnSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.textBoxSearch = New System.Windows.Forms.TextBox()
        Me.pictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.pictureBoxPreview = New System.Windows.Forms.PictureBox()
        Me.firstTextBox = New System.Windows.Forms.TextBox()
        Me.residentNumberTextBox = New System.Windows.Forms.TextBox()
        Me.thirdTextBox = New System.Windows.Forms.TextBox()
        Me.confirmCheckBox = New System.Windows.Forms.CheckBox()
        Me.mainGroupBox = New System.Windows.Forms.GroupBox()
        Me.secondCheckBox = New System.Windows.Forms.CheckBox()
        Me.thirdCheckBox = New System.Windows.Forms.CheckBox()
        Me.outerPanel = New System.Windows.Forms.Panel()
        Me.firstTabPage = New System.Windows.Forms.TabPage()
        Me.firstComboBox = New System.Windows.Forms.ComboBox()
        Me.virtualAccountHistoryButton = New System.Windows.Forms.Button()
        Me.showPanelCheckBox = New System.Windows.Forms.CheckBox()
        Me.fourthTextBox = New System.Windows.Forms.TextBox()
        Me.fifthTextBox = New System.Windows.Forms.TextBox()
        Me.fifthCheckBox = New System.Windows.Forms.CheckBox()
        Me.secondComboBox = New System.Windows.Forms.ComboBox()
        Me.sixthCheckBox = New System.Windows.Forms.CheckBox()
        Me.fourthPanel = New System.Windows.Forms.Panel()
        Me.titleLabel6 = New System.Windows.Forms.Label()
        Me.closeButton5 = New Button()
        Me.phoneColumn = New DataGridViewTextBoxColumn()
        Me.settingsTab = New TabPage()
        Me.settingsPanel = New Panel()
        Me.activeCheckBox4 = New CheckBox()
        Me.memoTextBox = New RichTextBox()
        Me.rateColumn = New DataGridViewTextBoxColumn()
        Me.regionColumn = New DataGridViewTextBoxColumn()
        Me.addressColumn = New DataGridViewTextBoxColumn()
        Me.statusColumn = New DataGridViewTextBoxColumn()
        Me.dateColumn = New DataGridViewTextBoxColumn()
        Me.levelColumn = New DataGridViewTextBoxColumn()
        Me.limitColumn = New DataGridViewTextBoxColumn()
        Me.balanceColumn = New DataGridViewTextBoxColumn()
        Me.ownerColumn = New DataGridViewTextBoxColumn()
        Me.lastUpdateColumn = New DataGridViewTextBoxColumn()
        Me.primaryButton = New System.Windows.Forms.Button()
        Me.mainPanel3 = New System.Windows.Forms.Panel()
        Me.titleLabel7 = New System.Windows.Forms.Label()
        Me.secondaryButton = New System.Windows.Forms.Button()
        Me.searchTextBox3 = New System.Windows.Forms.TextBox()
        Me.sidePanel = New System.Windows.Forms.Panel()
        Me.cancelButton5 = New System.Windows.Forms.Button()
        Me.dataGrid = New System.Windows.Forms.DataGridView()
        Me.saveButton5 = New System.Windows.Forms.Button()
        Me.statusLabel5 = New System.Windows.Forms.Label()
        Me.nameHintBox = New TextBoxHint()
        Me.activeCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.refreshTimer4 = New System.Windows.Forms.Timer(Me.components)
        Me.printMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.footerPanel3 = New System.Windows.Forms.Panel()
        Me.autoSaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.filterPanel3 = New System.Windows.Forms.Panel()
        Me.optionAllRadio = New System.Windows.Forms.RadioButton()
        Me.optionActiveRadio = New System.Windows.Forms.RadioButton()
        Me.chartPanel = New System.Windows.Forms.Panel()
        Me.quantityInput2 = New NumberInputControl.NumberInput()
        Me.searchHintBox = New TextBoxHint()
        Me.applyButton2 = New System.Windows.Forms.Button()
        Me.TitleLabel9 = New System.Windows.Forms.Label()
        Me.SubtitleLabel2 = New System.Windows.Forms.Label()
        Me.LogoPictureBox3 = New System.Windows.Forms.PictureBox()
        Me.NoticeLabel3 = New System.Windows.Forms.Label()
        Me.SaveButton15 = New System.Windows.Forms.Button()
        Me.CancelButton11 = New System.Windows.Forms.Button()
        Me.EnableAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.CodeColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridPanel2 = New System.Windows.Forms.Panel()
        Me.DateLabel4 = New System.Windows.Forms.Label()
        Me.SearchTextBox5 = New System.Windows.Forms.TextBox()
        Me.CountLabel9 = New System.Windows.Forms.Label()
        Me.PhoneMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.ActiveCheckBox9 = New System.Windows.Forms.CheckBox()
        Me.ResetButton8 = New System.Windows.Forms.Button()
        Me.TotalLabel6 = New System.Windows.Forms.Label()
        Me.DetailPanel6 = New System.Windows.Forms.Panel()
        Me.StatusLabel13 = New System.Windows.Forms.Label()
        Me.ReadOnlyCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ExportCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.PrintCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MonthlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.WeeklyCheckBox = New System.Windows.Forms.CheckBox()
        Me.TaxCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.DiscountCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApprovedCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondButton = New System.Windows.Forms.Button()
        Me.FirstMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.ItemComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.FirstTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SecondTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ThirdMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.ThirdButton = New System.Windows.Forms.Button()
        Me.FourthMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.FifthMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.FirstPanel = New System.Windows.Forms.Panel()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.SecondPanel = New System.Windows.Forms.Panel()
        Me.ThirdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ThirdPanel = New System.Windows.Forms.Panel()
        Me.MainRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.FourthButton = New System.Windows.Forms.Button()
        Me.saveFeeLimitButton = New System.Windows.Forms.Button()
        Me.quantityLabel2 = New System.Windows.Forms.Label()
        Me.nameColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.enabledColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.visibleColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.lockColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.autoCheckBox = New System.Windows.Forms.CheckBox()
        Me.printCheckBox = New System.Windows.Forms.CheckBox()
        Me.bannerAdSettingsButton = New System.Windows.Forms.Button()
        Me.shopGrid = New System.Windows.Forms.DataGridView()
        Me.checkColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.codeColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.environmentSettingsButton = New System.Windows.Forms.Button()
        Me.markCheckBox = New System.Windows.Forms.CheckBox()
        Me.stockLabel = New System.Windows.Forms.Label()
        Me.totalLabel4 = New System.Windows.Forms.Label()
        Me.detailTab2 = New System.Windows.Forms.TabPage()
        Me.statisticsButton = New System.Windows.Forms.Button()
        Me.barcodePicture = New System.Windows.Forms.PictureBox()
        Me.dgv_휴대폰검색 = New System.Windows.Forms.DataGridView()
        Me.lb_휴대폰검색settingBtn = New System.Windows.Forms.Label()
        Me.lb_휴대폰검색setting = New System.Windows.Forms.Label()
        Me.btn_좌표열기 = New System.Windows.Forms.Button()
        Me.btn_좌표입력 = New System.Windows.Forms.Button()
        Me.dgv_마커조회 = New System.Windows.Forms.DataGridView()
        Me.dgv_통계 = New System.Windows.Forms.DataGridView()
        Me.dgv_내용 = New System.Windows.Forms.DataGridView()
        Me.dgc_순번 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_대리점ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_단말기종류 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_수신일시 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_단말기ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_수신내용 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_SIM번호 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_호기종류 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgc_주행속도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_주행방향 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_위도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_경도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_마커아이콘 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_부착주소 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_출하처 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_렌탈유무 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_렌탈만기 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_렌탈일수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_나머지할부금 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_할부전환 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_사용제한횟수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_누적출하횟수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_평생사용유무 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lb_마지막정보 = New System.Windows.Forms.Label()
        Me.lb_내차량 = New System.Windows.Forms.Label()
        Me.lb_마커정보 = New System.Windows.Forms.Label()
        Me.lb_건수 = New System.Windows.Forms.Label()
        Me.lb_안내 = New System.Windows.Forms.Label()
        Me.CheckBoxA = New System.Windows.Forms.CheckBox()
        Me.CheckBoxB = New System.Windows.Forms.CheckBox()
        Me.TabPageA = New System.Windows.Forms.TabPage()
        Me.PanelA = New System.Windows.Forms.Panel()
        Me.ButtonA = New System.Windows.Forms.Button()
        Me.DataGridViewA = New System.Windows.Forms.DataGridView()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.PanelB = New System.Windows.Forms.Panel()
        Me.CheckBoxC = New System.Windows.Forms.CheckBox()
        Me.ButtonB = New System.Windows.Forms.Button()
        Me.CheckBoxD = New System.Windows.Forms.CheckBox()
        Me.CheckBoxE = New System.Windows.Forms.CheckBox()
        Me.CheckBoxF = New System.Windows.Forms.CheckBox()
        Me.CheckBoxG = New System.Windows.Forms.CheckBox()
        Me.CheckBoxH = New System.Windows.Forms.CheckBox()
        Me.CheckBoxI = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJ = New System.Windows.Forms.CheckBox()
        Me.CheckBoxK = New System.Windows.Forms.CheckBox()
        Me.CheckBoxL = New System.Windows.Forms.CheckBox()
        Me.LabelB = New System.Windows.Forms.Label()
        Me.TabPageB = New System.Windows.Forms.TabPage()
        Me.LabelC = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.CheckBoxM = New System.Windows.Forms.CheckBox()
        Me.CheckBoxN = New System.Windows.Forms.CheckBox()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.LabelF = New System.Windows.Forms.Label()
        Me.LabelG = New System.Windows.Forms.Label()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.LabelI = New System.Windows.Forms.Label()
        Me.ButtonC = New System.Windows.Forms.Button()
        Me.ButtonD = New System.Windows.Forms.Button()
        Me.ButtonE = New System.Windows.Forms.Button()
        Me.LabelJ = New System.Windows.Forms.Label()
        Me.LabelK = New System.Windows.Forms.Label()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.LabelM = New System.Windows.Forms.Label()
        Me.LabelN = New System.Windows.Forms.Label()
        Me.statusLabel4 = New System.Windows.Forms.Label()
        Me.titleLabel4 = New System.Windows.Forms.Label()
        Me.searchTextBox = New System.Windows.Forms.TextBox()
        Me.toolbarPanel2 = New System.Windows.Forms.Panel()
        Me.saveButton2 = New System.Windows.Forms.Button()
        Me.activeCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.quantityUpDown = New System.Windows.Forms.NumericUpDown()
        Me.dealerComboBox = New System.Windows.Forms.ComboBox()
        Me.nameTextBox2 = New System.Windows.Forms.TextBox()
        Me.nameLabel = New System.Windows.Forms.Label()
        Me.codeLabel = New System.Windows.Forms.Label()
        Me.cancelButton3 = New System.Windows.Forms.Button()
        Me.codeTextBox = New System.Windows.Forms.TextBox()
        Me.regionComboBox2 = New System.Windows.Forms.ComboBox()
        Me.searchButton4 = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.descriptionLabel = New System.Windows.Forms.Label()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.exportMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.printMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.logoPictureBox = New System.Windows.Forms.PictureBox()
        Me.footerPanel = New System.Windows.Forms.Panel()
        Me.helpPictureBox = New System.Windows.Forms.PictureBox()
        Me.refreshPictureBox = New System.Windows.Forms.PictureBox()
        Me.printPictureBox = New System.Windows.Forms.PictureBox()
        Me.closePictureBox = New System.Windows.Forms.PictureBox()
        Me.searchPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.gridPanel = New System.Windows.Forms.Panel()
        Me.dealerGrid = New System.Windows.Forms.DataGridView()
        Me.emptyLabel = New System.Windows.Forms.Label()
        Me.showInactiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.agreeCheck = New System.Windows.Forms.CheckBox()
        Me.NumberInput13 = New NumberInputControl.NumberInput()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.NumberInput2 = New NumberInputControl.NumberInput()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumberInput32 = New NumberInputControl.NumberInput()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ProductGrid = New System.Windows.Forms.DataGridView()
        Me.SearchPanel = New System.Windows.Forms.Panel()
        Me.ButtonPanel2 = New System.Windows.Forms.Panel()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.NameTextBox5 = New System.Windows.Forms.TextBox()
        Me.CodeTextBox2 = New System.Windows.Forms.TextBox()
        Me.MemberPhoneTextBox = New System.Windows.Forms.TextBox()
        Me.MemberIdTextBox = New System.Windows.Forms.TextBox()
        Me.AgencyGrid = New System.Windows.Forms.DataGridView()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SetLogoPicture4 = New System.Windows.Forms.PictureBox()
        Me.GetCaptionLabel = New System.Windows.Forms.Label()
        Me.GetSearchButton11 = New System.Windows.Forms.Button()
        Me.GetSaveButton9 = New System.Windows.Forms.Button()
        Me.GetDealerGrid5 = New System.Windows.Forms.DataGridView()
        Me.GetDetailGrid = New System.Windows.Forms.DataGridView()
        Me.GetDealerNameColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDealerCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetPhoneColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetAddressColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetRemarkColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetAddButton3 = New System.Windows.Forms.Button()
        Me.SetDeleteButton = New System.Windows.Forms.Button()
        Me.GetEditButton = New System.Windows.Forms.Button()
        Me.GetRefreshButton4 = New System.Windows.Forms.Button()
        Me.GetActiveCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GetAutoCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GetPrintCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GetExportCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetFilterCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GetSelectAllCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GetCloseButton7 = New System.Windows.Forms.Button()
        Me.GetSubmitButton = New System.Windows.Forms.Button()
        Me.GetCancelButton5 = New System.Windows.Forms.Button()
        Me.GetLockCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetStatusLabel2 = New System.Windows.Forms.Label()
        Me.GetSearchTextBox4 = New System.Windows.Forms.TextBox()
        Me.GetCountLabel4 = New System.Windows.Forms.Label()
        Me.GetNewButton = New System.Windows.Forms.Button()
        Me.GetPrintButton3 = New System.Windows.Forms.Button()
        Me.GetHelpButton = New System.Windows.Forms.Button()
        Me.GetButtonPanel4 = New System.Windows.Forms.Panel()
        Me.GetChartPanel = New System.Windows.Forms.Panel()
        Me.MaskedTextBox1 = New MaskedTextBox()
        Me.MaskedTextBox2 = New MaskedTextBox()
        Me.ComboBox1 = New ComboBox()
        Me.Label15 = New Label()
        Me.Label24 = New Label()
        Me.Label35 = New Label()
        Me.Label45 = New Label()
        Me.Label54 = New Label()
        Me.Label6 = New Label()
        Me.Label7 = New Label()
        Me.Panel1 = New Panel()
        Me.Button2 = New Button()
        Me.Panel23 = New Panel()
        Me.NumberInput12 = New NumberInputControl.NumberInput()
        Me.NumberInput23 = New NumberInputControl.NumberInput()
        Me.NumberInput3 = New NumberInputControl.NumberInput()
        Me.NumberInput4 = New NumberInputControl.NumberInput()
        Me.NumberInput5 = New NumberInputControl.NumberInput()
        Me.NumberInput6 = New NumberInputControl.NumberInput()
        Me.Button3 = New Button()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Label112 = New Label()
        Me.Label122 = New Label()
        Me.Label132 = New Label()
        Me.Label142 = New Label()
        Me.Panel32 = New Panel()
        Me.NumberInput7 = New NumberInputControl.NumberInput()
        Me.NumberInput8 = New NumberInputControl.NumberInput()
        Me.NumberInput9 = New NumberInputControl.NumberInput()
        Me.Label153 = New Label()
        Me.Label16 = New Label()
        Me.Label17 = New Label()
        Me.Label18 = New Label()
        Me.Label20 = New Label()
        Me.Button42 = New Button()
        Me.CheckBox24 = New CheckBox()
        Me.CheckBox13 = New CheckBox()
        Me.Panel13 = New Panel()
        Me.Label12 = New Label()
        Me.Label22 = New Label()
        Me.ComboBox13 = New ComboBox()
        Me.Label33 = New Label()
        Me.Label44 = New Label()
        Me.ComboBox2 = New ComboBox()
        Me.Label52 = New Label()
        Me.Label62 = New Label()
        Me.TextBox22 = New TextBox()
        Me.TextBox32 = New TextBox()
        Me.TextBox42 = New TextBox()
        Me.TextBox5 = New TextBox()
        Me.TextBox62 = New TextBox()
        Me.Label72 = New Label()
        Me.Label82 = New Label()
        Me.Label11 = New Label()
        Me.Label123 = New Label()
        Me.Label13 = New Label()
        Me.NumericUpDown1 = New NumericUpDown()
        Me.NumericUpDown2 = New NumericUpDown()
        Me.Label152 = New Label()
        Me.NumericUpDown3 = New NumericUpDown()
        Me.NumericUpDown4 = New NumericUpDown()
        Me.MaskedTextBox12 = New MaskedTextBox()
        Me.ComboBox3 = New ComboBox()
        Me.ComboBox4 = New ComboBox()
        Me.Label172 = New Label()
        Me.Label182 = New Label()
        Me.Label192 = New Label()
        Me.Label202 = New Label()
        Me.TextBox7 = New TextBox()
        Me.Label21 = New Label()
        Me.lbl_listview_worker_name = New System.Windows.Forms.Label()
        Me.txt_listview_worker_depth3_regcode = New System.Windows.Forms.TextBox()
        Me.lbl_search_field_sampleid_1 = New System.Windows.Forms.Label()
        Me.lbl_search_field_dealer_sampleid = New System.Windows.Forms.Label()
        Me.txt_sampleid_field = New System.Windows.Forms.TextBox()
        Me.lbl_dealer_sampleid_field = New System.Windows.Forms.Label()
        Me.txt_dealer_sampleid_field = New System.Windows.Forms.TextBox()
        Me.txt_search_address_name = New System.Windows.Forms.TextBox()
        Me.tabPage_spi = New System.Windows.Forms.TabPage()
        Me.btn_search_address_name = New System.Windows.Forms.Button()
        Me.lbl_call_info = New System.Windows.Forms.Label()
        Me.cmb_search_add_name = New System.Windows.Forms.ComboBox()
        Me.pnl_search_address_name = New System.Windows.Forms.Panel()
        Me.btn_report_reg_id = New System.Windows.Forms.Button()
        Me.lbl_report_reg_id = New System.Windows.Forms.Label()
        Me.pnl_report_reg_id = New System.Windows.Forms.Panel()
        Me.lbl_xray_save_date = New System.Windows.Forms.Label()
        Me.lbl_xray_save_date_value = New System.Windows.Forms.Label()
        Me.btn_xray_pre_save = New System.Windows.Forms.Button()
        Me.lbl_cell_mem_5 = New System.Windows.Forms.Label()
        Me.lbl_dealer_direct_pay = New System.Windows.Forms.Label()
        Me.lbl_dealer_inout = New System.Windows.Forms.Label()
        Me.btn_dealer_direct_pay_show = New System.Windows.Forms.Button()
        Me.lbl_x_sample_summary = New System.Windows.Forms.Label()
        Me.btn_dealer_inout_show = New System.Windows.Forms.Button()
        Me.pnl_xray_date_search = New System.Windows.Forms.Panel()
        Me.lbl_sample_summary = New System.Windows.Forms.Label()
        Me.pnl_sample_summary = New System.Windows.Forms.Panel()
        Me.lbl_sample_search = New System.Windows.Forms.Label()
        Me.num_sample_count = New NumberInputControl.NumberInput()
        Me.btn_sample_summary = New System.Windows.Forms.Button()
        Me.lbl_x_total_sample_cnt = New System.Windows.Forms.Label()
        Me.cmb_sample_search = New System.Windows.Forms.ComboBox()
        Me.lbl_x_sample_show_id = New System.Windows.Forms.Label()
        Me.btn_sample_search = New System.Windows.Forms.Button()
        Me.txt_cost_month_add = New System.Windows.Forms.TextBox()
        Me.lbl_cost_month_add = New System.Windows.Forms.Label()
        Me.txt_cost_deposit_discount = New System.Windows.Forms.TextBox()
        Me.label_cost_deposit_discount = New System.Windows.Forms.Label()
        Me.checkBox_receipt = New System.Windows.Forms.CheckBox()
        Me.SubmitButton = New Button()
        Me.RefreshTimer = New Timer(Me.components)
        Me.BlinkTimer = New Timer(Me.components)
        Me.PollTimer = New Timer(Me.components)
        Me.PhoneTextBox = New MaskedTextBox()
        Me.FaxTextBox = New MaskedTextBox()
        Me.StatusLabel3 = New Label()
        Me.ClockTimer = New Timer(Me.components)
        Me.HintLabel = New Label()
        Me.NoteLabel2 = New Label()
        Me.DateLabel2 = New Label()
        Me.ErrorLabel = New Label()
        Me.ContentPanel2 = New Panel()
        Me.CountLabel3 = New Label()
        Me.DealerGrid3 = New DataGridView()
        Me.StockGrid = New DataGridView()
        Me.OrderGrid = New DataGridView()
        Me.HistoryGrid2 = New DataGridView()
        Me.AutoSaveTimer = New Timer(Me.components)
        Me.SummaryGrid3 = New DataGridView()
        Me.StatusLabel6 = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.TotalLabel3 = New System.Windows.Forms.Label()
        Me.DiscountUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CodeMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.ManagerLabel2 = New System.Windows.Forms.Label()
        Me.AddressLabel2 = New System.Windows.Forms.Label()
        Me.PhoneLabel2 = New System.Windows.Forms.Label()
        Me.NameLabel2 = New System.Windows.Forms.Label()
        Me.NameTextBox3 = New System.Windows.Forms.TextBox()
        Me.CodeLabel3 = New System.Windows.Forms.Label()
        Me.OwnerLabel = New System.Windows.Forms.Label()
        Me.CommentLabel = New System.Windows.Forms.Label()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.ContactLabel = New System.Windows.Forms.Label()
        Me.ContactTextBox = New System.Windows.Forms.TextBox()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.SortComboBox = New System.Windows.Forms.ComboBox()
        Me.ClosedCheckBox = New System.Windows.Forms.CheckBox()
        Me.DefaultCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.lb_포지션버튼설명 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lb_a샤프닝 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.cb_우측수열 = New System.Windows.Forms.CheckBox()
        Me.dg_예약수정 = New System.Windows.Forms.DataGridView()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.lb_합계 = New System.Windows.Forms.Label()
        Me.tmr_1초마다 = New System.Windows.Forms.Timer(Me.components)
        Me.tp_명령어 = New System.Windows.Forms.TabPage()
        Me.btn_명령어실행 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pic_명령어 = New System.Windows.Forms.PictureBox()
        Me.btn_초기화 = New System.Windows.Forms.PictureBox()
        Me.pic_fla_문구설정 = New System.Windows.Forms.PictureBox()
        Me.btn_cancel_cell경보 = New System.Windows.Forms.PictureBox()
        Me.btn_cancel_tray경보 = New System.Windows.Forms.PictureBox()
        Me.tp_상세 = New System.Windows.Forms.TabPage()
        Me.tp_설정 = New System.Windows.Forms.TabPage()
        Me.차이 = New System.Windows.Forms.Panel()
        Me.btn_device_상세보기 = New System.Windows.Forms.PictureBox()
        Me.pic_출력 = New System.Windows.Forms.PictureBox()
        Me.pic_도움말 = New System.Windows.Forms.PictureBox()
        Me.pic_종료 = New System.Windows.Forms.PictureBox()
        Me.Btn_상점충전 = New System.Windows.Forms.Button()
        Me.Btn_기사충전 = New System.Windows.Forms.Button()
        Me.Btn_이동정산등록 = New System.Windows.Forms.Button()
        Me.Btn_사용자관리 = New System.Windows.Forms.Button()
        Me.Btn_부가세_일괄설정 = New System.Windows.Forms.Button()
        Me.Btn_기사거부콜설정_2025 = New System.Windows.Forms.Button()
        Me.Btn_도착시간설정_2025 = New System.Windows.Forms.Button()
        Me.Btn_배달지역설정_2025 = New System.Windows.Forms.Button()
        Me.Btn_거리요금설정_2025 = New System.Windows.Forms.Button()
        Me.Btn_상점관리2025 = New System.Windows.Forms.Button()
        Me.Btn_상점_광고배너설정_2025 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Btn_상점설정복사 = New System.Windows.Forms.Button()
        Me.Btn_페널티설정 = New System.Windows.Forms.Button()
        Me.Btn_기사콜거부설정 = New System.Windows.Forms.Button()
        Me.Btn_기사관리_2025 = New System.Windows.Forms.Button()
        Me.dbg_대리점_읽어두기_2025 = New System.Windows.Forms.DataGridView()
        Me.OptionBoxA = New CheckBox()
        Me.OptionBoxB = New CheckBox()
        Me.OptionBoxC = New CheckBox()
        Me.OptionBoxD = New CheckBox()
        Me.OptionBoxE = New CheckBox()
        Me.ContentPanel4 = New Panel()
        Me.MainTabs = New TabControl()
        Me.FirstTabPage2 = New TabPage()
        Me.SecondTabPage = New TabPage()
        Me.ThirdTabPage = New TabPage()
        Me.FourthTabPage = New TabPage()
        Me.SecondPanel2 = New Panel()
        Me.ThirdPanel2 = New Panel()
        Me.CancelButton2 = New Button()
        Me.LogoPicture = New PictureBox()
        Me.HelpPicture = New PictureBox()
        Me.TitleLabel3 = New Label()
        Me.RegionComboBox4 = New ComboBox()
        Me.StatusLabel7 = New Label()
        Me.InfoLabel2 = New Label()
        Me.CloseButton6 = New Button()
        Me.TypeComboBox3 = New ComboBox()
        Me.AmountInput5 = New NumberInputControl.NumberInput()
        Me.StoreComboBox = New ComboBox()
        Me.YearComboBox = New ComboBox()
        Me.TotalLabel8 = New Label()
        Me.NoteLabel = New Label()
        Me.VersionLabel = New Label()
        Me.SaveButton3 = New System.Windows.Forms.Button()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.CloseButton3 = New System.Windows.Forms.Button()
        Me.ActiveCheck = New System.Windows.Forms.CheckBox()
        Me.LogoPicture2 = New System.Windows.Forms.PictureBox()
        Me.ThumbnailPicture = New System.Windows.Forms.PictureBox()
        Me.BannerPicture = New System.Windows.Forms.PictureBox()
        Me.IconPicture = New System.Windows.Forms.PictureBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ShowDetailsCheck = New System.Windows.Forms.CheckBox()
        Me.DealerGrid2 = New System.Windows.Forms.DataGridView()
        Me.ProductGrid2 = New System.Windows.Forms.DataGridView()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.ExportCheck = New System.Windows.Forms.CheckBox()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.PrintCheck = New System.Windows.Forms.CheckBox()
        Me.SelectAllCheck = New System.Windows.Forms.CheckBox()
        Me.SearchButton3 = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.RememberCheck = New System.Windows.Forms.CheckBox()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.regionComboBox5 = New System.Windows.Forms.ComboBox()
        Me.titleLabel2 = New System.Windows.Forms.Label()
        Me.resultsGrid = New System.Windows.Forms.DataGridView()
        Me.logoPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.headerPictureBox = New System.Windows.Forms.PictureBox()
        Me.footerPictureBox = New System.Windows.Forms.PictureBox()
        Me.arrowPictureBox = New System.Windows.Forms.PictureBox()
        Me.searchPictureBox = New System.Windows.Forms.PictureBox()
        Me.printPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.sealPictureBox = New System.Windows.Forms.PictureBox()
        Me.checkPictureBox = New System.Windows.Forms.PictureBox()
        Me.detailPanel2 = New System.Windows.Forms.Panel()
        Me.itemLabel = New TLabel()
        Me.refreshTimer3 = New System.Windows.Forms.Timer(Me.components)
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.enableCheckBox = New System.Windows.Forms.CheckBox()
        Me.optionsPanel = New System.Windows.Forms.Panel()
        Me.activeCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.userLabel = New System.Windows.Forms.Label()
        Me.defaultCheckBox = New System.Windows.Forms.CheckBox()
        Me.detailTab = New System.Windows.Forms.TabPage()
        Me.saveButton4 = New System.Windows.Forms.Button()
        Me.quantityLabel = New System.Windows.Forms.Label()
        Me.quantityInput = New NumberInputControl.NumberInput()
        Me.priceLabel = New System.Windows.Forms.Label()
        Me.CheckBox7 = New CheckBox()
        Me.TextBox1 = New TextBox()
        Me.Label1 = New Label()
        Me.Label68 = New Label()
        Me.Label179 = New Label()
        Me.Label19 = New Label()
        Me.CoolPanel3 = New Button()
        Me.CoolPanel1 = New RadioButton()
        Me.CoolPanel2 = New Button()
        Me.OkPictureBox = New PictureBox()
        Me.Btn_Search = New Button()
        Me.oneCoolStripMenuItem = New ToolStripMenuItem()
        Me.Panel10 = New Panel()
        Me.cool_Label1 = New Label()
        Me.cool_Label2 = New Button()
        Me.cool_Label3 = New Button()
        Me.cool_Label4 = New NumberInputControl.NumberInput()
        Me.ImagePictureBox = New PictureBox()
        Me.separator1ToolStripMenuItem = New ToolStripMenuItem()
        Me.twoToolStripMenuItem = New ToolStripMenuItem()
        Me.threeToolStripMenuItem = New ToolStripMenuItem()
        Me.fourToolStripMenuItem = New ToolStripMenuItem()
        Me.allToolStripMenuItem = New ToolStripMenuItem()
        Me.SpacerButton = New Button()
        Me.hourTimer = New Timer(Me.components)
        Me.cool_Label5 = New Button()
        Me.timer1 = New Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.Column47 = New DataGridViewTextBoxColumn()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.FilterPanel2 = New System.Windows.Forms.Panel()
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.LimitUpDown = New System.Windows.Forms.NumericUpDown()
        Me.OffsetUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PageSizeUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.RateUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.ShowDetailCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.DetailTabPage = New System.Windows.Forms.TabPage()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.titleLabel5 = New System.Windows.Forms.Label()
        Me.subtitleLabel = New System.Windows.Forms.Label()
        Me.dealerNameLabel = New System.Windows.Forms.Label()
        Me.dealerCodeLabel = New System.Windows.Forms.Label()
        Me.searchTextBox2 = New System.Windows.Forms.TextBox()
        Me.nameTextBox = New System.Windows.Forms.TextBox()
        Me.regionComboBox = New System.Windows.Forms.ComboBox()
        Me.regionLabel = New System.Windows.Forms.Label()
        Me.statusComboBox = New System.Windows.Forms.ComboBox()
        Me.monthComboBox = New System.Windows.Forms.ComboBox()
        Me.typeComboBox = New System.Windows.Forms.ComboBox()
        Me.typeLabel = New System.Windows.Forms.Label()
        Me.exportButton = New System.Windows.Forms.Button()
        Me.errorLabel2 = New System.Windows.Forms.Label()
        Me.remarksTextBox = New System.Windows.Forms.TextBox()
        Me.remarksHint = New TextBoxHint()
        Me.remarksLabel = New System.Windows.Forms.Label()
        Me.phoneLabel = New System.Windows.Forms.Label()
        Me.emailLabel = New System.Windows.Forms.Label()
        Me.viewComboBox = New System.Windows.Forms.ComboBox()
        Me.viewLabel = New System.Windows.Forms.Label()
        Me.noticeLabel2 = New System.Windows.Forms.Label()
        Me.showHiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.autoRefreshCheckBox = New System.Windows.Forms.CheckBox()
        Me.selectAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.SearchButton2 = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.RefreshButton2 = New System.Windows.Forms.Button()
        Me.PrintButton2 = New System.Windows.Forms.Button()
        Me.ExportButton2 = New System.Windows.Forms.Button()
        Me.CloseButton2 = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ResetButton2 = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.ItemGrid = New System.Windows.Forms.DataGridView()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.DetailsTab = New System.Windows.Forms.TabPage()
        Me.HeaderLabel2 = New System.Windows.Forms.Label()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.HistoryTab = New System.Windows.Forms.TabPage()
        Me.CountLabel2 = New System.Windows.Forms.Label()
        Me.DateLabel3 = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.TotalLabel2 = New System.Windows.Forms.Label()
        Me.NoteLabel3 = New System.Windows.Forms.Label()
        Me.SummaryGrid2 = New System.Windows.Forms.DataGridView()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.PanelThree = New System.Windows.Forms.Panel()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.SelectAllCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.IconPictureBox = New System.Windows.Forms.PictureBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.PhotoPictureBox = New System.Windows.Forms.PictureBox()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.AutoSaveCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.HighlightCheckBox = New System.Windows.Forms.CheckBox()
        Me.EventedTextBox = New System.Windows.Forms.TextBox()
        Me.HintTextBox = New System.Windows.Forms.TextBox()
        Me.SidePanel4 = New System.Windows.Forms.Panel()
        Me.AutoCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.rdo_wifi자동로그인사용 = New System.Windows.Forms.RadioButton()
        Me.StatusCheckBox = New System.Windows.Forms.CheckBox()
        Me.SelectionLabel = New System.Windows.Forms.Label()
        Me.SecondPictureBox = New System.Windows.Forms.PictureBox()
        Me.OptionOneCheckBox = New System.Windows.Forms.CheckBox()
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputTextBox = New System.Windows.Forms.TextBox()
        Me.ActiveCheckBox10 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.BaseDateTextBox = New System.Windows.Forms.TextBox()
        Me.ValueLabel2 = New System.Windows.Forms.Label()
        Me.RefreshCheckBox = New System.Windows.Forms.CheckBox()
        Me.HelpMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthCheckBox = New System.Windows.Forms.CheckBox()
        Me.FilterCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExportCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ActiveCheckBox8 = New System.Windows.Forms.CheckBox()
        Me.ActiveCheckBox7 = New System.Windows.Forms.CheckBox()
        Me.pnl도움말보기 = New System.Windows.Forms.Panel()
        Me.SidePanel2 = New System.Windows.Forms.Panel()
        Me.ReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.NumberInput22 = New NumberInputControl.NumberInput()
        Me.ExitPictureBox = New System.Windows.Forms.PictureBox()
        Me.ExitMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateTextBox = New System.Windows.Forms.TextBox()
        Me.txt대리점잔액보기 = New System.Windows.Forms.TextBox()
        Me.rdoCallConnectActionTime_second = New System.Windows.Forms.RadioButton()
        Me.picMaengjamControl = New System.Windows.Forms.PictureBox()
        Me.SettlementPanel = New System.Windows.Forms.Panel()
        Me.PrintMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenaltyPanel = New System.Windows.Forms.Panel()
        Me.HintLabel2 = New System.Windows.Forms.Label()
        Me.ExportMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextAddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BannerPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DistanceModeComboBox = New System.Windows.Forms.ComboBox()
        Me.txt대출관리_금액 = New System.Windows.Forms.TextBox()
        Me.txt대출관리_CVC = New System.Windows.Forms.TextBox()
        Me.SurchargePanel = New System.Windows.Forms.Panel()
        Me.StartDateTextBoxControl = New System.Windows.Forms.TextBox()
        Me.YearMonthTextBox = New System.Windows.Forms.TextBox()
        Me.ThumbPictureBox = New System.Windows.Forms.PictureBox()
        Me.SearchModeButton = New System.Windows.Forms.Button()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.MessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MemberLabel = New System.Windows.Forms.Label()
        Me.LimitAmountInput = New NumberInputControl.NumberInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CenterPanel = New System.Windows.Forms.Panel()
        Me.ActiveCheckBox11 = New System.Windows.Forms.CheckBox()
        Me.ExportWorker = New System.ComponentModel.BackgroundWorker()
        Me.ConditionCheckBox = New System.Windows.Forms.CheckBox()
        Me.AgencySelectPanelControl = New System.Windows.Forms.Panel()
        Me.LB지연시간_상태 = New System.Windows.Forms.Label()
        Me.gb_대리점관리_통계정보 = New System.Windows.Forms.GroupBox()
        Me.Opt_PushGet_NO = New System.Windows.Forms.RadioButton()
        Me.OneTouchOffOption = New System.Windows.Forms.RadioButton()
        Me.MS현재시간 = New System.Windows.Forms.MaskedTextBox()
        Me.lsp_간편배차 = New System.Windows.Forms.Panel()
        Me.dtp_검색일자_시작_GRP_전표별 = New System.Windows.Forms.DateTimePicker()
        Me.dtp화면변환날짜Control = New System.Windows.Forms.DateTimePicker()
        Me.회원가입날자Control = New System.Windows.Forms.Label()
        Me.콜정보기사등급_배송정보_혹은보여주기 = New System.Windows.Forms.Label()
        Me.라벨_용량초과Control = New System.Windows.Forms.Label()
        Me.pnl검색_통계많이늦게팝업Control = New System.Windows.Forms.CheckBox()
        Me.PanelMapBoxControl = New System.Windows.Forms.Panel()
        Me.pic상점별거리설정Control = New System.Windows.Forms.PictureBox()
        Me.CheckedListBox_대리점CODE_리스트 = New System.Windows.Forms.CheckedListBox()
        Me.picTab01 = New System.Windows.Forms.PictureBox()
        Me.picTab02 = New System.Windows.Forms.PictureBox()
        Me.picTab03 = New System.Windows.Forms.PictureBox()
        Me.picTab04 = New System.Windows.Forms.PictureBox()
        Me.picTab05 = New System.Windows.Forms.PictureBox()
        Me.picTab06 = New System.Windows.Forms.PictureBox()
        Me.picRotation1 = New System.Windows.Forms.PictureBox()
        Me.picRotation2 = New System.Windows.Forms.PictureBox()
        Me.picToggleOption = New System.Windows.Forms.PictureBox()
        Me.picLcd = New System.Windows.Forms.PictureBox()
        Me.picCounter = New System.Windows.Forms.PictureBox()
        Me.picOrderType = New System.Windows.Forms.PictureBox()
        Me.picSoldOut = New System.Windows.Forms.PictureBox()
        Me.picNewProduct = New System.Windows.Forms.PictureBox()
        Me.picLogin = New System.Windows.Forms.PictureBox()
        Me.picLabelHighlight = New System.Windows.Forms.PictureBox()
        Me.pnlStatus1 = New System.Windows.Forms.Panel()
        Me.pnlStatus2 = New System.Windows.Forms.Panel()
        Me.pnlStatus3 = New System.Windows.Forms.Panel()
        Me.pnlStatus4 = New System.Windows.Forms.Panel()
        Me.pnlDelaySetting = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        Dim menuBar As New System.Windows.Forms.MenuStrip()
        menuBar.Name = "menuBar"
        Me.HeaderLabel4.Name = "HeaderLabel4"
        Me.DealerLabel3.Name = "DealerLabel3"
        Me.AmountInput6.Name = "AmountInput6"
        Me.ActiveCheckBox6.Name = "ActiveCheckBox6"
        Me.InactiveCheckBox.Name = "InactiveCheckBox"
        Me.ApprovedCheckBox.Name = "ApprovedCheckBox"
        Me.DetailPanel3.Name = "DetailPanel3"
        Me.SaveButton6.Name = "SaveButton6"
        Me.NoteLabel7.Name = "NoteLabel7"
        Me.EnabledCheckBox2.Name = "EnabledCheckBox2"
        Me.VisibleCheckBox.Name = "VisibleCheckBox"
        Me.DealerComboBox4.Name = "DealerComboBox4"
        Me.CountLabel7.Name = "CountLabel7"
        Me.ListPanel2.Name = "ListPanel2"
        Me.CancelButton12.Name = "CancelButton12"
        Me.RememberCheckBox.Name = "RememberCheckBox"
        Me.PrintCheckBox5.Name = "PrintCheckBox5"
        Me.ExportCheckBox3.Name = "ExportCheckBox3"
        Me.DiscountCheckBox3.Name = "DiscountCheckBox3"
        Me.TaxCheckBox2.Name = "TaxCheckBox2"
        Me.ReturnCheckBox.Name = "ReturnCheckBox"
        Me.ContractCheckBox.Name = "ContractCheckBox"
        Me.ShippingCheckBox.Name = "ShippingCheckBox"
        Me.ReportCheckBox.Name = "ReportCheckBox"
        Me.TotalLabel12.Name = "TotalLabel12"
        Me.EditButton2.Name = "EditButton2"
        Me.SearchButton8.Name = "SearchButton8"
        Me.PrintButton6.Name = "PrintButton6"
        Me.RefreshButton3.Name = "RefreshButton3"
        Me.FooterPanel6.Name = "FooterPanel6"
        Me.AmountInput1.Name = "AmountInput1"
        Me.AmountInput2.Name = "AmountInput2"
        Me.CaptionLabel1.Name = "CaptionLabel1"
        Me.AmountInput3.Name = "AmountInput3"
        Me.ActionButton1.Name = "ActionButton1"
        Me.ActionButton2.Name = "ActionButton2"
        Me.ActionButton3.Name = "ActionButton3"
        Me.ActionButton4.Name = "ActionButton4"
        Me.SelectionComboBox1.Name = "SelectionComboBox1"
        Me.ActionButton5.Name = "ActionButton5"
        Me.ActionButton6.Name = "ActionButton6"
        Me.ActionButton7.Name = "ActionButton7"
        Me.ActionButton8.Name = "ActionButton8"
        Me.CaptionLabel2.Name = "CaptionLabel2"
        Me.ActionButton9.Name = "ActionButton9"
        Me.ActionButton10.Name = "ActionButton10"
        Me.ActionButton112.Name = "ActionButton112"
        Me.ActionButton12.Name = "ActionButton12"
        Me.ActionButton13.Name = "ActionButton13"
        Me.ActionButton14.Name = "ActionButton14"
        Me.OptionCheckBox1.Name = "OptionCheckBox1"
        Me.CaptionLabel3.Name = "CaptionLabel3"
        Me.SelectionComboBox2.Name = "SelectionComboBox2"
        Me.AmountInput4.Name = "AmountInput4"
        Me.OptionCheckBox2.Name = "OptionCheckBox2"
        Me.ActionButton15.Name = "ActionButton15"
        Me.ActionButton162.Name = "ActionButton162"
        Me.ActionButton172.Name = "ActionButton172"
        Me.ActionButton182.Name = "ActionButton182"
        Me.ActionButton19.Name = "ActionButton19"
        Me.ActionButton20.Name = "ActionButton20"
        Me.InfoLabel3.Name = "InfoLabel3"
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SearchMenuItem.Name = "SearchMenuItem"
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.SettingsMenuItem.Name = "SettingsMenuItem"
        Me.ToolbarMenuItem.Name = "ToolbarMenuItem"
        Me.MainTabControl.Name = "MainTabControl"
        Me.DetailsTabPage.Name = "DetailsTabPage"
        Me.NameTextBox4.Name = "NameTextBox4"
        Me.FilterGroupBox.Name = "FilterGroupBox"
        Me.CodeTextBox3.Name = "CodeTextBox3"
        Me.AddressTextBox2.Name = "AddressTextBox2"
        Me.RegionComboBox3.Name = "RegionComboBox3"
        Me.GradeComboBox.Name = "GradeComboBox"
        Me.TypeComboBox2.Name = "TypeComboBox2"
        Me.ValueLabel.Name = "ValueLabel"
        Me.DataGridViewCheckBoxColumn12.Name = "DataGridViewCheckBoxColumn12"
        Me.TabControl5.Name = "TabControl5"
        Me.TabPage_Function5_0.Name = "TabPage_Function5_0"
        Me.Label43.Name = "Label43"
        Me.Panel338.Name = "Panel338"
        Me.Panel02.Name = "Panel02"
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox42.Name = "CheckBox42"
        Me.Button11.Name = "Button11"
        Me.CheckBox297.Name = "CheckBox297"
        Me.Panel341.Name = "Panel341"
        Me.Label269.Name = "Label269"
        Me.Button18.Name = "Button18"
        Me.NumberInput16.Name = "NumberInput16"
        Me.Label270.Name = "Label270"
        Me.CheckBox301.Name = "CheckBox301"
        Me.ComboBox59.Name = "ComboBox59"
        Me.Panel452.Name = "Panel452"
        Me.CheckBox298.Name = "CheckBox298"
        Me.Button15.Name = "Button15"
        Me.Label228.Name = "Label228"
        Me.Panel458.Name = "Panel458"
        Me.CheckBox299.Name = "CheckBox299"
        Me.Panel339.Name = "Panel339"
        Me.CheckBox47.Name = "CheckBox47"
        Me.Label268.Name = "Label268"
        Me.Panel461.Name = "Panel461"
        Me.CheckBox48.Name = "CheckBox48"
        Me.Panel08.Name = "Panel08"
        Me.CheckBox56.Name = "CheckBox56"
        Me.Panel09.Name = "Panel09"
        Me.Label267.Name = "Label267"
        Me.CheckBox60.Name = "CheckBox60"
        Me.lbl구분.Name = "lbl구분"
        Me.btn자료삭제.Name = "btn자료삭제"
        Me.chk_총누적.Name = "chk_총누적"
        Me.chk_일간.Name = "chk_일간"
        Me.chk_년간.Name = "chk_년간"
        Me.chk_목록.Name = "chk_목록"
        Me.chk_월간.Name = "chk_월간"
        Me.chk삭제전화번호표시.Name = "chk삭제전화번호표시"
        Me.lbl교환권집계.Name = "lbl교환권집계"
        Me.chkHighlight.Name = "chkHighlight"
        Me.Panel16.Name = "Panel16"
        Me.chk업체정부요금.Name = "chk업체정부요금"
        Me.btn재발행.Name = "btn재발행"
        Me.nin여신한도.Name = "nin여신한도"
        Me.lbl여신한도.Name = "lbl여신한도"
        Me.btn대출조회.Name = "btn대출조회"
        Me.TabPage6.Name = "TabPage6"
        Me.dgvTOPUP_SOLD.Name = "dgvTOPUP_SOLD"
        Me.dgv관리자로그.Name = "dgv관리자로그"
        Me.Button20.Name = "Button20"
        Me.rtb_보증금액.Name = "rtb_보증금액"
        Me.Labe1.Name = "Labe1"
        Me.dgvCustomer.Name = "dgvCustomer"
        Me.Button19.Name = "Button19"
        Me.Button6.Name = "Button6"
        Me.mnuReport.Name = "mnuReport"
        Me.dgvDealer.Name = "dgvDealer"
        Me.btnBack.Name = "btnBack"
        Me.btn_OnLine_Commands_Close.Name = "btn_OnLine_Commands_Close"
        Me.ckb_1_부동자금금액차량출자금반영_승인요청.Name = "ckb_1_부동자금금액차량출자금반영_승인요청"
        Me.Label_PROC_TC_Text.Name = "Label_PROC_TC_Text"
        Me.txt_PROC_TC_Value.Name = "txt_PROC_TC_Value"
        Me.btn_PROC_TC_Cancel_exe.Name = "btn_PROC_TC_Cancel_exe"
        Me.ckb_2_부동자금금액개인반영_승인요청.Name = "ckb_2_부동자금금액개인반영_승인요청"
        Me.Panel_Commands.Name = "Panel_Commands"
        Me.Label_PROC_TC_Head.Name = "Label_PROC_TC_Head"
        Me.cmb_Commands__White_Black.Name = "cmb_Commands__White_Black"
        Me.Label_Commands__White_Black.Name = "Label_Commands__White_Black"
        Me.Label_AppVersion.Name = "Label_AppVersion"
        Me.cmb_관리대리점.Name = "cmb_관리대리점"
        Me.cms_2_Mode.Name = "cms_2_Mode"
        Me.Label0_대리점관리자_단말기번호.Name = "Label0_대리점관리자_단말기번호"
        Me.dgv_1_부동자금금액반영내역.Name = "dgv_1_부동자금금액반영내역"
        Me.btn_OnLine_Commands_Send.Name = "btn_OnLine_Commands_Send"
        Me.ckb_PermitReadMode_1_부동자금금액반영내역.Name = "ckb_PermitReadMode_1_부동자금금액반영내역"
        Me.btn_PROC_클립보드_전체복사.Name = "btn_PROC_클립보드_전체복사"
        Me.ckb_PermitReadMode_2_부동자금금액반영내역.Name = "ckb_PermitReadMode_2_부동자금금액반영내역"
        Me.Col_IndexNo.Name = "Col_IndexNo"
        Me.Col_대리점아이디.Name = "Col_대리점아이디"
        Me.Col_자금이동구분.Name = "Col_자금이동구분"
        Me.Col_구분1.Name = "Col_구분1"
        Me.Col_구분2.Name = "Col_구분2"
        Me.Col_이동금액.Name = "Col_이동금액"
        Me.Col_이동건수.Name = "Col_이동건수"
        Me.Col_삽입날짜.Name = "Col_삽입날짜"
        Me.Col_전체합산.Name = "Col_전체합산"
        Me.Col_비회원회수.Name = "Col_비회원회수"
        Me.Col_총판이상회수.Name = "Col_총판이상회수"
        Me.Col_전체회수금액.Name = "Col_전체회수금액"
        Me.Col_13.Name = "Col_13"
        Me.Col_14.Name = "Col_14"
        Me.Col_15.Name = "Col_15"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn15.Name = "GridColumn15"
        Me.MenuItem12.Name = "MenuItem12"
        Me.NumberInput1.Name = "NumberInput1"
        Me.ComboBox12.Name = "ComboBox12"
        Me.Panel22.Name = "Panel22"
        Me.Label34.Name = "Label34"
        Me.Label42.Name = "Label42"
        Me.Column01.Name = "Column01"
        Me.Column02.Name = "Column02"
        Me.Column03.Name = "Column03"
        Me.Column04.Name = "Column04"
        Me.Column05.Name = "Column05"
        Me.Column06.Name = "Column06"
        Me.Column07.Name = "Column07"
        Me.Column08.Name = "Column08"
        Me.Column09.Name = "Column09"
        Me.Column10.Name = "Column10"
        Me.Column11.Name = "Column11"
        Me.Column12.Name = "Column12"
        Me.Column13.Name = "Column13"
        Me.Column14.Name = "Column14"
        Me.Column15.Name = "Column15"
        Me.Column16.Name = "Column16"
        Me.Column17.Name = "Column17"
        Me.Column18.Name = "Column18"
        Me.Column19.Name = "Column19"
        Me.Column20.Name = "Column20"
        Me.Column21.Name = "Column21"
        Me.Column22.Name = "Column22"
        Me.Button01.Name = "Button01"
        Me.Button02.Name = "Button02"
        Me.Label01.Name = "Label01"
        Me.Label02.Name = "Label02"
        Me.Panel01.Name = "Panel01"
        Me.Button03.Name = "Button03"
        Me.Label03.Name = "Label03"
        Me.Label04.Name = "Label04"
        Me.Label05.Name = "Label05"
        Me.Label06.Name = "Label06"
        Me.Label07.Name = "Label07"
        Me.NumberInput01.Name = "NumberInput01"
        Me.NumberInput02.Name = "NumberInput02"
        Me.NumberInput03.Name = "NumberInput03"
        Me.NumberInput04.Name = "NumberInput04"
        Me.선택.Name = "선택"
        Me.ListaddPanel.Name = "ListaddPanel"
        Me.Button잠금.Name = "Button잠금"
        Me.Button트래커구입.Name = "Button트래커구입"
        Me.Label코드.Name = "Label코드"
        Me.Button코드.Name = "Button코드"
        Me.Label정보.Name = "Label정보"
        Me.Button정보.Name = "Button정보"
        Me.번호.Name = "번호"
        Me.만료.Name = "만료"
        Me.Label그룹9.Name = "Label그룹9"
        Me.시리얼복사ToolStripMenuItem.Name = "시리얼복사ToolStripMenuItem"
        Me.handmade다중실행ToolStripMenuItem.Name = "handmade다중실행ToolStripMenuItem"
        Me.handmade폴더열기ToolStripMenuItem.Name = "handmade폴더열기ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.상태보기ToolStripMenuItem.Name = "상태보기ToolStripMenuItem"
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.상세정보ToolStripMenuItem.Name = "상세정보ToolStripMenuItem"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.cote.Name = "cote"
        Me.번호2.Name = "번호2"
        Me.견적일.Name = "견적일"
        Me.이름.Name = "이름"
        Me.이동.Name = "이동"
        Me.고객코드.Name = "고객코드"
        Me.견적명.Name = "견적명"
        Me.담당자명.Name = "담당자명"
        Me.금액.Name = "금액"
        Me.판매가.Name = "판매가"
        Me.관리.Name = "관리"
        Me.사용.Name = "사용"
        Me.시리얼.Name = "시리얼"
        Me.GetDataColumn01.Name = "GetDataColumn01"
        Me.GetDataColumn02.Name = "GetDataColumn02"
        Me.GetDataColumn03.Name = "GetDataColumn03"
        Me.GetDataColumn04.Name = "GetDataColumn04"
        Me.GetDataColumn05.Name = "GetDataColumn05"
        Me.GetDataColumn06.Name = "GetDataColumn06"
        Me.GetDataColumn07.Name = "GetDataColumn07"
        Me.GetDataColumn08.Name = "GetDataColumn08"
        Me.GetDataColumn09.Name = "GetDataColumn09"
        Me.GetDataColumn10.Name = "GetDataColumn10"
        Me.GetDataColumn11.Name = "GetDataColumn11"
        Me.GetDataColumn12.Name = "GetDataColumn12"
        Me.GetDataColumn13.Name = "GetDataColumn13"
        Me.GetDataColumn14.Name = "GetDataColumn14"
        Me.GetDataColumn15.Name = "GetDataColumn15"
        Me.GetDataColumn16.Name = "GetDataColumn16"
        Me.GetDataColumn17.Name = "GetDataColumn17"
        Me.GetDataColumn18.Name = "GetDataColumn18"
        Me.GetDataColumn19.Name = "GetDataColumn19"
        Me.GetDataColumn20.Name = "GetDataColumn20"
        Me.GetDataColumn21.Name = "GetDataColumn21"
        Me.GetDataColumn22.Name = "GetDataColumn22"
        Me.GetDataColumn23.Name = "GetDataColumn23"
        Me.GetDataColumn24.Name = "GetDataColumn24"
        Me.GetDataColumn25.Name = "GetDataColumn25"
        Me.GetDataColumn26.Name = "GetDataColumn26"
        Me.GetDataColumn27.Name = "GetDataColumn27"
        Me.GetDataColumn28.Name = "GetDataColumn28"
        Me.GetDataColumn29.Name = "GetDataColumn29"
        Me.GetDataColumn30.Name = "GetDataColumn30"
        Me.GetDataColumn31.Name = "GetDataColumn31"
        Me.GetDataColumn32.Name = "GetDataColumn32"
        Me.GetDataColumn33.Name = "GetDataColumn33"
        Me.GetDataColumn34.Name = "GetDataColumn34"
        Me.GetDataColumn35.Name = "GetDataColumn35"
        Me.GetDataColumn36.Name = "GetDataColumn36"
        Me.GetDataColumn37.Name = "GetDataColumn37"
        Me.HeaderTextColumn.Name = "HeaderTextColumn"
        Me.FirstTextColumn.Name = "FirstTextColumn"
        Me.SecondTextColumn.Name = "SecondTextColumn"
        Me.ThirdTextColumn.Name = "ThirdTextColumn"
        Me.FourthTextColumn.Name = "FourthTextColumn"
        Me.FifthTextColumn.Name = "FifthTextColumn"
        Me.SixthTextColumn.Name = "SixthTextColumn"
        Me.SeventhTextColumn.Name = "SeventhTextColumn"
        Me.DragPanel.Name = "DragPanel"
        Me.HandlePanel.Name = "HandlePanel"
        Me.FilterTextBox.Name = "FilterTextBox"
        Me.CodeLabel2.Name = "CodeLabel2"
        Me.AddressLabel.Name = "AddressLabel"
        Me.BusinessNameTextBox.Name = "BusinessNameTextBox"
        Me.ManagerLabel.Name = "ManagerLabel"
        Me.ScrollPanel.Name = "ScrollPanel"
        Me.ConfirmButton4.Name = "ConfirmButton4"
        Me.CancelButton10.Name = "CancelButton10"
        Me.DealerComboBox2.Name = "DealerComboBox2"
        Me.LogoPictureBox5.Name = "LogoPictureBox5"
        Me.MainTabPage.Name = "MainTabPage"
        Me.TitleLabel8.Name = "TitleLabel8"
        Me.AssignCancelSecondsInput.Name = "AssignCancelSecondsInput"
        Me.SearchButton7.Name = "SearchButton7"
        Me.PrintButton7.Name = "PrintButton7"
        Me.ToolbarPanel4.Name = "ToolbarPanel4"
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.TaxCheckBox.Name = "TaxCheckBox"
        Me.DiscountCheckBox2.Name = "DiscountCheckBox2"
        Me.CodeLabel4.Name = "CodeLabel4"
        Me.FooterPanel4.Name = "FooterPanel4"
        Me.NameLabel5.Name = "NameLabel5"
        Me.BatchAssignCancelSecondsInput.Name = "BatchAssignCancelSecondsInput"
        Me.TotalLabel10.Name = "TotalLabel10"
        Me.ButtonPanel3.Name = "ButtonPanel3"
        Me.ResetButton4.Name = "ResetButton4"
        Me.DateLabel6.Name = "DateLabel6"
        Me.CloseButton10.Name = "CloseButton10"
        Me.ShowAllCheckBox.Name = "ShowAllCheckBox"
        Me.AssignCancelAllowedCheckBox.Name = "AssignCancelAllowedCheckBox"
        Me.SubtitleLabel4.Name = "SubtitleLabel4"
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.RemarkLabel.Name = "RemarkLabel"
        Me.ItemsGrid.Name = "ItemsGrid"
        Me.SelectColumn2.Name = "SelectColumn2"
        Me.HeaderLabel5.Name = "HeaderLabel5"
        Me.NoteLabel9.Name = "NoteLabel9"
        Me.CodeBox.Name = "CodeBox"
        Me.NameBox.Name = "NameBox"
        Me.RegionCombo.Name = "RegionCombo"
        Me.TypeCombo.Name = "TypeCombo"
        Me.QuantityInput8.Name = "QuantityInput8"
        Me.TotalLabel11.Name = "TotalLabel11"
        Me.GradeCombo.Name = "GradeCombo"
        Me.StatusCombo.Name = "StatusCombo"
        Me.SortCombo.Name = "SortCombo"
        Me.HintBox.Name = "HintBox"
        Me.MainTab.Name = "MainTab"
        Me.TopPanel.Name = "TopPanel"
        Me.PriceLabel3.Name = "PriceLabel3"
        Me.LevelCombo.Name = "LevelCombo"
        Me.BranchCombo.Name = "BranchCombo"
        Me.AddressBox.Name = "AddressBox"
        Me.YearCombo.Name = "YearCombo"
        Me.MemoBox.Name = "MemoBox"
        Me.LogoPicture5.Name = "LogoPicture5"
        Me.StampPicture.Name = "StampPicture"
        Me.SignaturePicture.Name = "SignaturePicture"
        Me.PhotoPicture.Name = "PhotoPicture"
        Me.DetailTab3.Name = "DetailTab3"
        Me.BottomPanel.Name = "BottomPanel"
        Me.ActiveCheck2.Name = "ActiveCheck2"
        Me.StatusLabel8.Name = "StatusLabel8"
        Me.SidePanel3.Name = "SidePanel3"
        Me.ConfirmButton2.Name = "ConfirmButton2"
        Me.DetailPanel5.Name = "DetailPanel5"
        Me.ActiveCheckBox12.Name = "ActiveCheckBox12"
        Me.CancelButton7.Name = "CancelButton7"
        Me.AmountNumberInput.Name = "AmountNumberInput"
        Me.NoteLabel5.Name = "NoteLabel5"
        Me.TaxCheckBox3.Name = "TaxCheckBox3"
        Me.ResetButton3.Name = "ResetButton3"
        Me.RateInput.Name = "RateInput"
        Me.QuantityInput5.Name = "QuantityInput5"
        Me.SearchButton10.Name = "SearchButton10"
        Me.StatusComboBox3.Name = "StatusComboBox3"
        Me.TypeSelectComboBox.Name = "TypeSelectComboBox"
        Me.RegionSelectComboBox.Name = "RegionSelectComboBox"
        Me.NameLabel4.Name = "NameLabel4"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.AddButton2.Name = "AddButton2"
        Me.DiscountInput2.Name = "DiscountInput2"
        Me.TotalInput.Name = "TotalInput"
        Me.BalanceInput.Name = "BalanceInput"
        Me.UnitLabel.Name = "UnitLabel"
        Me.PriceLabel2.Name = "PriceLabel2"
        Me.MemoLabel.Name = "MemoLabel"
        Me.ModifiedLabel.Name = "ModifiedLabel"
        Me.CountLabel8.Name = "CountLabel8"
        Me.ContentPanel3.Name = "ContentPanel3"
        Me.CheckBoxOne.Name = "CheckBoxOne"
        Me.CheckBoxTwo.Name = "CheckBoxTwo"
        Me.CheckBoxThree.Name = "CheckBoxThree"
        Me.CheckBoxFour.Name = "CheckBoxFour"
        Me.CheckBoxFive.Name = "CheckBoxFive"
        Me.CheckBoxSix.Name = "CheckBoxSix"
        Me.CheckBoxSeven.Name = "CheckBoxSeven"
        Me.CheckBoxEight.Name = "CheckBoxEight"
        Me.BatchAssignCancelAllowedCheckBox.Name = "BatchAssignCancelAllowedCheckBox"
        Me.CheckBoxTen.Name = "CheckBoxTen"
        Me.CheckBoxEleven.Name = "CheckBoxEleven"
        Me.NoteLabel4.Name = "NoteLabel4"
        Me.CheckBoxTwelve.Name = "CheckBoxTwelve"
        Me.CloseButton4.Name = "CloseButton4"
        Me.CheckBoxThirteen.Name = "CheckBoxThirteen"
        Me.CheckBoxFourteen.Name = "CheckBoxFourteen"
        Me.CheckBoxFifteen.Name = "CheckBoxFifteen"
        Me.dealerGrid4.Name = "dealerGrid4"
        Me.mainPanel2.Name = "mainPanel2"
        Me.filterCombo.Name = "filterCombo"
        Me.okButton.Name = "okButton"
        Me.listGrid.Name = "listGrid"
        Me.summaryGrid.Name = "summaryGrid"
        Me.accountGrid.Name = "accountGrid"
        Me.dealerLabel.Name = "dealerLabel"
        Me.amountLabel3.Name = "amountLabel3"
        Me.footerPanel2.Name = "footerPanel2"
        Me.ActionButton01.Name = "ActionButton01"
        Me.ActionButton02.Name = "ActionButton02"
        Me.ActionButton03.Name = "ActionButton03"
        Me.ActionButton04.Name = "ActionButton04"
        Me.ActionButton05.Name = "ActionButton05"
        Me.ActionButton06.Name = "ActionButton06"
        Me.ActionButton07.Name = "ActionButton07"
        Me.ActionButton08.Name = "ActionButton08"
        Me.ActionButton09.Name = "ActionButton09"
        Me.ActionButton11.Name = "ActionButton11"
        Me.ActionButton122.Name = "ActionButton122"
        Me.ActionButton132.Name = "ActionButton132"
        Me.ActionButton16.Name = "ActionButton16"
        Me.ActionButton17.Name = "ActionButton17"
        Me.ActionButton18.Name = "ActionButton18"
        Me.ActionButton192.Name = "ActionButton192"
        Me.ActionButton21.Name = "ActionButton21"
        Me.ActionButton22.Name = "ActionButton22"
        Me.ActionButton23.Name = "ActionButton23"
        Me.subtitleLabel5.Name = "subtitleLabel5"
        Me.footerLabel3.Name = "footerLabel3"
        Me.detailLabel3.Name = "detailLabel3"
        Me.noteLabel8.Name = "noteLabel8"
        Me.statusLabel17.Name = "statusLabel17"
        Me.valueLabel3.Name = "valueLabel3"
        Me.amountLabel4.Name = "amountLabel4"
        Me.saveButton17.Name = "saveButton17"
        Me.deleteButton2.Name = "deleteButton2"
        Me.dateLabel5.Name = "dateLabel5"
        Me.codeLabel7.Name = "codeLabel7"
        Me.nameLabel7.Name = "nameLabel7"
        Me.phoneLabel4.Name = "phoneLabel4"
        Me.regionLabel2.Name = "regionLabel2"
        Me.resetButton5.Name = "resetButton5"
        Me.countLabel4.Name = "countLabel4"
        Me.legacyLabel.Name = "legacyLabel"
        Me.searchButton12.Name = "searchButton12"
        Me.closeButton8.Name = "closeButton8"
        Me.nameColumn7.Name = "nameColumn7"
        Me.codeColumn3.Name = "codeColumn3"
        Me.phoneColumn4.Name = "phoneColumn4"
        Me.addressColumn3.Name = "addressColumn3"
        Me.regionColumn2.Name = "regionColumn2"
        Me.statusColumn2.Name = "statusColumn2"
        Me.dateColumn3.Name = "dateColumn3"
        Me.remarkColumn.Name = "remarkColumn"
        Me.exportButton3.Name = "exportButton3"
        Me.mainGrid.Name = "mainGrid"
        Me.firstPicture.Name = "firstPicture"
        Me.secondPicture.Name = "secondPicture"
        Me.thirdPicture.Name = "thirdPicture"
        Me.fourthPicture.Name = "fourthPicture"
        Me.fifthPicture.Name = "fifthPicture"
        Me.sixthPicture.Name = "sixthPicture"
        Me.seventhPicture.Name = "seventhPicture"
        Me.statusLabel10.Name = "statusLabel10"
        Me.eighthPicture.Name = "eighthPicture"
        Me.ninthPicture.Name = "ninthPicture"
        Me.titleTLabel.Name = "titleTLabel"
        Me.confirmPicture.Name = "confirmPicture"
        Me.nameLabel3.Name = "nameLabel3"
        Me.saveButton7.Name = "saveButton7"
        Me.addressLabel4.Name = "addressLabel4"
        Me.categoryComboBox.Name = "categoryComboBox"
        Me.quantityInput9.Name = "quantityInput9"
        Me.priceInput3.Name = "priceInput3"
        Me.statusComboBox2.Name = "statusComboBox2"
        Me.codeLabel5.Name = "codeLabel5"
        Me.remarksTextBox2.Name = "remarksTextBox2"
        Me.TentativeAssignTimeInput.Name = "TentativeAssignTimeInput"
        Me.panelHeader.Name = "panelHeader"
        Me.checkBoxActive.Name = "checkBoxActive"
        Me.panelContent.Name = "panelContent"
        Me.comboBoxAgency.Name = "comboBoxAgency"
        Me.buttonSearch.Name = "buttonSearch"
        Me.checkBoxAll.Name = "checkBoxAll"
        Me.labelTitle.Name = "labelTitle"
        Me.numberInputAmount.Name = "numberInputAmount"
        Me.textBoxName.Name = "textBoxName"
        Me.textBoxCode.Name = "textBoxCode"
        Me.textBoxPhone.Name = "textBoxPhone"
        Me.textBoxAddress.Name = "textBoxAddress"
        Me.textBoxEmail.Name = "textBoxEmail"
        Me.textBoxRemark.Name = "textBoxRemark"
        Me.textBoxOwner.Name = "textBoxOwner"
        Me.maskedTextBoxDate.Name = "maskedTextBoxDate"
        Me.maskedTextBoxAccount.Name = "maskedTextBoxAccount"
        Me.buttonCancel.Name = "buttonCancel"
        Me.comboBoxRegion.Name = "comboBoxRegion"
        Me.labelStatus.Name = "labelStatus"
        Me.labelCaption.Name = "labelCaption"
        Me.labelCount.Name = "labelCount"
        Me.labelDate.Name = "labelDate"
        Me.checkBoxVisible.Name = "checkBoxVisible"
        Me.labelHint.Name = "labelHint"
        Me.labelError.Name = "labelError"
        Me.labelTotal.Name = "labelTotal"
        Me.labelSummary.Name = "labelSummary"
        Me.gridResults.Name = "gridResults"
        Me.columnSelect.Name = "columnSelect"
        Me.textBoxSearch.Name = "textBoxSearch"
        Me.pictureBoxLogo.Name = "pictureBoxLogo"
        Me.pictureBoxPreview.Name = "pictureBoxPreview"
        Me.firstTextBox.Name = "firstTextBox"
        Me.residentNumberTextBox.Name = "residentNumberTextBox"
        Me.thirdTextBox.Name = "thirdTextBox"
        Me.confirmCheckBox.Name = "confirmCheckBox"
        Me.mainGroupBox.Name = "mainGroupBox"
        Me.secondCheckBox.Name = "secondCheckBox"
        Me.thirdCheckBox.Name = "thirdCheckBox"
        Me.outerPanel.Name = "outerPanel"
        Me.firstTabPage.Name = "firstTabPage"
        Me.firstComboBox.Name = "firstComboBox"
        Me.virtualAccountHistoryButton.Name = "virtualAccountHistoryButton"
        Me.showPanelCheckBox.Name = "showPanelCheckBox"
        Me.fourthTextBox.Name = "fourthTextBox"
        Me.fifthTextBox.Name = "fifthTextBox"
        Me.fifthCheckBox.Name = "fifthCheckBox"
        Me.secondComboBox.Name = "secondComboBox"
        Me.sixthCheckBox.Name = "sixthCheckBox"
        Me.fourthPanel.Name = "fourthPanel"
        Me.titleLabel6.Name = "titleLabel6"
        Me.closeButton5.Name = "closeButton5"
        Me.phoneColumn.Name = "phoneColumn"
        Me.settingsTab.Name = "settingsTab"
        Me.settingsPanel.Name = "settingsPanel"
        Me.activeCheckBox4.Name = "activeCheckBox4"
        Me.memoTextBox.Name = "memoTextBox"
        Me.rateColumn.Name = "rateColumn"
        Me.regionColumn.Name = "regionColumn"
        Me.addressColumn.Name = "addressColumn"
        Me.statusColumn.Name = "statusColumn"
        Me.dateColumn.Name = "dateColumn"
        Me.levelColumn.Name = "levelColumn"
        Me.limitColumn.Name = "limitColumn"
        Me.balanceColumn.Name = "balanceColumn"
        Me.ownerColumn.Name = "ownerColumn"
        Me.lastUpdateColumn.Name = "lastUpdateColumn"
        Me.primaryButton.Name = "primaryButton"
        Me.mainPanel3.Name = "mainPanel3"
        Me.titleLabel7.Name = "titleLabel7"
        Me.secondaryButton.Name = "secondaryButton"
        Me.searchTextBox3.Name = "searchTextBox3"
        Me.sidePanel.Name = "sidePanel"
        Me.cancelButton5.Name = "cancelButton5"
        Me.dataGrid.Name = "dataGrid"
        Me.saveButton5.Name = "saveButton5"
        Me.statusLabel5.Name = "statusLabel5"
        Me.nameHintBox.Name = "nameHintBox"
        Me.activeCheckBox5.Name = "activeCheckBox5"
        Me.printMenuItem2.Name = "printMenuItem2"
        Me.footerPanel3.Name = "footerPanel3"
        Me.autoSaveCheckBox.Name = "autoSaveCheckBox"
        Me.filterPanel3.Name = "filterPanel3"
        Me.optionAllRadio.Name = "optionAllRadio"
        Me.optionActiveRadio.Name = "optionActiveRadio"
        Me.chartPanel.Name = "chartPanel"
        Me.quantityInput2.Name = "quantityInput2"
        Me.searchHintBox.Name = "searchHintBox"
        Me.applyButton2.Name = "applyButton2"
        Me.TitleLabel9.Name = "TitleLabel9"
        Me.SubtitleLabel2.Name = "SubtitleLabel2"
        Me.LogoPictureBox3.Name = "LogoPictureBox3"
        Me.NoticeLabel3.Name = "NoticeLabel3"
        Me.SaveButton15.Name = "SaveButton15"
        Me.CancelButton11.Name = "CancelButton11"
        Me.EnableAlertCheckBox.Name = "EnableAlertCheckBox"
        Me.CodeColumn6.Name = "CodeColumn6"
        Me.NameColumn5.Name = "NameColumn5"
        Me.PhoneColumn5.Name = "PhoneColumn5"
        Me.EmailColumn.Name = "EmailColumn"
        Me.RemarkColumn4.Name = "RemarkColumn4"
        Me.GridPanel2.Name = "GridPanel2"
        Me.DateLabel4.Name = "DateLabel4"
        Me.SearchTextBox5.Name = "SearchTextBox5"
        Me.CountLabel9.Name = "CountLabel9"
        Me.PhoneMaskBox.Name = "PhoneMaskBox"
        Me.ActiveCheckBox9.Name = "ActiveCheckBox9"
        Me.ResetButton8.Name = "ResetButton8"
        Me.TotalLabel6.Name = "TotalLabel6"
        Me.DetailPanel6.Name = "DetailPanel6"
        Me.StatusLabel13.Name = "StatusLabel13"
        Me.ReadOnlyCheckBox3.Name = "ReadOnlyCheckBox3"
        Me.ExportCheckBox2.Name = "ExportCheckBox2"
        Me.PrintCheckBox2.Name = "PrintCheckBox2"
        Me.MonthlyCheckBox.Name = "MonthlyCheckBox"
        Me.WeeklyCheckBox.Name = "WeeklyCheckBox"
        Me.TaxCheckBox4.Name = "TaxCheckBox4"
        Me.DiscountCheckBox.Name = "DiscountCheckBox"
        Me.ApprovedCheckBox2.Name = "ApprovedCheckBox2"
        Me.FirstButton.Name = "FirstButton"
        Me.FirstLabel.Name = "FirstLabel"
        Me.OptionCheckBox.Name = "OptionCheckBox"
        Me.SecondButton.Name = "SecondButton"
        Me.FirstMaskedTextBox.Name = "FirstMaskedTextBox"
        Me.ItemComboBox.Name = "ItemComboBox"
        Me.SecondMaskedTextBox.Name = "SecondMaskedTextBox"
        Me.SecondLabel.Name = "SecondLabel"
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdMaskedTextBox.Name = "ThirdMaskedTextBox"
        Me.FourthLabel.Name = "FourthLabel"
        Me.ThirdButton.Name = "ThirdButton"
        Me.FourthMaskedTextBox.Name = "FourthMaskedTextBox"
        Me.FifthMaskedTextBox.Name = "FifthMaskedTextBox"
        Me.FifthLabel.Name = "FifthLabel"
        Me.FirstPanel.Name = "FirstPanel"
        Me.SixthLabel.Name = "SixthLabel"
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.EighthLabel.Name = "EighthLabel"
        Me.NinthLabel.Name = "NinthLabel"
        Me.TenthLabel.Name = "TenthLabel"
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.TwelfthLabel.Name = "TwelfthLabel"
        Me.ThirteenthLabel.Name = "ThirteenthLabel"
        Me.FourteenthLabel.Name = "FourteenthLabel"
        Me.SecondPanel.Name = "SecondPanel"
        Me.ThirdPanel.Name = "ThirdPanel"
        Me.MainRichTextBox.Name = "MainRichTextBox"
        Me.FifteenthLabel.Name = "FifteenthLabel"
        Me.FourthButton.Name = "FourthButton"
        Me.saveFeeLimitButton.Name = "saveFeeLimitButton"
        Me.quantityLabel2.Name = "quantityLabel2"
        Me.nameColumn2.Name = "nameColumn2"
        Me.enabledColumn.Name = "enabledColumn"
        Me.visibleColumn.Name = "visibleColumn"
        Me.lockColumn.Name = "lockColumn"
        Me.autoCheckBox.Name = "autoCheckBox"
        Me.printCheckBox.Name = "printCheckBox"
        Me.bannerAdSettingsButton.Name = "bannerAdSettingsButton"
        Me.shopGrid.Name = "shopGrid"
        Me.checkColumn.Name = "checkColumn"
        Me.codeColumn2.Name = "codeColumn2"
        Me.quantityColumn.Name = "quantityColumn"
        Me.environmentSettingsButton.Name = "environmentSettingsButton"
        Me.markCheckBox.Name = "markCheckBox"
        Me.stockLabel.Name = "stockLabel"
        Me.totalLabel4.Name = "totalLabel4"
        Me.detailTab2.Name = "detailTab2"
        Me.statisticsButton.Name = "statisticsButton"
        Me.barcodePicture.Name = "barcodePicture"
        Me.dgv_휴대폰검색.Name = "dgv_휴대폰검색"
        Me.lb_휴대폰검색settingBtn.Name = "lb_휴대폰검색settingBtn"
        Me.lb_휴대폰검색setting.Name = "lb_휴대폰검색setting"
        Me.btn_좌표열기.Name = "btn_좌표열기"
        Me.btn_좌표입력.Name = "btn_좌표입력"
        Me.dgv_마커조회.Name = "dgv_마커조회"
        Me.dgv_통계.Name = "dgv_통계"
        Me.dgv_내용.Name = "dgv_내용"
        Me.dgc_순번.Name = "dgc_순번"
        Me.dgc_대리점ID.Name = "dgc_대리점ID"
        Me.dgc_단말기종류.Name = "dgc_단말기종류"
        Me.dgc_수신일시.Name = "dgc_수신일시"
        Me.dgc_단말기ID.Name = "dgc_단말기ID"
        Me.dgc_수신내용.Name = "dgc_수신내용"
        Me.dgc_SIM번호.Name = "dgc_SIM번호"
        Me.dgc_호기종류.Name = "dgc_호기종류"
        Me.Dgc_주행속도.Name = "Dgc_주행속도"
        Me.dgc_주행방향.Name = "dgc_주행방향"
        Me.dgc_위도.Name = "dgc_위도"
        Me.dgc_경도.Name = "dgc_경도"
        Me.dgc_마커아이콘.Name = "dgc_마커아이콘"
        Me.dgc_부착주소.Name = "dgc_부착주소"
        Me.dgc_출하처.Name = "dgc_출하처"
        Me.dgc_렌탈유무.Name = "dgc_렌탈유무"
        Me.dgc_렌탈만기.Name = "dgc_렌탈만기"
        Me.dgc_렌탈일수.Name = "dgc_렌탈일수"
        Me.dgc_나머지할부금.Name = "dgc_나머지할부금"
        Me.dgc_할부전환.Name = "dgc_할부전환"
        Me.dgc_사용제한횟수.Name = "dgc_사용제한횟수"
        Me.dgc_누적출하횟수.Name = "dgc_누적출하횟수"
        Me.dgc_평생사용유무.Name = "dgc_평생사용유무"
        Me.lb_마지막정보.Name = "lb_마지막정보"
        Me.lb_내차량.Name = "lb_내차량"
        Me.lb_마커정보.Name = "lb_마커정보"
        Me.lb_건수.Name = "lb_건수"
        Me.lb_안내.Name = "lb_안내"
        Me.CheckBoxA.Name = "CheckBoxA"
        Me.CheckBoxB.Name = "CheckBoxB"
        Me.TabPageA.Name = "TabPageA"
        Me.PanelA.Name = "PanelA"
        Me.ButtonA.Name = "ButtonA"
        Me.DataGridViewA.Name = "DataGridViewA"
        Me.LabelA.Name = "LabelA"
        Me.PanelB.Name = "PanelB"
        Me.CheckBoxC.Name = "CheckBoxC"
        Me.ButtonB.Name = "ButtonB"
        Me.CheckBoxD.Name = "CheckBoxD"
        Me.CheckBoxE.Name = "CheckBoxE"
        Me.CheckBoxF.Name = "CheckBoxF"
        Me.CheckBoxG.Name = "CheckBoxG"
        Me.CheckBoxH.Name = "CheckBoxH"
        Me.CheckBoxI.Name = "CheckBoxI"
        Me.CheckBoxJ.Name = "CheckBoxJ"
        Me.CheckBoxK.Name = "CheckBoxK"
        Me.CheckBoxL.Name = "CheckBoxL"
        Me.LabelB.Name = "LabelB"
        Me.TabPageB.Name = "TabPageB"
        Me.LabelC.Name = "LabelC"
        Me.LabelD.Name = "LabelD"
        Me.CheckBoxM.Name = "CheckBoxM"
        Me.CheckBoxN.Name = "CheckBoxN"
        Me.LabelE.Name = "LabelE"
        Me.TextBoxA.Name = "TextBoxA"
        Me.LabelF.Name = "LabelF"
        Me.LabelG.Name = "LabelG"
        Me.LabelH.Name = "LabelH"
        Me.ComboBoxA.Name = "ComboBoxA"
        Me.LabelI.Name = "LabelI"
        Me.ButtonC.Name = "ButtonC"
        Me.ButtonD.Name = "ButtonD"
        Me.ButtonE.Name = "ButtonE"
        Me.LabelJ.Name = "LabelJ"
        Me.LabelK.Name = "LabelK"
        Me.LabelL.Name = "LabelL"
        Me.LabelM.Name = "LabelM"
        Me.LabelN.Name = "LabelN"
        Me.statusLabel4.Name = "statusLabel4"
        Me.titleLabel4.Name = "titleLabel4"
        Me.searchTextBox.Name = "searchTextBox"
        Me.toolbarPanel2.Name = "toolbarPanel2"
        Me.saveButton2.Name = "saveButton2"
        Me.activeCheckBox2.Name = "activeCheckBox2"
        Me.quantityUpDown.Name = "quantityUpDown"
        Me.dealerComboBox.Name = "dealerComboBox"
        Me.nameTextBox2.Name = "nameTextBox2"
        Me.nameLabel.Name = "nameLabel"
        Me.codeLabel.Name = "codeLabel"
        Me.cancelButton3.Name = "cancelButton3"
        Me.codeTextBox.Name = "codeTextBox"
        Me.regionComboBox2.Name = "regionComboBox2"
        Me.searchButton4.Name = "searchButton4"
        Me.closeButton.Name = "closeButton"
        Me.descriptionLabel.Name = "descriptionLabel"
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.exportMenuItem2.Name = "exportMenuItem2"
        Me.printMenuItem.Name = "printMenuItem"
        Me.logoPictureBox.Name = "logoPictureBox"
        Me.footerPanel.Name = "footerPanel"
        Me.helpPictureBox.Name = "helpPictureBox"
        Me.refreshPictureBox.Name = "refreshPictureBox"
        Me.printPictureBox.Name = "printPictureBox"
        Me.closePictureBox.Name = "closePictureBox"
        Me.searchPictureBox2.Name = "searchPictureBox2"
        Me.gridPanel.Name = "gridPanel"
        Me.dealerGrid.Name = "dealerGrid"
        Me.emptyLabel.Name = "emptyLabel"
        Me.showInactiveCheckBox.Name = "showInactiveCheckBox"
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox10.Name = "PictureBox10"
        Me.Panel3.Name = "Panel3"
        Me.CheckBox4.Name = "CheckBox4"
        Me.Panel17.Name = "Panel17"
        Me.Panel18.Name = "Panel18"
        Me.Button1.Name = "Button1"
        Me.GroupBox1.Name = "GroupBox1"
        Me.CheckBox2.Name = "CheckBox2"
        Me.Panel28.Name = "Panel28"
        Me.GroupBox10.Name = "GroupBox10"
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox12.Name = "CheckBox12"
        Me.Button8.Name = "Button8"
        Me.Button10.Name = "Button10"
        Me.GroupBox13.Name = "GroupBox13"
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox8.Name = "TextBox8"
        Me.Label10.Name = "Label10"
        Me.Label14.Name = "Label14"
        Me.Panel4.Name = "Panel4"
        Me.Button13.Name = "Button13"
        Me.GroupBox9.Name = "GroupBox9"
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox1.Name = "CheckBox1"
        Me.agreeCheck.Name = "agreeCheck"
        Me.NumberInput13.Name = "NumberInput13"
        Me.Panel2.Name = "Panel2"
        Me.Button12.Name = "Button12"
        Me.Label111.Name = "Label111"
        Me.NumberInput2.Name = "NumberInput2"
        Me.CheckBox3.Name = "CheckBox3"
        Me.ComboBox15.Name = "ComboBox15"
        Me.Button22.Name = "Button22"
        Me.Label25.Name = "Label25"
        Me.NumberInput32.Name = "NumberInput32"
        Me.Panel5.Name = "Panel5"
        Me.CheckBox6.Name = "CheckBox6"
        Me.Label3.Name = "Label3"
        Me.Label4.Name = "Label4"
        Me.Button32.Name = "Button32"
        Me.Panel6.Name = "Panel6"
        Me.CheckBox102.Name = "CheckBox102"
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.Button4.Name = "Button4"
        Me.ComboBox22.Name = "ComboBox22"
        Me.Button5.Name = "Button5"
        Me.Label53.Name = "Label53"
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox6.Name = "TextBox6"
        Me.ProductGrid.Name = "ProductGrid"
        Me.SearchPanel.Name = "SearchPanel"
        Me.ButtonPanel2.Name = "ButtonPanel2"
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.DetailPanel.Name = "DetailPanel"
        Me.NameTextBox5.Name = "NameTextBox5"
        Me.CodeTextBox2.Name = "CodeTextBox2"
        Me.MemberPhoneTextBox.Name = "MemberPhoneTextBox"
        Me.MemberIdTextBox.Name = "MemberIdTextBox"
        Me.AgencyGrid.Name = "AgencyGrid"
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SelectColumn.Name = "SelectColumn"
        Me.NameColumn.Name = "NameColumn"
        Me.CodeColumn.Name = "CodeColumn"
        Me.SetLogoPicture4.Name = "SetLogoPicture4"
        Me.GetCaptionLabel.Name = "GetCaptionLabel"
        Me.GetSearchButton11.Name = "GetSearchButton11"
        Me.GetSaveButton9.Name = "GetSaveButton9"
        Me.GetDealerGrid5.Name = "GetDealerGrid5"
        Me.GetDetailGrid.Name = "GetDetailGrid"
        Me.GetDealerNameColumn2.Name = "GetDealerNameColumn2"
        Me.GetDealerCodeColumn.Name = "GetDealerCodeColumn"
        Me.GetPhoneColumn3.Name = "GetPhoneColumn3"
        Me.GetAddressColumn5.Name = "GetAddressColumn5"
        Me.GetRemarkColumn3.Name = "GetRemarkColumn3"
        Me.GetAddButton3.Name = "GetAddButton3"
        Me.SetDeleteButton.Name = "SetDeleteButton"
        Me.GetEditButton.Name = "GetEditButton"
        Me.GetRefreshButton4.Name = "GetRefreshButton4"
        Me.GetActiveCheckBox2.Name = "GetActiveCheckBox2"
        Me.GetAutoCheckBox2.Name = "GetAutoCheckBox2"
        Me.GetPrintCheckBox3.Name = "GetPrintCheckBox3"
        Me.GetExportCheckBox.Name = "GetExportCheckBox"
        Me.GetFilterCheckBox2.Name = "GetFilterCheckBox2"
        Me.GetSelectAllCheckBox3.Name = "GetSelectAllCheckBox3"
        Me.GetCloseButton7.Name = "GetCloseButton7"
        Me.GetSubmitButton.Name = "GetSubmitButton"
        Me.GetCancelButton5.Name = "GetCancelButton5"
        Me.GetLockCheckBox.Name = "GetLockCheckBox"
        Me.GetStatusLabel2.Name = "GetStatusLabel2"
        Me.GetSearchTextBox4.Name = "GetSearchTextBox4"
        Me.GetCountLabel4.Name = "GetCountLabel4"
        Me.GetNewButton.Name = "GetNewButton"
        Me.GetPrintButton3.Name = "GetPrintButton3"
        Me.GetHelpButton.Name = "GetHelpButton"
        Me.GetButtonPanel4.Name = "GetButtonPanel4"
        Me.GetChartPanel.Name = "GetChartPanel"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.ComboBox1.Name = "ComboBox1"
        Me.Label15.Name = "Label15"
        Me.Label24.Name = "Label24"
        Me.Label35.Name = "Label35"
        Me.Label45.Name = "Label45"
        Me.Label54.Name = "Label54"
        Me.Label6.Name = "Label6"
        Me.Label7.Name = "Label7"
        Me.Panel1.Name = "Panel1"
        Me.Button2.Name = "Button2"
        Me.Panel23.Name = "Panel23"
        Me.NumberInput12.Name = "NumberInput12"
        Me.NumberInput23.Name = "NumberInput23"
        Me.NumberInput3.Name = "NumberInput3"
        Me.NumberInput4.Name = "NumberInput4"
        Me.NumberInput5.Name = "NumberInput5"
        Me.NumberInput6.Name = "NumberInput6"
        Me.Button3.Name = "Button3"
        Me.Label8.Name = "Label8"
        Me.Label9.Name = "Label9"
        Me.Label112.Name = "Label112"
        Me.Label122.Name = "Label122"
        Me.Label132.Name = "Label132"
        Me.Label142.Name = "Label142"
        Me.Panel32.Name = "Panel32"
        Me.NumberInput7.Name = "NumberInput7"
        Me.NumberInput8.Name = "NumberInput8"
        Me.NumberInput9.Name = "NumberInput9"
        Me.Label153.Name = "Label153"
        Me.Label16.Name = "Label16"
        Me.Label17.Name = "Label17"
        Me.Label18.Name = "Label18"
        Me.Label20.Name = "Label20"
        Me.Button42.Name = "Button42"
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox13.Name = "CheckBox13"
        Me.Panel13.Name = "Panel13"
        Me.Label12.Name = "Label12"
        Me.Label22.Name = "Label22"
        Me.ComboBox13.Name = "ComboBox13"
        Me.Label33.Name = "Label33"
        Me.Label44.Name = "Label44"
        Me.ComboBox2.Name = "ComboBox2"
        Me.Label52.Name = "Label52"
        Me.Label62.Name = "Label62"
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox62.Name = "TextBox62"
        Me.Label72.Name = "Label72"
        Me.Label82.Name = "Label82"
        Me.Label11.Name = "Label11"
        Me.Label123.Name = "Label123"
        Me.Label13.Name = "Label13"
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.Label152.Name = "Label152"
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.MaskedTextBox12.Name = "MaskedTextBox12"
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox4.Name = "ComboBox4"
        Me.Label172.Name = "Label172"
        Me.Label182.Name = "Label182"
        Me.Label192.Name = "Label192"
        Me.Label202.Name = "Label202"
        Me.TextBox7.Name = "TextBox7"
        Me.Label21.Name = "Label21"
        Me.lbl_listview_worker_name.Name = "lbl_listview_worker_name"
        Me.txt_listview_worker_depth3_regcode.Name = "txt_listview_worker_depth3_regcode"
        Me.lbl_search_field_sampleid_1.Name = "lbl_search_field_sampleid_1"
        Me.lbl_search_field_dealer_sampleid.Name = "lbl_search_field_dealer_sampleid"
        Me.txt_sampleid_field.Name = "txt_sampleid_field"
        Me.lbl_dealer_sampleid_field.Name = "lbl_dealer_sampleid_field"
        Me.txt_dealer_sampleid_field.Name = "txt_dealer_sampleid_field"
        Me.txt_search_address_name.Name = "txt_search_address_name"
        Me.tabPage_spi.Name = "tabPage_spi"
        Me.btn_search_address_name.Name = "btn_search_address_name"
        Me.lbl_call_info.Name = "lbl_call_info"
        Me.cmb_search_add_name.Name = "cmb_search_add_name"
        Me.pnl_search_address_name.Name = "pnl_search_address_name"
        Me.btn_report_reg_id.Name = "btn_report_reg_id"
        Me.lbl_report_reg_id.Name = "lbl_report_reg_id"
        Me.pnl_report_reg_id.Name = "pnl_report_reg_id"
        Me.lbl_xray_save_date.Name = "lbl_xray_save_date"
        Me.lbl_xray_save_date_value.Name = "lbl_xray_save_date_value"
        Me.btn_xray_pre_save.Name = "btn_xray_pre_save"
        Me.lbl_cell_mem_5.Name = "lbl_cell_mem_5"
        Me.lbl_dealer_direct_pay.Name = "lbl_dealer_direct_pay"
        Me.lbl_dealer_inout.Name = "lbl_dealer_inout"
        Me.btn_dealer_direct_pay_show.Name = "btn_dealer_direct_pay_show"
        Me.lbl_x_sample_summary.Name = "lbl_x_sample_summary"
        Me.btn_dealer_inout_show.Name = "btn_dealer_inout_show"
        Me.pnl_xray_date_search.Name = "pnl_xray_date_search"
        Me.lbl_sample_summary.Name = "lbl_sample_summary"
        Me.pnl_sample_summary.Name = "pnl_sample_summary"
        Me.lbl_sample_search.Name = "lbl_sample_search"
        Me.num_sample_count.Name = "num_sample_count"
        Me.btn_sample_summary.Name = "btn_sample_summary"
        Me.lbl_x_total_sample_cnt.Name = "lbl_x_total_sample_cnt"
        Me.cmb_sample_search.Name = "cmb_sample_search"
        Me.lbl_x_sample_show_id.Name = "lbl_x_sample_show_id"
        Me.btn_sample_search.Name = "btn_sample_search"
        Me.txt_cost_month_add.Name = "txt_cost_month_add"
        Me.lbl_cost_month_add.Name = "lbl_cost_month_add"
        Me.txt_cost_deposit_discount.Name = "txt_cost_deposit_discount"
        Me.label_cost_deposit_discount.Name = "label_cost_deposit_discount"
        Me.checkBox_receipt.Name = "checkBox_receipt"
        Me.SubmitButton.Name = "SubmitButton"
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.HintLabel.Name = "HintLabel"
        Me.NoteLabel2.Name = "NoteLabel2"
        Me.DateLabel2.Name = "DateLabel2"
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ContentPanel2.Name = "ContentPanel2"
        Me.CountLabel3.Name = "CountLabel3"
        Me.DealerGrid3.Name = "DealerGrid3"
        Me.StockGrid.Name = "StockGrid"
        Me.OrderGrid.Name = "OrderGrid"
        Me.HistoryGrid2.Name = "HistoryGrid2"
        Me.SummaryGrid3.Name = "SummaryGrid3"
        Me.StatusLabel6.Name = "StatusLabel6"
        Me.DetailLabel.Name = "DetailLabel"
        Me.TotalLabel3.Name = "TotalLabel3"
        Me.DiscountUpDown.Name = "DiscountUpDown"
        Me.CodeMaskBox.Name = "CodeMaskBox"
        Me.ManagerLabel2.Name = "ManagerLabel2"
        Me.AddressLabel2.Name = "AddressLabel2"
        Me.PhoneLabel2.Name = "PhoneLabel2"
        Me.NameLabel2.Name = "NameLabel2"
        Me.NameTextBox3.Name = "NameTextBox3"
        Me.CodeLabel3.Name = "CodeLabel3"
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.CommentLabel.Name = "CommentLabel"
        Me.CommentTextBox.Name = "CommentTextBox"
        Me.ContactLabel.Name = "ContactLabel"
        Me.ContactTextBox.Name = "ContactTextBox"
        Me.FaxLabel.Name = "FaxLabel"
        Me.SortComboBox.Name = "SortComboBox"
        Me.ClosedCheckBox.Name = "ClosedCheckBox"
        Me.DefaultCheckBox2.Name = "DefaultCheckBox2"
        Me.SearchLabel.Name = "SearchLabel"
        Me.ResultLabel.Name = "ResultLabel"
        Me.lb_포지션버튼설명.Name = "lb_포지션버튼설명"
        Me.Panel14.Name = "Panel14"
        Me.Panel12.Name = "Panel12"
        Me.lb_a샤프닝.Name = "lb_a샤프닝"
        Me.Label209.Name = "Label209"
        Me.cb_우측수열.Name = "cb_우측수열"
        Me.dg_예약수정.Name = "dg_예약수정"
        Me.Label108.Name = "Label108"
        Me.lb_합계.Name = "lb_합계"
        Me.tp_명령어.Name = "tp_명령어"
        Me.btn_명령어실행.Name = "btn_명령어실행"
        Me.Label2.Name = "Label2"
        Me.pic_명령어.Name = "pic_명령어"
        Me.btn_초기화.Name = "btn_초기화"
        Me.pic_fla_문구설정.Name = "pic_fla_문구설정"
        Me.btn_cancel_cell경보.Name = "btn_cancel_cell경보"
        Me.btn_cancel_tray경보.Name = "btn_cancel_tray경보"
        Me.tp_상세.Name = "tp_상세"
        Me.tp_설정.Name = "tp_설정"
        Me.차이.Name = "차이"
        Me.btn_device_상세보기.Name = "btn_device_상세보기"
        Me.pic_출력.Name = "pic_출력"
        Me.pic_도움말.Name = "pic_도움말"
        Me.pic_종료.Name = "pic_종료"
        Me.Btn_상점충전.Name = "Btn_상점충전"
        Me.Btn_기사충전.Name = "Btn_기사충전"
        Me.Btn_이동정산등록.Name = "Btn_이동정산등록"
        Me.Btn_사용자관리.Name = "Btn_사용자관리"
        Me.Btn_부가세_일괄설정.Name = "Btn_부가세_일괄설정"
        Me.Btn_기사거부콜설정_2025.Name = "Btn_기사거부콜설정_2025"
        Me.Btn_도착시간설정_2025.Name = "Btn_도착시간설정_2025"
        Me.Btn_배달지역설정_2025.Name = "Btn_배달지역설정_2025"
        Me.Btn_거리요금설정_2025.Name = "Btn_거리요금설정_2025"
        Me.Btn_상점관리2025.Name = "Btn_상점관리2025"
        Me.Btn_상점_광고배너설정_2025.Name = "Btn_상점_광고배너설정_2025"
        Me.Button28.Name = "Button28"
        Me.Btn_상점설정복사.Name = "Btn_상점설정복사"
        Me.Btn_페널티설정.Name = "Btn_페널티설정"
        Me.Btn_기사콜거부설정.Name = "Btn_기사콜거부설정"
        Me.Btn_기사관리_2025.Name = "Btn_기사관리_2025"
        Me.dbg_대리점_읽어두기_2025.Name = "dbg_대리점_읽어두기_2025"
        Me.OptionBoxA.Name = "OptionBoxA"
        Me.OptionBoxB.Name = "OptionBoxB"
        Me.OptionBoxC.Name = "OptionBoxC"
        Me.OptionBoxD.Name = "OptionBoxD"
        Me.OptionBoxE.Name = "OptionBoxE"
        Me.ContentPanel4.Name = "ContentPanel4"
        Me.MainTabs.Name = "MainTabs"
        Me.FirstTabPage2.Name = "FirstTabPage2"
        Me.SecondTabPage.Name = "SecondTabPage"
        Me.ThirdTabPage.Name = "ThirdTabPage"
        Me.FourthTabPage.Name = "FourthTabPage"
        Me.SecondPanel2.Name = "SecondPanel2"
        Me.ThirdPanel2.Name = "ThirdPanel2"
        Me.CancelButton2.Name = "CancelButton2"
        Me.LogoPicture.Name = "LogoPicture"
        Me.HelpPicture.Name = "HelpPicture"
        Me.TitleLabel3.Name = "TitleLabel3"
        Me.RegionComboBox4.Name = "RegionComboBox4"
        Me.StatusLabel7.Name = "StatusLabel7"
        Me.InfoLabel2.Name = "InfoLabel2"
        Me.CloseButton6.Name = "CloseButton6"
        Me.TypeComboBox3.Name = "TypeComboBox3"
        Me.AmountInput5.Name = "AmountInput5"
        Me.StoreComboBox.Name = "StoreComboBox"
        Me.YearComboBox.Name = "YearComboBox"
        Me.TotalLabel8.Name = "TotalLabel8"
        Me.NoteLabel.Name = "NoteLabel"
        Me.VersionLabel.Name = "VersionLabel"
        Me.SaveButton3.Name = "SaveButton3"
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.InfoLabel.Name = "InfoLabel"
        Me.CloseButton3.Name = "CloseButton3"
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.LogoPicture2.Name = "LogoPicture2"
        Me.ThumbnailPicture.Name = "ThumbnailPicture"
        Me.BannerPicture.Name = "BannerPicture"
        Me.IconPicture.Name = "IconPicture"
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ShowDetailsCheck.Name = "ShowDetailsCheck"
        Me.DealerGrid2.Name = "DealerGrid2"
        Me.ProductGrid2.Name = "ProductGrid2"
        Me.TotalLabel.Name = "TotalLabel"
        Me.FilterPanel.Name = "FilterPanel"
        Me.ExportCheck.Name = "ExportCheck"
        Me.ToolbarPanel.Name = "ToolbarPanel"
        Me.PrintCheck.Name = "PrintCheck"
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SearchButton3.Name = "SearchButton3"
        Me.ResetButton.Name = "ResetButton"
        Me.RememberCheck.Name = "RememberCheck"
        Me.ApplyButton.Name = "ApplyButton"
        Me.regionComboBox5.Name = "regionComboBox5"
        Me.titleLabel2.Name = "titleLabel2"
        Me.resultsGrid.Name = "resultsGrid"
        Me.logoPictureBox2.Name = "logoPictureBox2"
        Me.headerPictureBox.Name = "headerPictureBox"
        Me.footerPictureBox.Name = "footerPictureBox"
        Me.arrowPictureBox.Name = "arrowPictureBox"
        Me.searchPictureBox.Name = "searchPictureBox"
        Me.printPictureBox2.Name = "printPictureBox2"
        Me.sealPictureBox.Name = "sealPictureBox"
        Me.checkPictureBox.Name = "checkPictureBox"
        Me.detailPanel2.Name = "detailPanel2"
        Me.itemLabel.Name = "itemLabel"
        Me.listPanel.Name = "listPanel"
        Me.enableCheckBox.Name = "enableCheckBox"
        Me.optionsPanel.Name = "optionsPanel"
        Me.activeCheckBox3.Name = "activeCheckBox3"
        Me.userLabel.Name = "userLabel"
        Me.defaultCheckBox.Name = "defaultCheckBox"
        Me.detailTab.Name = "detailTab"
        Me.saveButton4.Name = "saveButton4"
        Me.quantityLabel.Name = "quantityLabel"
        Me.quantityInput.Name = "quantityInput"
        Me.priceLabel.Name = "priceLabel"
        Me.CheckBox7.Name = "CheckBox7"
        Me.TextBox1.Name = "TextBox1"
        Me.Label1.Name = "Label1"
        Me.Label68.Name = "Label68"
        Me.Label179.Name = "Label179"
        Me.Label19.Name = "Label19"
        Me.CoolPanel3.Name = "CoolPanel3"
        Me.CoolPanel1.Name = "CoolPanel1"
        Me.CoolPanel2.Name = "CoolPanel2"
        Me.OkPictureBox.Name = "OkPictureBox"
        Me.Btn_Search.Name = "Btn_Search"
        Me.oneCoolStripMenuItem.Name = "oneCoolStripMenuItem"
        Me.Panel10.Name = "Panel10"
        Me.cool_Label1.Name = "cool_Label1"
        Me.cool_Label2.Name = "cool_Label2"
        Me.cool_Label3.Name = "cool_Label3"
        Me.cool_Label4.Name = "cool_Label4"
        Me.ImagePictureBox.Name = "ImagePictureBox"
        Me.separator1ToolStripMenuItem.Name = "separator1ToolStripMenuItem"
        Me.twoToolStripMenuItem.Name = "twoToolStripMenuItem"
        Me.threeToolStripMenuItem.Name = "threeToolStripMenuItem"
        Me.fourToolStripMenuItem.Name = "fourToolStripMenuItem"
        Me.allToolStripMenuItem.Name = "allToolStripMenuItem"
        Me.SpacerButton.Name = "SpacerButton"
        Me.cool_Label5.Name = "cool_Label5"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.Column47.Name = "Column47"
        Me.AmountInput.Name = "AmountInput"
        Me.FilterPanel2.Name = "FilterPanel2"
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.SearchButton.Name = "SearchButton"
        Me.ClearButton.Name = "ClearButton"
        Me.StatusLabel.Name = "StatusLabel"
        Me.EnabledCheckBox.Name = "EnabledCheckBox"
        Me.LimitUpDown.Name = "LimitUpDown"
        Me.OffsetUpDown.Name = "OffsetUpDown"
        Me.PageSizeUpDown.Name = "PageSizeUpDown"
        Me.CountLabel.Name = "CountLabel"
        Me.RateUpDown.Name = "RateUpDown"
        Me.DateLabel.Name = "DateLabel"
        Me.ShowDetailCheckBox.Name = "ShowDetailCheckBox"
        Me.PrintButton.Name = "PrintButton"
        Me.ContentPanel.Name = "ContentPanel"
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.EditMenuItem.Name = "EditMenuItem"
        Me.ViewMenuItem.Name = "ViewMenuItem"
        Me.ToolsMenuItem.Name = "ToolsMenuItem"
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.RefreshButton.Name = "RefreshButton"
        Me.DetailTabPage.Name = "DetailTabPage"
        Me.FooterLabel.Name = "FooterLabel"
        Me.titleLabel5.Name = "titleLabel5"
        Me.subtitleLabel.Name = "subtitleLabel"
        Me.dealerNameLabel.Name = "dealerNameLabel"
        Me.dealerCodeLabel.Name = "dealerCodeLabel"
        Me.searchTextBox2.Name = "searchTextBox2"
        Me.nameTextBox.Name = "nameTextBox"
        Me.regionComboBox.Name = "regionComboBox"
        Me.regionLabel.Name = "regionLabel"
        Me.statusComboBox.Name = "statusComboBox"
        Me.monthComboBox.Name = "monthComboBox"
        Me.typeComboBox.Name = "typeComboBox"
        Me.typeLabel.Name = "typeLabel"
        Me.exportButton.Name = "exportButton"
        Me.errorLabel2.Name = "errorLabel2"
        Me.remarksTextBox.Name = "remarksTextBox"
        Me.remarksHint.Name = "remarksHint"
        Me.remarksLabel.Name = "remarksLabel"
        Me.phoneLabel.Name = "phoneLabel"
        Me.emailLabel.Name = "emailLabel"
        Me.viewComboBox.Name = "viewComboBox"
        Me.viewLabel.Name = "viewLabel"
        Me.noticeLabel2.Name = "noticeLabel2"
        Me.showHiddenCheckBox.Name = "showHiddenCheckBox"
        Me.autoRefreshCheckBox.Name = "autoRefreshCheckBox"
        Me.selectAllCheckBox.Name = "selectAllCheckBox"
        Me.mainPanel.Name = "mainPanel"
        Me.SearchButton2.Name = "SearchButton2"
        Me.AddButton.Name = "AddButton"
        Me.EditButton.Name = "EditButton"
        Me.DeleteButton.Name = "DeleteButton"
        Me.SaveButton.Name = "SaveButton"
        Me.CancelButton.Name = "CancelButton"
        Me.RefreshButton2.Name = "RefreshButton2"
        Me.PrintButton2.Name = "PrintButton2"
        Me.ExportButton2.Name = "ExportButton2"
        Me.CloseButton2.Name = "CloseButton2"
        Me.NextButton.Name = "NextButton"
        Me.PreviousButton.Name = "PreviousButton"
        Me.GeneralTab.Name = "GeneralTab"
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ResetButton2.Name = "ResetButton2"
        Me.TitleLabel.Name = "TitleLabel"
        Me.MessageLabel.Name = "MessageLabel"
        Me.ItemGrid.Name = "ItemGrid"
        Me.DetailGrid.Name = "DetailGrid"
        Me.BackButton.Name = "BackButton"
        Me.DetailsTab.Name = "DetailsTab"
        Me.HeaderLabel2.Name = "HeaderLabel2"
        Me.FooterLabel2.Name = "FooterLabel2"
        Me.HelpButton.Name = "HelpButton"
        Me.HistoryTab.Name = "HistoryTab"
        Me.CountLabel2.Name = "CountLabel2"
        Me.DateLabel3.Name = "DateLabel3"
        Me.AmountLabel.Name = "AmountLabel"
        Me.TotalLabel2.Name = "TotalLabel2"
        Me.NoteLabel3.Name = "NoteLabel3"
        Me.SummaryGrid2.Name = "SummaryGrid2"
        Me.ExitButton.Name = "ExitButton"
        Me.PanelThree.Name = "PanelThree"
        Me.ComboBox14.Name = "ComboBox14"
        Me.TextBox13.Name = "TextBox13"
        Me.ComboBox23.Name = "ComboBox23"
        Me.SelectAllCheckBox2.Name = "SelectAllCheckBox2"
        Me.IconPictureBox.Name = "IconPictureBox"
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.Label92.Name = "Label92"
        Me.PhotoPictureBox.Name = "PhotoPictureBox"
        Me.BannerPictureBox.Name = "BannerPictureBox"
        Me.AutoSaveCheckBox2.Name = "AutoSaveCheckBox2"
        Me.HighlightCheckBox.Name = "HighlightCheckBox"
        Me.EventedTextBox.Name = "EventedTextBox"
        Me.HintTextBox.Name = "HintTextBox"
        Me.SidePanel4.Name = "SidePanel4"
        Me.AutoCheckBox3.Name = "AutoCheckBox3"
        Me.CheckBox32.Name = "CheckBox32"
        Me.ComboBox6.Name = "ComboBox6"
        Me.rdo_wifi자동로그인사용.Name = "rdo_wifi자동로그인사용"
        Me.StatusCheckBox.Name = "StatusCheckBox"
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SecondPictureBox.Name = "SecondPictureBox"
        Me.OptionOneCheckBox.Name = "OptionOneCheckBox"
        Me.MenuItem1.Name = "MenuItem1"
        Me.InputTextBox.Name = "InputTextBox"
        Me.ActiveCheckBox10.Name = "ActiveCheckBox10"
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox32.Name = "ComboBox32"
        Me.BaseDateTextBox.Name = "BaseDateTextBox"
        Me.ValueLabel2.Name = "ValueLabel2"
        Me.RefreshCheckBox.Name = "RefreshCheckBox"
        Me.HelpMenuItem2.Name = "HelpMenuItem2"
        Me.FourthCheckBox.Name = "FourthCheckBox"
        Me.FilterCheckBox.Name = "FilterCheckBox"
        Me.ExportCheckBox4.Name = "ExportCheckBox4"
        Me.ActiveCheckBox8.Name = "ActiveCheckBox8"
        Me.ActiveCheckBox7.Name = "ActiveCheckBox7"
        Me.pnl도움말보기.Name = "pnl도움말보기"
        Me.SidePanel2.Name = "SidePanel2"
        Me.ReportMenuItem.Name = "ReportMenuItem"
        Me.PrintMenuItem4.Name = "PrintMenuItem4"
        Me.Panel15.Name = "Panel15"
        Me.NumberInput22.Name = "NumberInput22"
        Me.ExitPictureBox.Name = "ExitPictureBox"
        Me.ExitMenuItem2.Name = "ExitMenuItem2"
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DateTextBox.Name = "DateTextBox"
        Me.txt대리점잔액보기.Name = "txt대리점잔액보기"
        Me.rdoCallConnectActionTime_second.Name = "rdoCallConnectActionTime_second"
        Me.picMaengjamControl.Name = "picMaengjamControl"
        Me.SettlementPanel.Name = "SettlementPanel"
        Me.PrintMenuItem3.Name = "PrintMenuItem3"
        Me.PenaltyPanel.Name = "PenaltyPanel"
        Me.HintLabel2.Name = "HintLabel2"
        Me.ExportMenuItem3.Name = "ExportMenuItem3"
        Me.ContextRemoveMenuItem.Name = "ContextRemoveMenuItem"
        Me.ContextAddMenuItem.Name = "ContextAddMenuItem"
        Me.BannerPictureBox2.Name = "BannerPictureBox2"
        Me.DistanceModeComboBox.Name = "DistanceModeComboBox"
        Me.txt대출관리_금액.Name = "txt대출관리_금액"
        Me.txt대출관리_CVC.Name = "txt대출관리_CVC"
        Me.SurchargePanel.Name = "SurchargePanel"
        Me.StartDateTextBoxControl.Name = "StartDateTextBoxControl"
        Me.YearMonthTextBox.Name = "YearMonthTextBox"
        Me.ThumbPictureBox.Name = "ThumbPictureBox"
        Me.SearchModeButton.Name = "SearchModeButton"
        Me.ModeComboBox.Name = "ModeComboBox"
        Me.MemberLabel.Name = "MemberLabel"
        Me.LimitAmountInput.Name = "LimitAmountInput"
        Me.Label5.Name = "Label5"
        Me.CenterPanel.Name = "CenterPanel"
        Me.ActiveCheckBox11.Name = "ActiveCheckBox11"
        Me.ConditionCheckBox.Name = "ConditionCheckBox"
        Me.AgencySelectPanelControl.Name = "AgencySelectPanelControl"
        Me.LB지연시간_상태.Name = "LB지연시간_상태"
        Me.gb_대리점관리_통계정보.Name = "gb_대리점관리_통계정보"
        Me.Opt_PushGet_NO.Name = "Opt_PushGet_NO"
        Me.OneTouchOffOption.Name = "OneTouchOffOption"
        Me.MS현재시간.Name = "MS현재시간"
        Me.lsp_간편배차.Name = "lsp_간편배차"
        Me.dtp_검색일자_시작_GRP_전표별.Name = "dtp_검색일자_시작_GRP_전표별"
        Me.dtp화면변환날짜Control.Name = "dtp화면변환날짜Control"
        Me.회원가입날자Control.Name = "회원가입날자Control"
        Me.콜정보기사등급_배송정보_혹은보여주기.Name = "콜정보기사등급_배송정보_혹은보여주기"
        Me.라벨_용량초과Control.Name = "라벨_용량초과Control"
        Me.pnl검색_통계많이늦게팝업Control.Name = "pnl검색_통계많이늦게팝업Control"
        Me.PanelMapBoxControl.Name = "PanelMapBoxControl"
        Me.pic상점별거리설정Control.Name = "pic상점별거리설정Control"
        Me.CheckedListBox_대리점CODE_리스트.Name = "CheckedListBox_대리점CODE_리스트"
        Me.picTab01.Name = "picTab01"
        Me.picTab02.Name = "picTab02"
        Me.picTab03.Name = "picTab03"
        Me.picTab04.Name = "picTab04"
        Me.picTab05.Name = "picTab05"
        Me.picTab06.Name = "picTab06"
        Me.picRotation1.Name = "picRotation1"
        Me.picRotation2.Name = "picRotation2"
        Me.picToggleOption.Name = "picToggleOption"
        Me.picLcd.Name = "picLcd"
        Me.picCounter.Name = "picCounter"
        Me.picOrderType.Name = "picOrderType"
        Me.picSoldOut.Name = "picSoldOut"
        Me.picNewProduct.Name = "picNewProduct"
        Me.picLogin.Name = "picLogin"
        Me.picLabelHighlight.Name = "picLabelHighlight"
        Me.pnlStatus1.Name = "pnlStatus1"
        Me.pnlStatus2.Name = "pnlStatus2"
        Me.pnlStatus3.Name = "pnlStatus3"
        Me.pnlStatus4.Name = "pnlStatus4"
        Me.pnlDelaySetting.Name = "pnlDelaySetting"
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Multiline = True
        ' DealerManagement/frm_0_0대리점관리자용.DispatchRuleCheckBoxes.Designer.vb
        Dim page1 As New System.Windows.Forms.TabPage()
        page1.Name = "page1"
        page1.Text = "DetailPanel3"
        Me.MainTabControl.TabPages.Add(page1)
        Dim flow1_2893 As New System.Windows.Forms.FlowLayoutPanel()
        flow1_2893.Dock = System.Windows.Forms.DockStyle.Fill
        flow1_2893.AutoScroll = True
        Me.DetailPanel3.Size = New System.Drawing.Size(1180, 640)
        Me.DetailPanel3.AutoScroll = True
        Me.DetailPanel3.Controls.Add(flow1_2893)
        page1.Controls.Add(Me.DetailPanel3)
        Me.HeaderLabel4.AutoSize = True
        flow1_2893.Controls.Add(Me.HeaderLabel4)
        Me.DealerLabel3.AutoSize = True
        flow1_2893.Controls.Add(Me.DealerLabel3)
        flow1_2893.Controls.Add(Me.AmountInput6)
        Me.ActiveCheckBox6.AutoSize = True
        flow1_2893.Controls.Add(Me.ActiveCheckBox6)
        Me.InactiveCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.InactiveCheckBox)
        Me.ApprovedCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.ApprovedCheckBox)
        flow1_2893.Controls.Add(Me.SaveButton6)
        Me.NoteLabel7.AutoSize = True
        flow1_2893.Controls.Add(Me.NoteLabel7)
        Me.EnabledCheckBox2.AutoSize = True
        flow1_2893.Controls.Add(Me.EnabledCheckBox2)
        Me.VisibleCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.VisibleCheckBox)
        flow1_2893.Controls.Add(Me.DealerComboBox4)
        Me.CountLabel7.AutoSize = True
        flow1_2893.Controls.Add(Me.CountLabel7)
        Me.ListPanel2.Size = New System.Drawing.Size(300, 150)
        flow1_2893.Controls.Add(Me.ListPanel2)
        flow1_2893.Controls.Add(Me.CancelButton12)
        Me.RememberCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.RememberCheckBox)
        Me.PrintCheckBox5.AutoSize = True
        flow1_2893.Controls.Add(Me.PrintCheckBox5)
        Me.ExportCheckBox3.AutoSize = True
        flow1_2893.Controls.Add(Me.ExportCheckBox3)
        Me.DiscountCheckBox3.AutoSize = True
        flow1_2893.Controls.Add(Me.DiscountCheckBox3)
        Me.TaxCheckBox2.AutoSize = True
        flow1_2893.Controls.Add(Me.TaxCheckBox2)
        Me.ReturnCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.ReturnCheckBox)
        Me.ContractCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.ContractCheckBox)
        Me.ShippingCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.ShippingCheckBox)
        Me.ReportCheckBox.AutoSize = True
        flow1_2893.Controls.Add(Me.ReportCheckBox)
        Me.TotalLabel12.AutoSize = True
        flow1_2893.Controls.Add(Me.TotalLabel12)
        flow1_2893.Controls.Add(Me.EditButton2)
        flow1_2893.Controls.Add(Me.SearchButton8)
        flow1_2893.Controls.Add(Me.PrintButton6)
        flow1_2893.Controls.Add(Me.RefreshButton3)
        Me.FooterPanel6.Size = New System.Drawing.Size(300, 150)
        flow1_2893.Controls.Add(Me.FooterPanel6)
        ' DealerManagement/frm_0_0대리점관리자용.SettingsActionButtons.Designer.vb
        Dim page2 As New System.Windows.Forms.TabPage()
        page2.Name = "page2"
        page2.Text = "AmountInput1"
        Me.MainTabControl.TabPages.Add(page2)
        Dim flow2_2955 As New System.Windows.Forms.FlowLayoutPanel()
        flow2_2955.Dock = System.Windows.Forms.DockStyle.Fill
        flow2_2955.AutoScroll = True
        page2.Controls.Add(flow2_2955)
        flow2_2955.Controls.Add(Me.AmountInput1)
        flow2_2955.Controls.Add(Me.AmountInput2)
        Me.CaptionLabel1.AutoSize = True
        flow2_2955.Controls.Add(Me.CaptionLabel1)
        flow2_2955.Controls.Add(Me.AmountInput3)
        flow2_2955.Controls.Add(Me.ActionButton1)
        flow2_2955.Controls.Add(Me.ActionButton2)
        flow2_2955.Controls.Add(Me.ActionButton3)
        flow2_2955.Controls.Add(Me.ActionButton4)
        flow2_2955.Controls.Add(Me.SelectionComboBox1)
        flow2_2955.Controls.Add(Me.ActionButton5)
        flow2_2955.Controls.Add(Me.ActionButton6)
        flow2_2955.Controls.Add(Me.ActionButton7)
        flow2_2955.Controls.Add(Me.ActionButton8)
        Me.CaptionLabel2.AutoSize = True
        flow2_2955.Controls.Add(Me.CaptionLabel2)
        flow2_2955.Controls.Add(Me.ActionButton9)
        flow2_2955.Controls.Add(Me.ActionButton10)
        flow2_2955.Controls.Add(Me.ActionButton112)
        flow2_2955.Controls.Add(Me.ActionButton12)
        flow2_2955.Controls.Add(Me.ActionButton13)
        flow2_2955.Controls.Add(Me.ActionButton14)
        Me.OptionCheckBox1.AutoSize = True
        flow2_2955.Controls.Add(Me.OptionCheckBox1)
        Me.CaptionLabel3.AutoSize = True
        flow2_2955.Controls.Add(Me.CaptionLabel3)
        flow2_2955.Controls.Add(Me.SelectionComboBox2)
        flow2_2955.Controls.Add(Me.AmountInput4)
        Me.OptionCheckBox2.AutoSize = True
        flow2_2955.Controls.Add(Me.OptionCheckBox2)
        flow2_2955.Controls.Add(Me.ActionButton15)
        flow2_2955.Controls.Add(Me.ActionButton162)
        flow2_2955.Controls.Add(Me.ActionButton172)
        flow2_2955.Controls.Add(Me.ActionButton182)
        flow2_2955.Controls.Add(Me.ActionButton19)
        flow2_2955.Controls.Add(Me.ActionButton20)
        ' DealerManagement/Form1.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.DetailsTabPage)
        menuBar.Items.Add(Me.ExitMenuItem)
        menuBar.Items.Add(Me.SaveMenuItem)
        menuBar.Items.Add(Me.SearchMenuItem)
        menuBar.Items.Add(Me.RefreshMenuItem)
        menuBar.Items.Add(Me.SettingsMenuItem)
        menuBar.Items.Add(Me.ToolbarMenuItem)
        Dim flow2_3003 As New System.Windows.Forms.FlowLayoutPanel()
        flow2_3003.Dock = System.Windows.Forms.DockStyle.Fill
        flow2_3003.AutoScroll = True
        Me.FilterGroupBox.Size = New System.Drawing.Size(1180, 640)
        Me.FilterGroupBox.Controls.Add(flow2_3003)
        Me.DetailsTabPage.Controls.Add(Me.FilterGroupBox)
        Me.InfoLabel3.AutoSize = True
        flow2_3003.Controls.Add(Me.InfoLabel3)
        Me.NoticeLabel.AutoSize = True
        flow2_3003.Controls.Add(Me.NoticeLabel)
        flow2_3003.Controls.Add(Me.NameTextBox4)
        flow2_3003.Controls.Add(Me.CodeTextBox3)
        flow2_3003.Controls.Add(Me.AddressTextBox2)
        flow2_3003.Controls.Add(Me.RegionComboBox3)
        flow2_3003.Controls.Add(Me.GradeComboBox)
        flow2_3003.Controls.Add(Me.TypeComboBox2)
        Me.ValueLabel.AutoSize = True
        flow2_3003.Controls.Add(Me.ValueLabel)
        ' DealerManagement/frm_0_0대리점관리자용.FunctionTabControls.Designer.vb
        Me.TabControl5.TabPages.Add(Me.TabPage_Function5_0)
        Dim page3 As New System.Windows.Forms.TabPage()
        page3.Name = "page3"
        page3.Text = "Panel338"
        Me.MainTabControl.TabPages.Add(page3)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        page3.Controls.Add(Me.TabControl5)
        Dim flow3_3029 As New System.Windows.Forms.FlowLayoutPanel()
        flow3_3029.Dock = System.Windows.Forms.DockStyle.Fill
        flow3_3029.AutoScroll = True
        Me.Panel338.Size = New System.Drawing.Size(1180, 640)
        Me.Panel338.AutoScroll = True
        Me.Panel338.Controls.Add(flow3_3029)
        Me.TabPage_Function5_0.Controls.Add(Me.Panel338)
        Me.Label43.AutoSize = True
        flow3_3029.Controls.Add(Me.Label43)
        Me.Panel02.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel02)
        Me.CheckBox46.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox46)
        Me.CheckBox45.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox45)
        Me.CheckBox42.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox42)
        flow3_3029.Controls.Add(Me.Button11)
        Me.CheckBox297.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox297)
        Me.Panel341.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel341)
        Me.Label269.AutoSize = True
        flow3_3029.Controls.Add(Me.Label269)
        flow3_3029.Controls.Add(Me.Button18)
        flow3_3029.Controls.Add(Me.NumberInput16)
        Me.Label270.AutoSize = True
        flow3_3029.Controls.Add(Me.Label270)
        Me.CheckBox301.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox301)
        flow3_3029.Controls.Add(Me.ComboBox59)
        Me.Panel452.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel452)
        Me.CheckBox298.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox298)
        flow3_3029.Controls.Add(Me.Button15)
        Me.Label228.AutoSize = True
        flow3_3029.Controls.Add(Me.Label228)
        Me.Panel458.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel458)
        Me.CheckBox299.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox299)
        Me.Panel339.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel339)
        Me.CheckBox47.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox47)
        Me.Label268.AutoSize = True
        flow3_3029.Controls.Add(Me.Label268)
        Me.Panel461.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel461)
        Me.CheckBox48.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox48)
        Me.Panel08.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel08)
        Me.CheckBox56.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox56)
        Me.Panel09.Size = New System.Drawing.Size(300, 150)
        flow3_3029.Controls.Add(Me.Panel09)
        Me.Label267.AutoSize = True
        flow3_3029.Controls.Add(Me.Label267)
        Me.CheckBox60.AutoSize = True
        flow3_3029.Controls.Add(Me.CheckBox60)
        ' DealerManagement/frmMainOLD.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.TabPage6)
        menuBar.Items.Add(Me.mnuReport)
        Dim flow3_3094 As New System.Windows.Forms.FlowLayoutPanel()
        flow3_3094.Dock = System.Windows.Forms.DockStyle.Fill
        flow3_3094.AutoScroll = True
        Me.Panel16.Size = New System.Drawing.Size(1180, 640)
        Me.Panel16.AutoScroll = True
        Me.Panel16.Controls.Add(flow3_3094)
        Me.TabPage6.Controls.Add(Me.Panel16)
        Me.lbl구분.AutoSize = True
        flow3_3094.Controls.Add(Me.lbl구분)
        flow3_3094.Controls.Add(Me.btn자료삭제)
        Me.chk_총누적.AutoSize = True
        flow3_3094.Controls.Add(Me.chk_총누적)
        Me.chk_일간.AutoSize = True
        flow3_3094.Controls.Add(Me.chk_일간)
        Me.chk_년간.AutoSize = True
        flow3_3094.Controls.Add(Me.chk_년간)
        Me.chk_목록.AutoSize = True
        flow3_3094.Controls.Add(Me.chk_목록)
        Me.chk_월간.AutoSize = True
        flow3_3094.Controls.Add(Me.chk_월간)
        Me.chk삭제전화번호표시.AutoSize = True
        flow3_3094.Controls.Add(Me.chk삭제전화번호표시)
        Me.lbl교환권집계.AutoSize = True
        flow3_3094.Controls.Add(Me.lbl교환권집계)
        Me.chkHighlight.AutoSize = True
        flow3_3094.Controls.Add(Me.chkHighlight)
        Me.chk업체정부요금.AutoSize = True
        flow3_3094.Controls.Add(Me.chk업체정부요금)
        flow3_3094.Controls.Add(Me.btn재발행)
        flow3_3094.Controls.Add(Me.nin여신한도)
        Me.lbl여신한도.AutoSize = True
        flow3_3094.Controls.Add(Me.lbl여신한도)
        flow3_3094.Controls.Add(Me.btn대출조회)
        Me.dgvTOPUP_SOLD.Size = New System.Drawing.Size(640, 300)
        flow3_3094.Controls.Add(Me.dgvTOPUP_SOLD)
        Me.dgv관리자로그.Size = New System.Drawing.Size(640, 300)
        flow3_3094.Controls.Add(Me.dgv관리자로그)
        flow3_3094.Controls.Add(Me.Button20)
        flow3_3094.Controls.Add(Me.rtb_보증금액)
        Me.Labe1.AutoSize = True
        flow3_3094.Controls.Add(Me.Labe1)
        Me.dgvCustomer.Size = New System.Drawing.Size(640, 300)
        flow3_3094.Controls.Add(Me.dgvCustomer)
        flow3_3094.Controls.Add(Me.Button19)
        flow3_3094.Controls.Add(Me.Button6)
        Me.dgvDealer.Size = New System.Drawing.Size(640, 300)
        flow3_3094.Controls.Add(Me.dgvDealer)
        flow3_3094.Controls.Add(Me.btnBack)
        ' DealerManagement/frm_0_0대리점관리자용.FloatingFundCommandPanel.Designer.vb
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_IndexNo)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_대리점아이디)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_자금이동구분)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_구분1)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_구분2)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_이동금액)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_이동건수)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_삽입날짜)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_전체합산)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_비회원회수)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_총판이상회수)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_전체회수금액)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_13)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_14)
        Me.dgv_1_부동자금금액반영내역.Columns.Add(Me.Col_15)
        menuBar.Items.Add(Me.cms_2_Mode)
        Dim page4 As New System.Windows.Forms.TabPage()
        page4.Name = "page4"
        page4.Text = "Panel_Commands"
        Me.MainTabControl.TabPages.Add(page4)
        Dim flow4_3163 As New System.Windows.Forms.FlowLayoutPanel()
        flow4_3163.Dock = System.Windows.Forms.DockStyle.Fill
        flow4_3163.AutoScroll = True
        Me.Panel_Commands.Size = New System.Drawing.Size(1180, 640)
        Me.Panel_Commands.AutoScroll = True
        Me.Panel_Commands.Controls.Add(flow4_3163)
        page4.Controls.Add(Me.Panel_Commands)
        flow4_3163.Controls.Add(Me.btn_OnLine_Commands_Close)
        Me.ckb_1_부동자금금액차량출자금반영_승인요청.AutoSize = True
        flow4_3163.Controls.Add(Me.ckb_1_부동자금금액차량출자금반영_승인요청)
        Me.Label_PROC_TC_Text.AutoSize = True
        flow4_3163.Controls.Add(Me.Label_PROC_TC_Text)
        flow4_3163.Controls.Add(Me.txt_PROC_TC_Value)
        flow4_3163.Controls.Add(Me.btn_PROC_TC_Cancel_exe)
        Me.ckb_2_부동자금금액개인반영_승인요청.AutoSize = True
        flow4_3163.Controls.Add(Me.ckb_2_부동자금금액개인반영_승인요청)
        Me.Label_PROC_TC_Head.AutoSize = True
        flow4_3163.Controls.Add(Me.Label_PROC_TC_Head)
        flow4_3163.Controls.Add(Me.cmb_Commands__White_Black)
        Me.Label_Commands__White_Black.AutoSize = True
        flow4_3163.Controls.Add(Me.Label_Commands__White_Black)
        Me.Label_AppVersion.AutoSize = True
        flow4_3163.Controls.Add(Me.Label_AppVersion)
        flow4_3163.Controls.Add(Me.cmb_관리대리점)
        Me.Label0_대리점관리자_단말기번호.AutoSize = True
        flow4_3163.Controls.Add(Me.Label0_대리점관리자_단말기번호)
        Me.dgv_1_부동자금금액반영내역.Size = New System.Drawing.Size(640, 300)
        flow4_3163.Controls.Add(Me.dgv_1_부동자금금액반영내역)
        flow4_3163.Controls.Add(Me.btn_OnLine_Commands_Send)
        Me.ckb_PermitReadMode_1_부동자금금액반영내역.AutoSize = True
        flow4_3163.Controls.Add(Me.ckb_PermitReadMode_1_부동자금금액반영내역)
        flow4_3163.Controls.Add(Me.btn_PROC_클립보드_전체복사)
        Me.ckb_PermitReadMode_2_부동자금금액반영내역.AutoSize = True
        flow4_3163.Controls.Add(Me.ckb_PermitReadMode_2_부동자금금액반영내역)
        ' DealerManagement/frm_0_0대리점관리자용.GenericGridColumns.Designer.vb
        menuBar.Items.Add(Me.MenuItem12)
        Dim page5 As New System.Windows.Forms.TabPage()
        page5.Name = "page5"
        page5.Text = "Panel22"
        Me.MainTabControl.TabPages.Add(page5)
        Dim flow5_3203 As New System.Windows.Forms.FlowLayoutPanel()
        flow5_3203.Dock = System.Windows.Forms.DockStyle.Fill
        flow5_3203.AutoScroll = True
        Me.Panel22.Size = New System.Drawing.Size(1180, 640)
        Me.Panel22.AutoScroll = True
        Me.Panel22.Controls.Add(flow5_3203)
        page5.Controls.Add(Me.Panel22)
        flow5_3203.Controls.Add(Me.NumberInput1)
        Me.CheckBox14.AutoSize = True
        flow5_3203.Controls.Add(Me.CheckBox14)
        flow5_3203.Controls.Add(Me.ComboBox12)
        Me.Label34.AutoSize = True
        flow5_3203.Controls.Add(Me.Label34)
        Me.Label42.AutoSize = True
        flow5_3203.Controls.Add(Me.Label42)
        ' DealerManagement/frm_0_0대리점관리자용.ColumnsAndNumberInputs.Designer.vb
        Dim page6 As New System.Windows.Forms.TabPage()
        page6.Name = "page6"
        page6.Text = "Panel01"
        Me.MainTabControl.TabPages.Add(page6)
        Dim flow6_3221 As New System.Windows.Forms.FlowLayoutPanel()
        flow6_3221.Dock = System.Windows.Forms.DockStyle.Fill
        flow6_3221.AutoScroll = True
        Me.Panel01.Size = New System.Drawing.Size(1180, 640)
        Me.Panel01.AutoScroll = True
        Me.Panel01.Controls.Add(flow6_3221)
        page6.Controls.Add(Me.Panel01)
        flow6_3221.Controls.Add(Me.Button01)
        flow6_3221.Controls.Add(Me.Button02)
        Me.Label01.AutoSize = True
        flow6_3221.Controls.Add(Me.Label01)
        Me.Label02.AutoSize = True
        flow6_3221.Controls.Add(Me.Label02)
        flow6_3221.Controls.Add(Me.Button03)
        Me.Label03.AutoSize = True
        flow6_3221.Controls.Add(Me.Label03)
        Me.Label04.AutoSize = True
        flow6_3221.Controls.Add(Me.Label04)
        Me.Label05.AutoSize = True
        flow6_3221.Controls.Add(Me.Label05)
        Me.Label06.AutoSize = True
        flow6_3221.Controls.Add(Me.Label06)
        Me.Label07.AutoSize = True
        flow6_3221.Controls.Add(Me.Label07)
        flow6_3221.Controls.Add(Me.NumberInput01)
        flow6_3221.Controls.Add(Me.NumberInput02)
        flow6_3221.Controls.Add(Me.NumberInput03)
        flow6_3221.Controls.Add(Me.NumberInput04)
        ' DealerManagement/frm_0_0대리점관리자용.SerialQuoteListControls.Designer.vb
        Me.ContextMenuStrip2.Items.Add(Me.시리얼복사ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.handmade다중실행ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.handmade폴더열기ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.삭제ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.상태보기ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.상세정보ToolStripMenuItem)
        Me.ContextMenuStrip2.Items.Add(Me.ToolStripMenuItem1)
        Dim page7 As New System.Windows.Forms.TabPage()
        page7.Name = "page7"
        page7.Text = "ListaddPanel"
        Me.MainTabControl.TabPages.Add(page7)
        Dim flow7_3261 As New System.Windows.Forms.FlowLayoutPanel()
        flow7_3261.Dock = System.Windows.Forms.DockStyle.Fill
        flow7_3261.AutoScroll = True
        Me.ListaddPanel.Size = New System.Drawing.Size(1180, 640)
        Me.ListaddPanel.AutoScroll = True
        Me.ListaddPanel.Controls.Add(flow7_3261)
        page7.Controls.Add(Me.ListaddPanel)
        flow7_3261.Controls.Add(Me.선택)
        flow7_3261.Controls.Add(Me.Button잠금)
        flow7_3261.Controls.Add(Me.Button트래커구입)
        Me.Label코드.AutoSize = True
        flow7_3261.Controls.Add(Me.Label코드)
        Me.Button코드.AutoSize = True
        flow7_3261.Controls.Add(Me.Button코드)
        Me.Label정보.AutoSize = True
        flow7_3261.Controls.Add(Me.Label정보)
        flow7_3261.Controls.Add(Me.Button정보)
        Me.번호.AutoSize = True
        flow7_3261.Controls.Add(Me.번호)
        Me.만료.AutoSize = True
        flow7_3261.Controls.Add(Me.만료)
        Me.Label그룹9.AutoSize = True
        flow7_3261.Controls.Add(Me.Label그룹9)
        ' DealerManagement/frm_0_0대리점관리자용.GetDataColumns.Designer.vb
        ' DealerManagement/frm_0_0대리점관리자용.SplitterAndSearchBoxes.Designer.vb
        Dim page8 As New System.Windows.Forms.TabPage()
        page8.Name = "page8"
        page8.Text = "DragPanel"
        Me.MainTabControl.TabPages.Add(page8)
        Dim flow8_3290 As New System.Windows.Forms.FlowLayoutPanel()
        flow8_3290.Dock = System.Windows.Forms.DockStyle.Fill
        flow8_3290.AutoScroll = True
        Me.DragPanel.Size = New System.Drawing.Size(1180, 640)
        Me.DragPanel.AutoScroll = True
        Me.DragPanel.Controls.Add(flow8_3290)
        page8.Controls.Add(Me.DragPanel)
        Me.HandlePanel.Size = New System.Drawing.Size(300, 150)
        flow8_3290.Controls.Add(Me.HandlePanel)
        flow8_3290.Controls.Add(Me.FilterTextBox)
        Me.CodeLabel2.AutoSize = True
        flow8_3290.Controls.Add(Me.CodeLabel2)
        Me.AddressLabel.AutoSize = True
        flow8_3290.Controls.Add(Me.AddressLabel)
        flow8_3290.Controls.Add(Me.BusinessNameTextBox)
        Me.ManagerLabel.AutoSize = True
        flow8_3290.Controls.Add(Me.ManagerLabel)
        Me.ScrollPanel.Size = New System.Drawing.Size(300, 150)
        flow8_3290.Controls.Add(Me.ScrollPanel)
        ' DealerManagement/frm_0_0대리점관리자용.ItemsGridPanel.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.MainTabPage)
        Me.ItemsGrid.Columns.Add(Me.SelectColumn2)
        Dim flow8_3312 As New System.Windows.Forms.FlowLayoutPanel()
        flow8_3312.Dock = System.Windows.Forms.DockStyle.Fill
        flow8_3312.AutoScroll = True
        Me.ToolbarPanel4.Size = New System.Drawing.Size(1180, 640)
        Me.ToolbarPanel4.AutoScroll = True
        Me.ToolbarPanel4.Controls.Add(flow8_3312)
        Me.MainTabPage.Controls.Add(Me.ToolbarPanel4)
        flow8_3312.Controls.Add(Me.ConfirmButton4)
        flow8_3312.Controls.Add(Me.CancelButton10)
        flow8_3312.Controls.Add(Me.DealerComboBox2)
        flow8_3312.Controls.Add(Me.LogoPictureBox5)
        Me.TitleLabel8.AutoSize = True
        flow8_3312.Controls.Add(Me.TitleLabel8)
        flow8_3312.Controls.Add(Me.AssignCancelSecondsInput)
        flow8_3312.Controls.Add(Me.SearchButton7)
        flow8_3312.Controls.Add(Me.PrintButton7)
        Me.HeaderPanel.Size = New System.Drawing.Size(300, 150)
        flow8_3312.Controls.Add(Me.HeaderPanel)
        Me.TaxCheckBox.AutoSize = True
        flow8_3312.Controls.Add(Me.TaxCheckBox)
        Me.DiscountCheckBox2.AutoSize = True
        flow8_3312.Controls.Add(Me.DiscountCheckBox2)
        Me.CodeLabel4.AutoSize = True
        flow8_3312.Controls.Add(Me.CodeLabel4)
        Me.FooterPanel4.Size = New System.Drawing.Size(300, 150)
        flow8_3312.Controls.Add(Me.FooterPanel4)
        Me.NameLabel5.AutoSize = True
        flow8_3312.Controls.Add(Me.NameLabel5)
        flow8_3312.Controls.Add(Me.BatchAssignCancelSecondsInput)
        Me.TotalLabel10.AutoSize = True
        flow8_3312.Controls.Add(Me.TotalLabel10)
        Me.ButtonPanel3.Size = New System.Drawing.Size(300, 150)
        flow8_3312.Controls.Add(Me.ButtonPanel3)
        flow8_3312.Controls.Add(Me.ResetButton4)
        Me.DateLabel6.AutoSize = True
        flow8_3312.Controls.Add(Me.DateLabel6)
        flow8_3312.Controls.Add(Me.CloseButton10)
        Me.ShowAllCheckBox.AutoSize = True
        flow8_3312.Controls.Add(Me.ShowAllCheckBox)
        Me.AssignCancelAllowedCheckBox.AutoSize = True
        flow8_3312.Controls.Add(Me.AssignCancelAllowedCheckBox)
        Me.SubtitleLabel4.AutoSize = True
        flow8_3312.Controls.Add(Me.SubtitleLabel4)
        flow8_3312.Controls.Add(Me.NoteTextBox)
        Me.RemarkLabel.AutoSize = True
        flow8_3312.Controls.Add(Me.RemarkLabel)
        Me.ItemsGrid.Size = New System.Drawing.Size(640, 300)
        flow8_3312.Controls.Add(Me.ItemsGrid)
        ' DealerManagement/frm_0_0대리점관리자용.DetailTabInputs.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.MainTab)
        Me.MainTabControl.TabPages.Add(Me.DetailTab3)
        Dim flow8_3363 As New System.Windows.Forms.FlowLayoutPanel()
        flow8_3363.Dock = System.Windows.Forms.DockStyle.Fill
        flow8_3363.AutoScroll = True
        Me.TopPanel.Size = New System.Drawing.Size(1180, 640)
        Me.TopPanel.AutoScroll = True
        Me.TopPanel.Controls.Add(flow8_3363)
        Me.MainTab.Controls.Add(Me.TopPanel)
        Me.HeaderLabel5.AutoSize = True
        flow8_3363.Controls.Add(Me.HeaderLabel5)
        Me.NoteLabel9.AutoSize = True
        flow8_3363.Controls.Add(Me.NoteLabel9)
        flow8_3363.Controls.Add(Me.CodeBox)
        flow8_3363.Controls.Add(Me.NameBox)
        flow8_3363.Controls.Add(Me.RegionCombo)
        flow8_3363.Controls.Add(Me.TypeCombo)
        flow8_3363.Controls.Add(Me.QuantityInput8)
        Me.TotalLabel11.AutoSize = True
        flow8_3363.Controls.Add(Me.TotalLabel11)
        flow8_3363.Controls.Add(Me.GradeCombo)
        flow8_3363.Controls.Add(Me.StatusCombo)
        flow8_3363.Controls.Add(Me.SortCombo)
        flow8_3363.Controls.Add(Me.HintBox)
        Me.PriceLabel3.AutoSize = True
        flow8_3363.Controls.Add(Me.PriceLabel3)
        flow8_3363.Controls.Add(Me.LevelCombo)
        flow8_3363.Controls.Add(Me.BranchCombo)
        flow8_3363.Controls.Add(Me.AddressBox)
        flow8_3363.Controls.Add(Me.YearCombo)
        flow8_3363.Controls.Add(Me.MemoBox)
        flow8_3363.Controls.Add(Me.LogoPicture5)
        flow8_3363.Controls.Add(Me.StampPicture)
        flow8_3363.Controls.Add(Me.SignaturePicture)
        flow8_3363.Controls.Add(Me.PhotoPicture)
        Me.BottomPanel.Size = New System.Drawing.Size(300, 150)
        flow8_3363.Controls.Add(Me.BottomPanel)
        Me.ActiveCheck2.AutoSize = True
        flow8_3363.Controls.Add(Me.ActiveCheck2)
        Me.StatusLabel8.AutoSize = True
        flow8_3363.Controls.Add(Me.StatusLabel8)
        Me.SidePanel3.Size = New System.Drawing.Size(300, 150)
        flow8_3363.Controls.Add(Me.SidePanel3)
        ' DealerManagement/frm_0_0대리점관리자용.AmountInputOptions.Designer.vb
        Dim page9 As New System.Windows.Forms.TabPage()
        page9.Name = "page9"
        page9.Text = "DetailPanel5"
        Me.MainTabControl.TabPages.Add(page9)
        Dim flow9_3409 As New System.Windows.Forms.FlowLayoutPanel()
        flow9_3409.Dock = System.Windows.Forms.DockStyle.Fill
        flow9_3409.AutoScroll = True
        Me.DetailPanel5.Size = New System.Drawing.Size(1180, 640)
        Me.DetailPanel5.AutoScroll = True
        Me.DetailPanel5.Controls.Add(flow9_3409)
        page9.Controls.Add(Me.DetailPanel5)
        flow9_3409.Controls.Add(Me.ConfirmButton2)
        Me.ActiveCheckBox12.AutoSize = True
        flow9_3409.Controls.Add(Me.ActiveCheckBox12)
        flow9_3409.Controls.Add(Me.CancelButton7)
        flow9_3409.Controls.Add(Me.AmountNumberInput)
        Me.NoteLabel5.AutoSize = True
        flow9_3409.Controls.Add(Me.NoteLabel5)
        Me.TaxCheckBox3.AutoSize = True
        flow9_3409.Controls.Add(Me.TaxCheckBox3)
        flow9_3409.Controls.Add(Me.ResetButton3)
        flow9_3409.Controls.Add(Me.RateInput)
        flow9_3409.Controls.Add(Me.QuantityInput5)
        flow9_3409.Controls.Add(Me.SearchButton10)
        flow9_3409.Controls.Add(Me.StatusComboBox3)
        flow9_3409.Controls.Add(Me.TypeSelectComboBox)
        flow9_3409.Controls.Add(Me.RegionSelectComboBox)
        Me.NameLabel4.AutoSize = True
        flow9_3409.Controls.Add(Me.NameLabel4)
        Me.OptionsGroup.Size = New System.Drawing.Size(300, 150)
        flow9_3409.Controls.Add(Me.OptionsGroup)
        flow9_3409.Controls.Add(Me.AddButton2)
        flow9_3409.Controls.Add(Me.DiscountInput2)
        flow9_3409.Controls.Add(Me.TotalInput)
        flow9_3409.Controls.Add(Me.BalanceInput)
        Me.UnitLabel.AutoSize = True
        flow9_3409.Controls.Add(Me.UnitLabel)
        Me.PriceLabel2.AutoSize = True
        flow9_3409.Controls.Add(Me.PriceLabel2)
        Me.MemoLabel.AutoSize = True
        flow9_3409.Controls.Add(Me.MemoLabel)
        Me.ModifiedLabel.AutoSize = True
        flow9_3409.Controls.Add(Me.ModifiedLabel)
        Me.CountLabel8.AutoSize = True
        flow9_3409.Controls.Add(Me.CountLabel8)
        ' DealerManagement/frm_0_0대리점관리자용.DriverAppOptionCheckBoxes.Designer.vb
        Dim page10 As New System.Windows.Forms.TabPage()
        page10.Name = "page10"
        page10.Text = "ContentPanel3"
        Me.MainTabControl.TabPages.Add(page10)
        Dim flow10_3455 As New System.Windows.Forms.FlowLayoutPanel()
        flow10_3455.Dock = System.Windows.Forms.DockStyle.Fill
        flow10_3455.AutoScroll = True
        Me.ContentPanel3.Size = New System.Drawing.Size(1180, 640)
        Me.ContentPanel3.AutoScroll = True
        Me.ContentPanel3.Controls.Add(flow10_3455)
        page10.Controls.Add(Me.ContentPanel3)
        Me.CheckBoxOne.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxOne)
        Me.CheckBoxTwo.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxTwo)
        Me.CheckBoxThree.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxThree)
        Me.CheckBoxFour.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxFour)
        Me.CheckBoxFive.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxFive)
        Me.CheckBoxSix.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxSix)
        Me.CheckBoxSeven.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxSeven)
        Me.CheckBoxEight.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxEight)
        Me.BatchAssignCancelAllowedCheckBox.AutoSize = True
        flow10_3455.Controls.Add(Me.BatchAssignCancelAllowedCheckBox)
        Me.CheckBoxTen.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxTen)
        Me.CheckBoxEleven.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxEleven)
        Me.NoteLabel4.AutoSize = True
        flow10_3455.Controls.Add(Me.NoteLabel4)
        Me.CheckBoxTwelve.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxTwelve)
        flow10_3455.Controls.Add(Me.CloseButton4)
        Me.CheckBoxThirteen.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxThirteen)
        Me.CheckBoxFourteen.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxFourteen)
        Me.CheckBoxFifteen.AutoSize = True
        flow10_3455.Controls.Add(Me.CheckBoxFifteen)
        ' DealerManagement/frm_0_0대리점관리자용.GridsTimersAndWorkers.Designer.vb
        Dim page11 As New System.Windows.Forms.TabPage()
        page11.Name = "page11"
        page11.Text = "mainPanel2"
        Me.MainTabControl.TabPages.Add(page11)
        Dim flow11_3500 As New System.Windows.Forms.FlowLayoutPanel()
        flow11_3500.Dock = System.Windows.Forms.DockStyle.Fill
        flow11_3500.AutoScroll = True
        Me.mainPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.mainPanel2.AutoScroll = True
        Me.mainPanel2.Controls.Add(flow11_3500)
        page11.Controls.Add(Me.mainPanel2)
        Me.dealerGrid4.Size = New System.Drawing.Size(640, 300)
        flow11_3500.Controls.Add(Me.dealerGrid4)
        flow11_3500.Controls.Add(Me.filterCombo)
        flow11_3500.Controls.Add(Me.okButton)
        Me.listGrid.Size = New System.Drawing.Size(640, 300)
        flow11_3500.Controls.Add(Me.listGrid)
        Me.summaryGrid.Size = New System.Drawing.Size(640, 300)
        flow11_3500.Controls.Add(Me.summaryGrid)
        Me.accountGrid.Size = New System.Drawing.Size(640, 300)
        flow11_3500.Controls.Add(Me.accountGrid)
        Me.dealerLabel.AutoSize = True
        flow11_3500.Controls.Add(Me.dealerLabel)
        Me.amountLabel3.AutoSize = True
        flow11_3500.Controls.Add(Me.amountLabel3)
        Me.footerPanel2.Size = New System.Drawing.Size(300, 150)
        flow11_3500.Controls.Add(Me.footerPanel2)
        ' DealerManagement/frm_0_0대리점관리자용.ActionButtonSet.Designer.vb
        Dim page12 As New System.Windows.Forms.TabPage()
        page12.Name = "page12"
        page12.Text = "ActionButton01"
        Me.MainTabControl.TabPages.Add(page12)
        Dim flow12_3528 As New System.Windows.Forms.FlowLayoutPanel()
        flow12_3528.Dock = System.Windows.Forms.DockStyle.Fill
        flow12_3528.AutoScroll = True
        page12.Controls.Add(flow12_3528)
        flow12_3528.Controls.Add(Me.ActionButton01)
        flow12_3528.Controls.Add(Me.ActionButton02)
        flow12_3528.Controls.Add(Me.ActionButton03)
        flow12_3528.Controls.Add(Me.ActionButton04)
        flow12_3528.Controls.Add(Me.ActionButton05)
        flow12_3528.Controls.Add(Me.ActionButton06)
        flow12_3528.Controls.Add(Me.ActionButton07)
        flow12_3528.Controls.Add(Me.ActionButton08)
        flow12_3528.Controls.Add(Me.ActionButton09)
        flow12_3528.Controls.Add(Me.ActionButton11)
        flow12_3528.Controls.Add(Me.ActionButton122)
        flow12_3528.Controls.Add(Me.ActionButton132)
        flow12_3528.Controls.Add(Me.ActionButton16)
        flow12_3528.Controls.Add(Me.ActionButton17)
        flow12_3528.Controls.Add(Me.ActionButton18)
        flow12_3528.Controls.Add(Me.ActionButton192)
        flow12_3528.Controls.Add(Me.ActionButton21)
        flow12_3528.Controls.Add(Me.ActionButton22)
        flow12_3528.Controls.Add(Me.ActionButton23)
        ' DealerManagement/frm_0_0대리점관리자용.MainGridAndLabels.Designer.vb
        Me.mainGrid.Columns.Add(Me.nameColumn7)
        Me.mainGrid.Columns.Add(Me.codeColumn3)
        Me.mainGrid.Columns.Add(Me.phoneColumn4)
        Me.mainGrid.Columns.Add(Me.addressColumn3)
        Me.mainGrid.Columns.Add(Me.regionColumn2)
        Me.mainGrid.Columns.Add(Me.statusColumn2)
        Me.mainGrid.Columns.Add(Me.dateColumn3)
        Me.mainGrid.Columns.Add(Me.remarkColumn)
        Dim page13 As New System.Windows.Forms.TabPage()
        page13.Name = "page13"
        page13.Text = "subtitleLabel5"
        Me.MainTabControl.TabPages.Add(page13)
        Dim flow13_3564 As New System.Windows.Forms.FlowLayoutPanel()
        flow13_3564.Dock = System.Windows.Forms.DockStyle.Fill
        flow13_3564.AutoScroll = True
        page13.Controls.Add(flow13_3564)
        Me.subtitleLabel5.AutoSize = True
        flow13_3564.Controls.Add(Me.subtitleLabel5)
        Me.footerLabel3.AutoSize = True
        flow13_3564.Controls.Add(Me.footerLabel3)
        Me.detailLabel3.AutoSize = True
        flow13_3564.Controls.Add(Me.detailLabel3)
        Me.noteLabel8.AutoSize = True
        flow13_3564.Controls.Add(Me.noteLabel8)
        Me.statusLabel17.AutoSize = True
        flow13_3564.Controls.Add(Me.statusLabel17)
        Me.valueLabel3.AutoSize = True
        flow13_3564.Controls.Add(Me.valueLabel3)
        Me.amountLabel4.AutoSize = True
        flow13_3564.Controls.Add(Me.amountLabel4)
        flow13_3564.Controls.Add(Me.saveButton17)
        flow13_3564.Controls.Add(Me.deleteButton2)
        Me.dateLabel5.AutoSize = True
        flow13_3564.Controls.Add(Me.dateLabel5)
        Me.codeLabel7.AutoSize = True
        flow13_3564.Controls.Add(Me.codeLabel7)
        Me.nameLabel7.AutoSize = True
        flow13_3564.Controls.Add(Me.nameLabel7)
        Me.phoneLabel4.AutoSize = True
        flow13_3564.Controls.Add(Me.phoneLabel4)
        Me.regionLabel2.AutoSize = True
        flow13_3564.Controls.Add(Me.regionLabel2)
        flow13_3564.Controls.Add(Me.resetButton5)
        Me.countLabel4.AutoSize = True
        flow13_3564.Controls.Add(Me.countLabel4)
        flow13_3564.Controls.Add(Me.legacyLabel)
        flow13_3564.Controls.Add(Me.searchButton12)
        flow13_3564.Controls.Add(Me.closeButton8)
        flow13_3564.Controls.Add(Me.exportButton3)
        Me.mainGrid.Size = New System.Drawing.Size(640, 300)
        flow13_3564.Controls.Add(Me.mainGrid)
        ' DealerManagement/frm_0_0대리점관리자용.PictureButtons.Designer.vb
        Dim page14 As New System.Windows.Forms.TabPage()
        page14.Name = "page14"
        page14.Text = "firstPicture"
        Me.MainTabControl.TabPages.Add(page14)
        Dim flow14_3608 As New System.Windows.Forms.FlowLayoutPanel()
        flow14_3608.Dock = System.Windows.Forms.DockStyle.Fill
        flow14_3608.AutoScroll = True
        page14.Controls.Add(flow14_3608)
        flow14_3608.Controls.Add(Me.firstPicture)
        flow14_3608.Controls.Add(Me.secondPicture)
        flow14_3608.Controls.Add(Me.thirdPicture)
        flow14_3608.Controls.Add(Me.fourthPicture)
        flow14_3608.Controls.Add(Me.fifthPicture)
        flow14_3608.Controls.Add(Me.sixthPicture)
        flow14_3608.Controls.Add(Me.seventhPicture)
        Me.statusLabel10.AutoSize = True
        flow14_3608.Controls.Add(Me.statusLabel10)
        flow14_3608.Controls.Add(Me.eighthPicture)
        flow14_3608.Controls.Add(Me.ninthPicture)
        flow14_3608.Controls.Add(Me.titleTLabel)
        flow14_3608.Controls.Add(Me.confirmPicture)
        Me.nameLabel3.AutoSize = True
        flow14_3608.Controls.Add(Me.nameLabel3)
        flow14_3608.Controls.Add(Me.saveButton7)
        Me.addressLabel4.AutoSize = True
        flow14_3608.Controls.Add(Me.addressLabel4)
        flow14_3608.Controls.Add(Me.categoryComboBox)
        flow14_3608.Controls.Add(Me.quantityInput9)
        flow14_3608.Controls.Add(Me.priceInput3)
        flow14_3608.Controls.Add(Me.statusComboBox2)
        Me.codeLabel5.AutoSize = True
        flow14_3608.Controls.Add(Me.codeLabel5)
        flow14_3608.Controls.Add(Me.remarksTextBox2)
        flow14_3608.Controls.Add(Me.TentativeAssignTimeInput)
        ' DealerManagement/frm_0_0대리점관리자용.DriverGridAndInputs.Designer.vb
        Me.gridResults.Columns.Add(Me.columnSelect)
        Dim page15 As New System.Windows.Forms.TabPage()
        page15.Name = "page15"
        page15.Text = "panelHeader"
        Me.MainTabControl.TabPages.Add(page15)
        Dim flow15_3644 As New System.Windows.Forms.FlowLayoutPanel()
        flow15_3644.Dock = System.Windows.Forms.DockStyle.Fill
        flow15_3644.AutoScroll = True
        Me.panelHeader.Size = New System.Drawing.Size(1180, 640)
        Me.panelHeader.AutoScroll = True
        Me.panelHeader.Controls.Add(flow15_3644)
        page15.Controls.Add(Me.panelHeader)
        Me.checkBoxActive.AutoSize = True
        flow15_3644.Controls.Add(Me.checkBoxActive)
        Me.panelContent.Size = New System.Drawing.Size(300, 150)
        flow15_3644.Controls.Add(Me.panelContent)
        flow15_3644.Controls.Add(Me.comboBoxAgency)
        flow15_3644.Controls.Add(Me.buttonSearch)
        Me.checkBoxAll.AutoSize = True
        flow15_3644.Controls.Add(Me.checkBoxAll)
        Me.labelTitle.AutoSize = True
        flow15_3644.Controls.Add(Me.labelTitle)
        flow15_3644.Controls.Add(Me.numberInputAmount)
        flow15_3644.Controls.Add(Me.textBoxName)
        flow15_3644.Controls.Add(Me.textBoxCode)
        flow15_3644.Controls.Add(Me.textBoxPhone)
        flow15_3644.Controls.Add(Me.textBoxAddress)
        flow15_3644.Controls.Add(Me.textBoxEmail)
        flow15_3644.Controls.Add(Me.textBoxRemark)
        flow15_3644.Controls.Add(Me.textBoxOwner)
        flow15_3644.Controls.Add(Me.maskedTextBoxDate)
        flow15_3644.Controls.Add(Me.maskedTextBoxAccount)
        flow15_3644.Controls.Add(Me.buttonCancel)
        flow15_3644.Controls.Add(Me.comboBoxRegion)
        Me.labelStatus.AutoSize = True
        flow15_3644.Controls.Add(Me.labelStatus)
        Me.labelCaption.AutoSize = True
        flow15_3644.Controls.Add(Me.labelCaption)
        Me.labelCount.AutoSize = True
        flow15_3644.Controls.Add(Me.labelCount)
        Me.labelDate.AutoSize = True
        flow15_3644.Controls.Add(Me.labelDate)
        Me.checkBoxVisible.AutoSize = True
        flow15_3644.Controls.Add(Me.checkBoxVisible)
        Me.labelHint.AutoSize = True
        flow15_3644.Controls.Add(Me.labelHint)
        Me.labelError.AutoSize = True
        flow15_3644.Controls.Add(Me.labelError)
        Me.labelTotal.AutoSize = True
        flow15_3644.Controls.Add(Me.labelTotal)
        Me.labelSummary.AutoSize = True
        flow15_3644.Controls.Add(Me.labelSummary)
        Me.gridResults.Size = New System.Drawing.Size(640, 300)
        flow15_3644.Controls.Add(Me.gridResults)
        flow15_3644.Controls.Add(Me.textBoxSearch)
        flow15_3644.Controls.Add(Me.pictureBoxLogo)
        flow15_3644.Controls.Add(Me.pictureBoxPreview)
        ' DealerManagement/frm_0_0대리점관리자용.VirtualAccountInputs.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.firstTabPage)
        Dim flow15_3698 As New System.Windows.Forms.FlowLayoutPanel()
        flow15_3698.Dock = System.Windows.Forms.DockStyle.Fill
        flow15_3698.AutoScroll = True
        Me.mainGroupBox.Size = New System.Drawing.Size(1180, 640)
        Me.mainGroupBox.Controls.Add(flow15_3698)
        Me.firstTabPage.Controls.Add(Me.mainGroupBox)
        flow15_3698.Controls.Add(Me.firstTextBox)
        flow15_3698.Controls.Add(Me.residentNumberTextBox)
        flow15_3698.Controls.Add(Me.thirdTextBox)
        Me.confirmCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.confirmCheckBox)
        Me.secondCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.secondCheckBox)
        Me.thirdCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.thirdCheckBox)
        Me.outerPanel.Size = New System.Drawing.Size(300, 150)
        flow15_3698.Controls.Add(Me.outerPanel)
        flow15_3698.Controls.Add(Me.firstComboBox)
        flow15_3698.Controls.Add(Me.virtualAccountHistoryButton)
        Me.showPanelCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.showPanelCheckBox)
        flow15_3698.Controls.Add(Me.fourthTextBox)
        flow15_3698.Controls.Add(Me.fifthTextBox)
        Me.fifthCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.fifthCheckBox)
        flow15_3698.Controls.Add(Me.secondComboBox)
        Me.sixthCheckBox.AutoSize = True
        flow15_3698.Controls.Add(Me.sixthCheckBox)
        Me.fourthPanel.Size = New System.Drawing.Size(300, 150)
        flow15_3698.Controls.Add(Me.fourthPanel)
        Me.titleLabel6.AutoSize = True
        flow15_3698.Controls.Add(Me.titleLabel6)
        ' DealerManagement/frm_0_0대리점관리자용.SettingsTabAndColumns.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.settingsTab)
        Dim flow15_3732 As New System.Windows.Forms.FlowLayoutPanel()
        flow15_3732.Dock = System.Windows.Forms.DockStyle.Fill
        flow15_3732.AutoScroll = True
        Me.settingsPanel.Size = New System.Drawing.Size(1180, 640)
        Me.settingsPanel.AutoScroll = True
        Me.settingsPanel.Controls.Add(flow15_3732)
        Me.settingsTab.Controls.Add(Me.settingsPanel)
        flow15_3732.Controls.Add(Me.closeButton5)
        Me.activeCheckBox4.AutoSize = True
        flow15_3732.Controls.Add(Me.activeCheckBox4)
        Me.memoTextBox.Size = New System.Drawing.Size(300, 120)
        flow15_3732.Controls.Add(Me.memoTextBox)
        ' DealerManagement/frm_0_0대리점관리자용.ShopSearchAndVoucherPanel.Designer.vb
        menuBar.Items.Add(Me.printMenuItem2)
        Dim page16 As New System.Windows.Forms.TabPage()
        page16.Name = "page16"
        page16.Text = "mainPanel3"
        Me.MainTabControl.TabPages.Add(page16)
        Dim flow16_3750 As New System.Windows.Forms.FlowLayoutPanel()
        flow16_3750.Dock = System.Windows.Forms.DockStyle.Fill
        flow16_3750.AutoScroll = True
        Me.mainPanel3.Size = New System.Drawing.Size(1180, 640)
        Me.mainPanel3.AutoScroll = True
        Me.mainPanel3.Controls.Add(flow16_3750)
        page16.Controls.Add(Me.mainPanel3)
        flow16_3750.Controls.Add(Me.primaryButton)
        Me.titleLabel7.AutoSize = True
        flow16_3750.Controls.Add(Me.titleLabel7)
        flow16_3750.Controls.Add(Me.secondaryButton)
        flow16_3750.Controls.Add(Me.searchTextBox3)
        Me.sidePanel.Size = New System.Drawing.Size(300, 150)
        flow16_3750.Controls.Add(Me.sidePanel)
        flow16_3750.Controls.Add(Me.cancelButton5)
        Me.dataGrid.Size = New System.Drawing.Size(640, 300)
        flow16_3750.Controls.Add(Me.dataGrid)
        flow16_3750.Controls.Add(Me.saveButton5)
        Me.statusLabel5.AutoSize = True
        flow16_3750.Controls.Add(Me.statusLabel5)
        flow16_3750.Controls.Add(Me.nameHintBox)
        Me.activeCheckBox5.AutoSize = True
        flow16_3750.Controls.Add(Me.activeCheckBox5)
        Me.footerPanel3.Size = New System.Drawing.Size(300, 150)
        flow16_3750.Controls.Add(Me.footerPanel3)
        Me.autoSaveCheckBox.AutoSize = True
        flow16_3750.Controls.Add(Me.autoSaveCheckBox)
        Me.filterPanel3.Size = New System.Drawing.Size(300, 150)
        flow16_3750.Controls.Add(Me.filterPanel3)
        Me.optionAllRadio.AutoSize = True
        flow16_3750.Controls.Add(Me.optionAllRadio)
        Me.optionActiveRadio.AutoSize = True
        flow16_3750.Controls.Add(Me.optionActiveRadio)
        Me.chartPanel.Size = New System.Drawing.Size(300, 150)
        flow16_3750.Controls.Add(Me.chartPanel)
        flow16_3750.Controls.Add(Me.quantityInput2)
        flow16_3750.Controls.Add(Me.searchHintBox)
        flow16_3750.Controls.Add(Me.applyButton2)
        ' DealerManagement/frm_0_0대리점관리자용.PhoneMaskAndOptions.Designer.vb
        Dim page17 As New System.Windows.Forms.TabPage()
        page17.Name = "page17"
        page17.Text = "GridPanel2"
        Me.MainTabControl.TabPages.Add(page17)
        Dim flow17_3793 As New System.Windows.Forms.FlowLayoutPanel()
        flow17_3793.Dock = System.Windows.Forms.DockStyle.Fill
        flow17_3793.AutoScroll = True
        Me.GridPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.GridPanel2.AutoScroll = True
        Me.GridPanel2.Controls.Add(flow17_3793)
        page17.Controls.Add(Me.GridPanel2)
        Me.TitleLabel9.AutoSize = True
        flow17_3793.Controls.Add(Me.TitleLabel9)
        Me.SubtitleLabel2.AutoSize = True
        flow17_3793.Controls.Add(Me.SubtitleLabel2)
        flow17_3793.Controls.Add(Me.LogoPictureBox3)
        Me.NoticeLabel3.AutoSize = True
        flow17_3793.Controls.Add(Me.NoticeLabel3)
        flow17_3793.Controls.Add(Me.SaveButton15)
        flow17_3793.Controls.Add(Me.CancelButton11)
        Me.EnableAlertCheckBox.AutoSize = True
        flow17_3793.Controls.Add(Me.EnableAlertCheckBox)
        Me.DateLabel4.AutoSize = True
        flow17_3793.Controls.Add(Me.DateLabel4)
        flow17_3793.Controls.Add(Me.SearchTextBox5)
        Me.CountLabel9.AutoSize = True
        flow17_3793.Controls.Add(Me.CountLabel9)
        flow17_3793.Controls.Add(Me.PhoneMaskBox)
        Me.ActiveCheckBox9.AutoSize = True
        flow17_3793.Controls.Add(Me.ActiveCheckBox9)
        flow17_3793.Controls.Add(Me.ResetButton8)
        Me.TotalLabel6.AutoSize = True
        flow17_3793.Controls.Add(Me.TotalLabel6)
        Me.DetailPanel6.Size = New System.Drawing.Size(300, 150)
        flow17_3793.Controls.Add(Me.DetailPanel6)
        Me.StatusLabel13.AutoSize = True
        flow17_3793.Controls.Add(Me.StatusLabel13)
        Me.ReadOnlyCheckBox3.AutoSize = True
        flow17_3793.Controls.Add(Me.ReadOnlyCheckBox3)
        Me.ExportCheckBox2.AutoSize = True
        flow17_3793.Controls.Add(Me.ExportCheckBox2)
        Me.PrintCheckBox2.AutoSize = True
        flow17_3793.Controls.Add(Me.PrintCheckBox2)
        Me.MonthlyCheckBox.AutoSize = True
        flow17_3793.Controls.Add(Me.MonthlyCheckBox)
        Me.WeeklyCheckBox.AutoSize = True
        flow17_3793.Controls.Add(Me.WeeklyCheckBox)
        Me.TaxCheckBox4.AutoSize = True
        flow17_3793.Controls.Add(Me.TaxCheckBox4)
        Me.DiscountCheckBox.AutoSize = True
        flow17_3793.Controls.Add(Me.DiscountCheckBox)
        Me.ApprovedCheckBox2.AutoSize = True
        flow17_3793.Controls.Add(Me.ApprovedCheckBox2)
        ' DealerManagement/frm_0_0대리점관리자용.SummaryLabelsAndTimers.Designer.vb
        Dim page18 As New System.Windows.Forms.TabPage()
        page18.Name = "page18"
        page18.Text = "FirstPanel"
        Me.MainTabControl.TabPages.Add(page18)
        Dim flow18_3847 As New System.Windows.Forms.FlowLayoutPanel()
        flow18_3847.Dock = System.Windows.Forms.DockStyle.Fill
        flow18_3847.AutoScroll = True
        Me.FirstPanel.Size = New System.Drawing.Size(1180, 640)
        Me.FirstPanel.AutoScroll = True
        Me.FirstPanel.Controls.Add(flow18_3847)
        page18.Controls.Add(Me.FirstPanel)
        flow18_3847.Controls.Add(Me.FirstButton)
        Me.FirstLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.FirstLabel)
        Me.OptionCheckBox.AutoSize = True
        flow18_3847.Controls.Add(Me.OptionCheckBox)
        flow18_3847.Controls.Add(Me.SecondButton)
        flow18_3847.Controls.Add(Me.FirstMaskedTextBox)
        flow18_3847.Controls.Add(Me.ItemComboBox)
        flow18_3847.Controls.Add(Me.SecondMaskedTextBox)
        Me.SecondLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.SecondLabel)
        Me.ThirdLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.ThirdLabel)
        flow18_3847.Controls.Add(Me.ThirdMaskedTextBox)
        Me.FourthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.FourthLabel)
        flow18_3847.Controls.Add(Me.ThirdButton)
        flow18_3847.Controls.Add(Me.FourthMaskedTextBox)
        flow18_3847.Controls.Add(Me.FifthMaskedTextBox)
        Me.FifthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.FifthLabel)
        Me.SixthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.SixthLabel)
        Me.SeventhLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.SeventhLabel)
        Me.EighthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.EighthLabel)
        Me.NinthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.NinthLabel)
        Me.TenthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.TenthLabel)
        Me.EleventhLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.EleventhLabel)
        Me.TwelfthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.TwelfthLabel)
        Me.ThirteenthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.ThirteenthLabel)
        Me.FourteenthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.FourteenthLabel)
        Me.SecondPanel.Size = New System.Drawing.Size(300, 150)
        flow18_3847.Controls.Add(Me.SecondPanel)
        Me.ThirdPanel.Size = New System.Drawing.Size(300, 150)
        flow18_3847.Controls.Add(Me.ThirdPanel)
        Me.MainRichTextBox.Size = New System.Drawing.Size(300, 120)
        flow18_3847.Controls.Add(Me.MainRichTextBox)
        Me.FifteenthLabel.AutoSize = True
        flow18_3847.Controls.Add(Me.FifteenthLabel)
        flow18_3847.Controls.Add(Me.FourthButton)
        ' DealerManagement/frm_0_0대리점관리자용.ShopGridAndSettingsButtons.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.detailTab2)
        Me.shopGrid.Columns.Add(Me.nameColumn2)
        Me.shopGrid.Columns.Add(Me.enabledColumn)
        Me.shopGrid.Columns.Add(Me.visibleColumn)
        Me.shopGrid.Columns.Add(Me.lockColumn)
        Me.shopGrid.Columns.Add(Me.checkColumn)
        Me.shopGrid.Columns.Add(Me.codeColumn2)
        Me.shopGrid.Columns.Add(Me.quantityColumn)
        Dim flow18_3911 As New System.Windows.Forms.FlowLayoutPanel()
        flow18_3911.Dock = System.Windows.Forms.DockStyle.Fill
        flow18_3911.AutoScroll = True
        Me.detailTab2.Controls.Add(flow18_3911)
        flow18_3911.Controls.Add(Me.saveFeeLimitButton)
        Me.quantityLabel2.AutoSize = True
        flow18_3911.Controls.Add(Me.quantityLabel2)
        Me.autoCheckBox.AutoSize = True
        flow18_3911.Controls.Add(Me.autoCheckBox)
        Me.printCheckBox.AutoSize = True
        flow18_3911.Controls.Add(Me.printCheckBox)
        flow18_3911.Controls.Add(Me.bannerAdSettingsButton)
        Me.shopGrid.Size = New System.Drawing.Size(640, 300)
        flow18_3911.Controls.Add(Me.shopGrid)
        flow18_3911.Controls.Add(Me.environmentSettingsButton)
        Me.markCheckBox.AutoSize = True
        flow18_3911.Controls.Add(Me.markCheckBox)
        Me.stockLabel.AutoSize = True
        flow18_3911.Controls.Add(Me.stockLabel)
        Me.totalLabel4.AutoSize = True
        flow18_3911.Controls.Add(Me.totalLabel4)
        flow18_3911.Controls.Add(Me.statisticsButton)
        flow18_3911.Controls.Add(Me.barcodePicture)
        ' DealerManagement/frm_0_0대리점관리자용.MarkerAndPhoneSearch.Designer.vb
        Dim page19 As New System.Windows.Forms.TabPage()
        page19.Name = "page19"
        page19.Text = "dgv_휴대폰검색"
        Me.MainTabControl.TabPages.Add(page19)
        Dim flow19_3939 As New System.Windows.Forms.FlowLayoutPanel()
        flow19_3939.Dock = System.Windows.Forms.DockStyle.Fill
        flow19_3939.AutoScroll = True
        page19.Controls.Add(flow19_3939)
        Me.dgv_휴대폰검색.Size = New System.Drawing.Size(640, 300)
        flow19_3939.Controls.Add(Me.dgv_휴대폰검색)
        Me.lb_휴대폰검색settingBtn.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_휴대폰검색settingBtn)
        Me.lb_휴대폰검색setting.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_휴대폰검색setting)
        flow19_3939.Controls.Add(Me.btn_좌표열기)
        flow19_3939.Controls.Add(Me.btn_좌표입력)
        Me.dgv_마커조회.Size = New System.Drawing.Size(640, 300)
        flow19_3939.Controls.Add(Me.dgv_마커조회)
        Me.dgv_통계.Size = New System.Drawing.Size(640, 300)
        flow19_3939.Controls.Add(Me.dgv_통계)
        Me.dgv_내용.Size = New System.Drawing.Size(640, 300)
        flow19_3939.Controls.Add(Me.dgv_내용)
        Me.lb_마지막정보.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_마지막정보)
        Me.lb_내차량.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_내차량)
        Me.lb_마커정보.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_마커정보)
        Me.lb_건수.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_건수)
        Me.lb_안내.AutoSize = True
        flow19_3939.Controls.Add(Me.lb_안내)
        ' DealerManagement/frm_0_0대리점관리자용.LetteredTabControls.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.TabPageA)
        Me.MainTabControl.TabPages.Add(Me.TabPageB)
        Dim flow19_3970 As New System.Windows.Forms.FlowLayoutPanel()
        flow19_3970.Dock = System.Windows.Forms.DockStyle.Fill
        flow19_3970.AutoScroll = True
        Me.PanelA.Size = New System.Drawing.Size(1180, 640)
        Me.PanelA.AutoScroll = True
        Me.PanelA.Controls.Add(flow19_3970)
        Me.TabPageA.Controls.Add(Me.PanelA)
        Me.CheckBoxA.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxA)
        Me.CheckBoxB.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxB)
        flow19_3970.Controls.Add(Me.ButtonA)
        Me.DataGridViewA.Size = New System.Drawing.Size(640, 300)
        flow19_3970.Controls.Add(Me.DataGridViewA)
        Me.LabelA.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelA)
        Me.PanelB.Size = New System.Drawing.Size(300, 150)
        flow19_3970.Controls.Add(Me.PanelB)
        Me.CheckBoxC.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxC)
        flow19_3970.Controls.Add(Me.ButtonB)
        Me.CheckBoxD.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxD)
        Me.CheckBoxE.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxE)
        Me.CheckBoxF.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxF)
        Me.CheckBoxG.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxG)
        Me.CheckBoxH.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxH)
        Me.CheckBoxI.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxI)
        Me.CheckBoxJ.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxJ)
        Me.CheckBoxK.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxK)
        Me.CheckBoxL.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxL)
        Me.LabelB.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelB)
        Me.LabelC.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelC)
        Me.LabelD.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelD)
        Me.CheckBoxM.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxM)
        Me.CheckBoxN.AutoSize = True
        flow19_3970.Controls.Add(Me.CheckBoxN)
        Me.LabelE.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelE)
        flow19_3970.Controls.Add(Me.TextBoxA)
        Me.LabelF.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelF)
        Me.LabelG.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelG)
        Me.LabelH.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelH)
        flow19_3970.Controls.Add(Me.ComboBoxA)
        Me.LabelI.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelI)
        flow19_3970.Controls.Add(Me.ButtonC)
        flow19_3970.Controls.Add(Me.ButtonD)
        flow19_3970.Controls.Add(Me.ButtonE)
        Me.LabelJ.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelJ)
        Me.LabelK.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelK)
        Me.LabelL.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelL)
        Me.LabelM.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelM)
        Me.LabelN.AutoSize = True
        flow19_3970.Controls.Add(Me.LabelN)
        ' ZENNENO/frm_0_0대리점관리자용.DealerGridAndToolbar.Designer.vb
        Me.gridContextMenu.Items.Add(Me.exportMenuItem2)
        Me.gridContextMenu.Items.Add(Me.printMenuItem)
        Dim page20 As New System.Windows.Forms.TabPage()
        page20.Name = "page20"
        page20.Text = "toolbarPanel2"
        Me.MainTabControl.TabPages.Add(page20)
        Dim flow20_4051 As New System.Windows.Forms.FlowLayoutPanel()
        flow20_4051.Dock = System.Windows.Forms.DockStyle.Fill
        flow20_4051.AutoScroll = True
        Me.toolbarPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.toolbarPanel2.AutoScroll = True
        Me.toolbarPanel2.Controls.Add(flow20_4051)
        page20.Controls.Add(Me.toolbarPanel2)
        Me.statusLabel4.AutoSize = True
        flow20_4051.Controls.Add(Me.statusLabel4)
        Me.titleLabel4.AutoSize = True
        flow20_4051.Controls.Add(Me.titleLabel4)
        flow20_4051.Controls.Add(Me.searchTextBox)
        flow20_4051.Controls.Add(Me.saveButton2)
        Me.activeCheckBox2.AutoSize = True
        flow20_4051.Controls.Add(Me.activeCheckBox2)
        flow20_4051.Controls.Add(Me.quantityUpDown)
        flow20_4051.Controls.Add(Me.dealerComboBox)
        flow20_4051.Controls.Add(Me.nameTextBox2)
        Me.nameLabel.AutoSize = True
        flow20_4051.Controls.Add(Me.nameLabel)
        Me.codeLabel.AutoSize = True
        flow20_4051.Controls.Add(Me.codeLabel)
        flow20_4051.Controls.Add(Me.cancelButton3)
        flow20_4051.Controls.Add(Me.codeTextBox)
        flow20_4051.Controls.Add(Me.regionComboBox2)
        flow20_4051.Controls.Add(Me.searchButton4)
        flow20_4051.Controls.Add(Me.closeButton)
        Me.descriptionLabel.AutoSize = True
        flow20_4051.Controls.Add(Me.descriptionLabel)
        flow20_4051.Controls.Add(Me.logoPictureBox)
        Me.footerPanel.Size = New System.Drawing.Size(300, 150)
        flow20_4051.Controls.Add(Me.footerPanel)
        flow20_4051.Controls.Add(Me.helpPictureBox)
        flow20_4051.Controls.Add(Me.refreshPictureBox)
        flow20_4051.Controls.Add(Me.printPictureBox)
        flow20_4051.Controls.Add(Me.closePictureBox)
        flow20_4051.Controls.Add(Me.searchPictureBox2)
        Me.gridPanel.Size = New System.Drawing.Size(300, 150)
        flow20_4051.Controls.Add(Me.gridPanel)
        Me.dealerGrid.Size = New System.Drawing.Size(640, 300)
        flow20_4051.Controls.Add(Me.dealerGrid)
        Me.emptyLabel.AutoSize = True
        flow20_4051.Controls.Add(Me.emptyLabel)
        Me.showInactiveCheckBox.AutoSize = True
        flow20_4051.Controls.Add(Me.showInactiveCheckBox)
        ' ZENNENO/CompanyManage.Designer.vb
        Dim page21 As New System.Windows.Forms.TabPage()
        page21.Name = "page21"
        page21.Text = "Panel3"
        Me.MainTabControl.TabPages.Add(page21)
        Dim flow21_4101 As New System.Windows.Forms.FlowLayoutPanel()
        flow21_4101.Dock = System.Windows.Forms.DockStyle.Fill
        flow21_4101.AutoScroll = True
        Me.Panel3.Size = New System.Drawing.Size(1180, 640)
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(flow21_4101)
        page21.Controls.Add(Me.Panel3)
        flow21_4101.Controls.Add(Me.PictureBox1)
        flow21_4101.Controls.Add(Me.PictureBox3)
        flow21_4101.Controls.Add(Me.PictureBox2)
        flow21_4101.Controls.Add(Me.PictureBox10)
        Me.CheckBox4.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox4)
        Me.Panel17.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.Panel17)
        Me.Panel18.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.Panel18)
        flow21_4101.Controls.Add(Me.Button1)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.GroupBox1)
        Me.CheckBox2.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox2)
        Me.Panel28.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.Panel28)
        Me.GroupBox10.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.GroupBox10)
        Me.CheckBox23.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox23)
        Me.CheckBox5.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox5)
        Me.rdoHocHul_Off.AutoSize = True
        flow21_4101.Controls.Add(Me.rdoHocHul_Off)
        Me.CheckBox8.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox8)
        Me.CheckBox9.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox9)
        Me.CheckBox10.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox10)
        Me.CheckBox11.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox11)
        Me.CheckBox12.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox12)
        flow21_4101.Controls.Add(Me.Button8)
        flow21_4101.Controls.Add(Me.Button10)
        Me.GroupBox13.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.GroupBox13)
        flow21_4101.Controls.Add(Me.TextBox3)
        flow21_4101.Controls.Add(Me.TextBox8)
        Me.Label10.AutoSize = True
        flow21_4101.Controls.Add(Me.Label10)
        Me.Label14.AutoSize = True
        flow21_4101.Controls.Add(Me.Label14)
        Me.Panel4.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.Panel4)
        flow21_4101.Controls.Add(Me.Button13)
        Me.GroupBox9.Size = New System.Drawing.Size(300, 150)
        flow21_4101.Controls.Add(Me.GroupBox9)
        Me.CheckBox22.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox22)
        Me.CheckBox1.AutoSize = True
        flow21_4101.Controls.Add(Me.CheckBox1)
        Me.agreeCheck.AutoSize = True
        flow21_4101.Controls.Add(Me.agreeCheck)
        ' ZENNENO/frm_0_0대리점관리자용.DriverFormControls.Designer.vb
        Dim page22 As New System.Windows.Forms.TabPage()
        page22.Name = "page22"
        page22.Text = "Panel2"
        Me.MainTabControl.TabPages.Add(page22)
        Dim flow22_4167 As New System.Windows.Forms.FlowLayoutPanel()
        flow22_4167.Dock = System.Windows.Forms.DockStyle.Fill
        flow22_4167.AutoScroll = True
        Me.Panel2.Size = New System.Drawing.Size(1180, 640)
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(flow22_4167)
        page22.Controls.Add(Me.Panel2)
        flow22_4167.Controls.Add(Me.NumberInput13)
        flow22_4167.Controls.Add(Me.Button12)
        Me.Label111.AutoSize = True
        flow22_4167.Controls.Add(Me.Label111)
        flow22_4167.Controls.Add(Me.NumberInput2)
        Me.CheckBox3.AutoSize = True
        flow22_4167.Controls.Add(Me.CheckBox3)
        flow22_4167.Controls.Add(Me.ComboBox15)
        flow22_4167.Controls.Add(Me.Button22)
        Me.Label25.AutoSize = True
        flow22_4167.Controls.Add(Me.Label25)
        flow22_4167.Controls.Add(Me.NumberInput32)
        Me.Panel5.Size = New System.Drawing.Size(300, 150)
        flow22_4167.Controls.Add(Me.Panel5)
        Me.CheckBox6.AutoSize = True
        flow22_4167.Controls.Add(Me.CheckBox6)
        Me.Label3.AutoSize = True
        flow22_4167.Controls.Add(Me.Label3)
        Me.Label4.AutoSize = True
        flow22_4167.Controls.Add(Me.Label4)
        flow22_4167.Controls.Add(Me.Button32)
        Me.Panel6.Size = New System.Drawing.Size(300, 150)
        flow22_4167.Controls.Add(Me.Panel6)
        Me.CheckBox102.AutoSize = True
        flow22_4167.Controls.Add(Me.CheckBox102)
        Me.RichTextBox1.Size = New System.Drawing.Size(300, 120)
        flow22_4167.Controls.Add(Me.RichTextBox1)
        flow22_4167.Controls.Add(Me.Button4)
        flow22_4167.Controls.Add(Me.ComboBox22)
        flow22_4167.Controls.Add(Me.Button5)
        Me.Label53.AutoSize = True
        flow22_4167.Controls.Add(Me.Label53)
        flow22_4167.Controls.Add(Me.TextBox12)
        flow22_4167.Controls.Add(Me.TextBox2)
        flow22_4167.Controls.Add(Me.TextBox4)
        flow22_4167.Controls.Add(Me.TextBox52)
        flow22_4167.Controls.Add(Me.TextBox6)
        ' ZENNENO/frm_0_0대리점관리자용.ChargeSearchGrids.Designer.vb
        Dim page23 As New System.Windows.Forms.TabPage()
        page23.Name = "page23"
        page23.Text = "SearchPanel"
        Me.MainTabControl.TabPages.Add(page23)
        Dim flow23_4216 As New System.Windows.Forms.FlowLayoutPanel()
        flow23_4216.Dock = System.Windows.Forms.DockStyle.Fill
        flow23_4216.AutoScroll = True
        Me.SearchPanel.Size = New System.Drawing.Size(1180, 640)
        Me.SearchPanel.AutoScroll = True
        Me.SearchPanel.Controls.Add(flow23_4216)
        page23.Controls.Add(Me.SearchPanel)
        Me.ProductGrid.Size = New System.Drawing.Size(640, 300)
        flow23_4216.Controls.Add(Me.ProductGrid)
        Me.ButtonPanel2.Size = New System.Drawing.Size(300, 150)
        flow23_4216.Controls.Add(Me.ButtonPanel2)
        Me.HistoryGrid.Size = New System.Drawing.Size(640, 300)
        flow23_4216.Controls.Add(Me.HistoryGrid)
        Me.DetailPanel.Size = New System.Drawing.Size(300, 150)
        flow23_4216.Controls.Add(Me.DetailPanel)
        flow23_4216.Controls.Add(Me.NameTextBox5)
        flow23_4216.Controls.Add(Me.CodeTextBox2)
        flow23_4216.Controls.Add(Me.MemberPhoneTextBox)
        flow23_4216.Controls.Add(Me.MemberIdTextBox)
        Me.AgencyGrid.Size = New System.Drawing.Size(640, 300)
        flow23_4216.Controls.Add(Me.AgencyGrid)
        Me.SummaryLabel.AutoSize = True
        flow23_4216.Controls.Add(Me.SummaryLabel)
        ' ZENNENO/frm_0_0대리점관리자용.DriverAuthControls.Designer.vb
        Dim page24 As New System.Windows.Forms.TabPage()
        page24.Name = "page24"
        page24.Text = "GetButtonPanel4"
        Me.MainTabControl.TabPages.Add(page24)
        Dim flow24_4244 As New System.Windows.Forms.FlowLayoutPanel()
        flow24_4244.Dock = System.Windows.Forms.DockStyle.Fill
        flow24_4244.AutoScroll = True
        Me.GetButtonPanel4.Size = New System.Drawing.Size(1180, 640)
        Me.GetButtonPanel4.AutoScroll = True
        Me.GetButtonPanel4.Controls.Add(flow24_4244)
        page24.Controls.Add(Me.GetButtonPanel4)
        flow24_4244.Controls.Add(Me.SetLogoPicture4)
        Me.GetCaptionLabel.AutoSize = True
        flow24_4244.Controls.Add(Me.GetCaptionLabel)
        flow24_4244.Controls.Add(Me.GetSearchButton11)
        flow24_4244.Controls.Add(Me.GetSaveButton9)
        Me.GetDealerGrid5.Size = New System.Drawing.Size(640, 300)
        flow24_4244.Controls.Add(Me.GetDealerGrid5)
        Me.GetDetailGrid.Size = New System.Drawing.Size(640, 300)
        flow24_4244.Controls.Add(Me.GetDetailGrid)
        flow24_4244.Controls.Add(Me.GetAddButton3)
        flow24_4244.Controls.Add(Me.SetDeleteButton)
        flow24_4244.Controls.Add(Me.GetEditButton)
        flow24_4244.Controls.Add(Me.GetRefreshButton4)
        Me.GetActiveCheckBox2.AutoSize = True
        flow24_4244.Controls.Add(Me.GetActiveCheckBox2)
        Me.GetAutoCheckBox2.AutoSize = True
        flow24_4244.Controls.Add(Me.GetAutoCheckBox2)
        Me.GetPrintCheckBox3.AutoSize = True
        flow24_4244.Controls.Add(Me.GetPrintCheckBox3)
        Me.GetExportCheckBox.AutoSize = True
        flow24_4244.Controls.Add(Me.GetExportCheckBox)
        Me.GetFilterCheckBox2.AutoSize = True
        flow24_4244.Controls.Add(Me.GetFilterCheckBox2)
        Me.GetSelectAllCheckBox3.AutoSize = True
        flow24_4244.Controls.Add(Me.GetSelectAllCheckBox3)
        flow24_4244.Controls.Add(Me.GetCloseButton7)
        flow24_4244.Controls.Add(Me.GetSubmitButton)
        flow24_4244.Controls.Add(Me.GetCancelButton5)
        Me.GetLockCheckBox.AutoSize = True
        flow24_4244.Controls.Add(Me.GetLockCheckBox)
        Me.GetStatusLabel2.AutoSize = True
        flow24_4244.Controls.Add(Me.GetStatusLabel2)
        flow24_4244.Controls.Add(Me.GetSearchTextBox4)
        Me.GetCountLabel4.AutoSize = True
        flow24_4244.Controls.Add(Me.GetCountLabel4)
        flow24_4244.Controls.Add(Me.GetNewButton)
        flow24_4244.Controls.Add(Me.GetPrintButton3)
        flow24_4244.Controls.Add(Me.GetHelpButton)
        Me.GetChartPanel.Size = New System.Drawing.Size(300, 150)
        flow24_4244.Controls.Add(Me.GetChartPanel)
        ' ZENNENO/frm_0_0대리점관리자용.DriverFieldInputs.Designer.vb
        Dim page25 As New System.Windows.Forms.TabPage()
        page25.Name = "page25"
        page25.Text = "Panel1"
        Me.MainTabControl.TabPages.Add(page25)
        Dim flow25_4296 As New System.Windows.Forms.FlowLayoutPanel()
        flow25_4296.Dock = System.Windows.Forms.DockStyle.Fill
        flow25_4296.AutoScroll = True
        Me.Panel1.Size = New System.Drawing.Size(1180, 640)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(flow25_4296)
        page25.Controls.Add(Me.Panel1)
        flow25_4296.Controls.Add(Me.MaskedTextBox1)
        flow25_4296.Controls.Add(Me.MaskedTextBox2)
        flow25_4296.Controls.Add(Me.ComboBox1)
        Me.Label15.AutoSize = True
        flow25_4296.Controls.Add(Me.Label15)
        Me.Label24.AutoSize = True
        flow25_4296.Controls.Add(Me.Label24)
        Me.Label35.AutoSize = True
        flow25_4296.Controls.Add(Me.Label35)
        Me.Label45.AutoSize = True
        flow25_4296.Controls.Add(Me.Label45)
        Me.Label54.AutoSize = True
        flow25_4296.Controls.Add(Me.Label54)
        Me.Label6.AutoSize = True
        flow25_4296.Controls.Add(Me.Label6)
        Me.Label7.AutoSize = True
        flow25_4296.Controls.Add(Me.Label7)
        flow25_4296.Controls.Add(Me.Button2)
        Me.Panel23.Size = New System.Drawing.Size(300, 150)
        flow25_4296.Controls.Add(Me.Panel23)
        flow25_4296.Controls.Add(Me.NumberInput12)
        flow25_4296.Controls.Add(Me.NumberInput23)
        flow25_4296.Controls.Add(Me.NumberInput3)
        flow25_4296.Controls.Add(Me.NumberInput4)
        flow25_4296.Controls.Add(Me.NumberInput5)
        flow25_4296.Controls.Add(Me.NumberInput6)
        flow25_4296.Controls.Add(Me.Button3)
        Me.Label8.AutoSize = True
        flow25_4296.Controls.Add(Me.Label8)
        Me.Label9.AutoSize = True
        flow25_4296.Controls.Add(Me.Label9)
        Me.Label112.AutoSize = True
        flow25_4296.Controls.Add(Me.Label112)
        Me.Label122.AutoSize = True
        flow25_4296.Controls.Add(Me.Label122)
        Me.Label132.AutoSize = True
        flow25_4296.Controls.Add(Me.Label132)
        Me.Label142.AutoSize = True
        flow25_4296.Controls.Add(Me.Label142)
        Me.Panel32.Size = New System.Drawing.Size(300, 150)
        flow25_4296.Controls.Add(Me.Panel32)
        flow25_4296.Controls.Add(Me.NumberInput7)
        flow25_4296.Controls.Add(Me.NumberInput8)
        flow25_4296.Controls.Add(Me.NumberInput9)
        Me.Label153.AutoSize = True
        flow25_4296.Controls.Add(Me.Label153)
        Me.Label16.AutoSize = True
        flow25_4296.Controls.Add(Me.Label16)
        Me.Label17.AutoSize = True
        flow25_4296.Controls.Add(Me.Label17)
        Me.Label18.AutoSize = True
        flow25_4296.Controls.Add(Me.Label18)
        Me.Label20.AutoSize = True
        flow25_4296.Controls.Add(Me.Label20)
        flow25_4296.Controls.Add(Me.Button42)
        ' ZENNENO/frm_0_0대리점관리자용.DriverDetailInputs.Designer.vb
        Dim page26 As New System.Windows.Forms.TabPage()
        page26.Name = "page26"
        page26.Text = "Panel13"
        Me.MainTabControl.TabPages.Add(page26)
        Dim flow26_4363 As New System.Windows.Forms.FlowLayoutPanel()
        flow26_4363.Dock = System.Windows.Forms.DockStyle.Fill
        flow26_4363.AutoScroll = True
        Me.Panel13.Size = New System.Drawing.Size(1180, 640)
        Me.Panel13.AutoScroll = True
        Me.Panel13.Controls.Add(flow26_4363)
        page26.Controls.Add(Me.Panel13)
        Me.CheckBox24.AutoSize = True
        flow26_4363.Controls.Add(Me.CheckBox24)
        Me.CheckBox13.AutoSize = True
        flow26_4363.Controls.Add(Me.CheckBox13)
        Me.Label12.AutoSize = True
        flow26_4363.Controls.Add(Me.Label12)
        Me.Label22.AutoSize = True
        flow26_4363.Controls.Add(Me.Label22)
        flow26_4363.Controls.Add(Me.ComboBox13)
        Me.Label33.AutoSize = True
        flow26_4363.Controls.Add(Me.Label33)
        Me.Label44.AutoSize = True
        flow26_4363.Controls.Add(Me.Label44)
        flow26_4363.Controls.Add(Me.ComboBox2)
        Me.Label52.AutoSize = True
        flow26_4363.Controls.Add(Me.Label52)
        Me.Label62.AutoSize = True
        flow26_4363.Controls.Add(Me.Label62)
        flow26_4363.Controls.Add(Me.TextBox22)
        flow26_4363.Controls.Add(Me.TextBox32)
        flow26_4363.Controls.Add(Me.TextBox42)
        flow26_4363.Controls.Add(Me.TextBox5)
        flow26_4363.Controls.Add(Me.TextBox62)
        Me.Label72.AutoSize = True
        flow26_4363.Controls.Add(Me.Label72)
        Me.Label82.AutoSize = True
        flow26_4363.Controls.Add(Me.Label82)
        Me.Label11.AutoSize = True
        flow26_4363.Controls.Add(Me.Label11)
        Me.Label123.AutoSize = True
        flow26_4363.Controls.Add(Me.Label123)
        Me.Label13.AutoSize = True
        flow26_4363.Controls.Add(Me.Label13)
        flow26_4363.Controls.Add(Me.NumericUpDown1)
        flow26_4363.Controls.Add(Me.NumericUpDown2)
        Me.Label152.AutoSize = True
        flow26_4363.Controls.Add(Me.Label152)
        flow26_4363.Controls.Add(Me.NumericUpDown3)
        flow26_4363.Controls.Add(Me.NumericUpDown4)
        flow26_4363.Controls.Add(Me.MaskedTextBox12)
        flow26_4363.Controls.Add(Me.ComboBox3)
        flow26_4363.Controls.Add(Me.ComboBox4)
        Me.Label172.AutoSize = True
        flow26_4363.Controls.Add(Me.Label172)
        Me.Label182.AutoSize = True
        flow26_4363.Controls.Add(Me.Label182)
        Me.Label192.AutoSize = True
        flow26_4363.Controls.Add(Me.Label192)
        Me.Label202.AutoSize = True
        flow26_4363.Controls.Add(Me.Label202)
        flow26_4363.Controls.Add(Me.TextBox7)
        Me.Label21.AutoSize = True
        flow26_4363.Controls.Add(Me.Label21)
        ' ZENNENO/frm_0_0대리점관리자용.SampleSearchControls.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.tabPage_spi)
        Dim flow26_4425 As New System.Windows.Forms.FlowLayoutPanel()
        flow26_4425.Dock = System.Windows.Forms.DockStyle.Fill
        flow26_4425.AutoScroll = True
        Me.pnl_search_address_name.Size = New System.Drawing.Size(1180, 640)
        Me.pnl_search_address_name.AutoScroll = True
        Me.pnl_search_address_name.Controls.Add(flow26_4425)
        Me.tabPage_spi.Controls.Add(Me.pnl_search_address_name)
        Me.lbl_listview_worker_name.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_listview_worker_name)
        flow26_4425.Controls.Add(Me.txt_listview_worker_depth3_regcode)
        Me.lbl_search_field_sampleid_1.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_search_field_sampleid_1)
        Me.lbl_search_field_dealer_sampleid.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_search_field_dealer_sampleid)
        flow26_4425.Controls.Add(Me.txt_sampleid_field)
        Me.lbl_dealer_sampleid_field.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_dealer_sampleid_field)
        flow26_4425.Controls.Add(Me.txt_dealer_sampleid_field)
        flow26_4425.Controls.Add(Me.txt_search_address_name)
        flow26_4425.Controls.Add(Me.btn_search_address_name)
        Me.lbl_call_info.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_call_info)
        flow26_4425.Controls.Add(Me.cmb_search_add_name)
        flow26_4425.Controls.Add(Me.btn_report_reg_id)
        Me.lbl_report_reg_id.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_report_reg_id)
        Me.pnl_report_reg_id.Size = New System.Drawing.Size(300, 150)
        flow26_4425.Controls.Add(Me.pnl_report_reg_id)
        Me.lbl_xray_save_date.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_xray_save_date)
        Me.lbl_xray_save_date_value.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_xray_save_date_value)
        flow26_4425.Controls.Add(Me.btn_xray_pre_save)
        Me.lbl_cell_mem_5.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_cell_mem_5)
        Me.lbl_dealer_direct_pay.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_dealer_direct_pay)
        Me.lbl_dealer_inout.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_dealer_inout)
        flow26_4425.Controls.Add(Me.btn_dealer_direct_pay_show)
        Me.lbl_x_sample_summary.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_x_sample_summary)
        flow26_4425.Controls.Add(Me.btn_dealer_inout_show)
        Me.pnl_xray_date_search.Size = New System.Drawing.Size(300, 150)
        flow26_4425.Controls.Add(Me.pnl_xray_date_search)
        Me.lbl_sample_summary.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_sample_summary)
        Me.pnl_sample_summary.Size = New System.Drawing.Size(300, 150)
        flow26_4425.Controls.Add(Me.pnl_sample_summary)
        Me.lbl_sample_search.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_sample_search)
        flow26_4425.Controls.Add(Me.num_sample_count)
        flow26_4425.Controls.Add(Me.btn_sample_summary)
        Me.lbl_x_total_sample_cnt.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_x_total_sample_cnt)
        flow26_4425.Controls.Add(Me.cmb_sample_search)
        Me.lbl_x_sample_show_id.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_x_sample_show_id)
        flow26_4425.Controls.Add(Me.btn_sample_search)
        flow26_4425.Controls.Add(Me.txt_cost_month_add)
        Me.lbl_cost_month_add.AutoSize = True
        flow26_4425.Controls.Add(Me.lbl_cost_month_add)
        flow26_4425.Controls.Add(Me.txt_cost_deposit_discount)
        Me.label_cost_deposit_discount.AutoSize = True
        flow26_4425.Controls.Add(Me.label_cost_deposit_discount)
        Me.checkBox_receipt.AutoSize = True
        flow26_4425.Controls.Add(Me.checkBox_receipt)
        ' ZENNENO/frm_0_0대리점관리자용.DispatchGridsAndTimers.Designer.vb
        Dim page27 As New System.Windows.Forms.TabPage()
        page27.Name = "page27"
        page27.Text = "ContentPanel2"
        Me.MainTabControl.TabPages.Add(page27)
        Dim flow27_4497 As New System.Windows.Forms.FlowLayoutPanel()
        flow27_4497.Dock = System.Windows.Forms.DockStyle.Fill
        flow27_4497.AutoScroll = True
        Me.ContentPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.ContentPanel2.AutoScroll = True
        Me.ContentPanel2.Controls.Add(flow27_4497)
        page27.Controls.Add(Me.ContentPanel2)
        flow27_4497.Controls.Add(Me.SubmitButton)
        flow27_4497.Controls.Add(Me.PhoneTextBox)
        flow27_4497.Controls.Add(Me.FaxTextBox)
        Me.StatusLabel3.AutoSize = True
        flow27_4497.Controls.Add(Me.StatusLabel3)
        Me.HintLabel.AutoSize = True
        flow27_4497.Controls.Add(Me.HintLabel)
        Me.NoteLabel2.AutoSize = True
        flow27_4497.Controls.Add(Me.NoteLabel2)
        Me.DateLabel2.AutoSize = True
        flow27_4497.Controls.Add(Me.DateLabel2)
        Me.ErrorLabel.AutoSize = True
        flow27_4497.Controls.Add(Me.ErrorLabel)
        Me.CountLabel3.AutoSize = True
        flow27_4497.Controls.Add(Me.CountLabel3)
        Me.DealerGrid3.Size = New System.Drawing.Size(640, 300)
        flow27_4497.Controls.Add(Me.DealerGrid3)
        Me.StockGrid.Size = New System.Drawing.Size(640, 300)
        flow27_4497.Controls.Add(Me.StockGrid)
        Me.OrderGrid.Size = New System.Drawing.Size(640, 300)
        flow27_4497.Controls.Add(Me.OrderGrid)
        Me.HistoryGrid2.Size = New System.Drawing.Size(640, 300)
        flow27_4497.Controls.Add(Me.HistoryGrid2)
        Me.SummaryGrid3.Size = New System.Drawing.Size(640, 300)
        flow27_4497.Controls.Add(Me.SummaryGrid3)
        ' ZENNENO/frm_0_0대리점관리자용.ContactLabelsAndWorker.vb
        Dim page28 As New System.Windows.Forms.TabPage()
        page28.Name = "page28"
        page28.Text = "StatusLabel6"
        Me.MainTabControl.TabPages.Add(page28)
        Dim flow28_4534 As New System.Windows.Forms.FlowLayoutPanel()
        flow28_4534.Dock = System.Windows.Forms.DockStyle.Fill
        flow28_4534.AutoScroll = True
        page28.Controls.Add(flow28_4534)
        Me.StatusLabel6.AutoSize = True
        flow28_4534.Controls.Add(Me.StatusLabel6)
        Me.DetailLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.DetailLabel)
        Me.TotalLabel3.AutoSize = True
        flow28_4534.Controls.Add(Me.TotalLabel3)
        flow28_4534.Controls.Add(Me.DiscountUpDown)
        flow28_4534.Controls.Add(Me.CodeMaskBox)
        Me.ManagerLabel2.AutoSize = True
        flow28_4534.Controls.Add(Me.ManagerLabel2)
        Me.AddressLabel2.AutoSize = True
        flow28_4534.Controls.Add(Me.AddressLabel2)
        Me.PhoneLabel2.AutoSize = True
        flow28_4534.Controls.Add(Me.PhoneLabel2)
        Me.NameLabel2.AutoSize = True
        flow28_4534.Controls.Add(Me.NameLabel2)
        flow28_4534.Controls.Add(Me.NameTextBox3)
        Me.CodeLabel3.AutoSize = True
        flow28_4534.Controls.Add(Me.CodeLabel3)
        Me.OwnerLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.OwnerLabel)
        Me.CommentLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.CommentLabel)
        flow28_4534.Controls.Add(Me.CommentTextBox)
        Me.ContactLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.ContactLabel)
        flow28_4534.Controls.Add(Me.ContactTextBox)
        Me.FaxLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.FaxLabel)
        flow28_4534.Controls.Add(Me.SortComboBox)
        Me.ClosedCheckBox.AutoSize = True
        flow28_4534.Controls.Add(Me.ClosedCheckBox)
        Me.DefaultCheckBox2.AutoSize = True
        flow28_4534.Controls.Add(Me.DefaultCheckBox2)
        Me.SearchLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.SearchLabel)
        Me.ResultLabel.AutoSize = True
        flow28_4534.Controls.Add(Me.ResultLabel)
        ' ZENNENO/frm_0_0대리점관리자용.CommandTabAndPictures.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.tp_명령어)
        Me.MainTabControl.TabPages.Add(Me.tp_상세)
        Me.MainTabControl.TabPages.Add(Me.tp_설정)
        Dim flow28_4580 As New System.Windows.Forms.FlowLayoutPanel()
        flow28_4580.Dock = System.Windows.Forms.DockStyle.Fill
        flow28_4580.AutoScroll = True
        Me.Panel14.Size = New System.Drawing.Size(1180, 640)
        Me.Panel14.AutoScroll = True
        Me.Panel14.Controls.Add(flow28_4580)
        Me.tp_명령어.Controls.Add(Me.Panel14)
        Me.lb_포지션버튼설명.AutoSize = True
        flow28_4580.Controls.Add(Me.lb_포지션버튼설명)
        Me.Panel12.Size = New System.Drawing.Size(300, 150)
        flow28_4580.Controls.Add(Me.Panel12)
        Me.lb_a샤프닝.AutoSize = True
        flow28_4580.Controls.Add(Me.lb_a샤프닝)
        Me.Label209.AutoSize = True
        flow28_4580.Controls.Add(Me.Label209)
        Me.cb_우측수열.AutoSize = True
        flow28_4580.Controls.Add(Me.cb_우측수열)
        Me.dg_예약수정.Size = New System.Drawing.Size(640, 300)
        flow28_4580.Controls.Add(Me.dg_예약수정)
        Me.Label108.AutoSize = True
        flow28_4580.Controls.Add(Me.Label108)
        Me.lb_합계.AutoSize = True
        flow28_4580.Controls.Add(Me.lb_합계)
        flow28_4580.Controls.Add(Me.btn_명령어실행)
        Me.Label2.AutoSize = True
        flow28_4580.Controls.Add(Me.Label2)
        flow28_4580.Controls.Add(Me.pic_명령어)
        flow28_4580.Controls.Add(Me.btn_초기화)
        flow28_4580.Controls.Add(Me.pic_fla_문구설정)
        flow28_4580.Controls.Add(Me.btn_cancel_cell경보)
        flow28_4580.Controls.Add(Me.btn_cancel_tray경보)
        Me.차이.Size = New System.Drawing.Size(300, 150)
        flow28_4580.Controls.Add(Me.차이)
        flow28_4580.Controls.Add(Me.btn_device_상세보기)
        flow28_4580.Controls.Add(Me.pic_출력)
        flow28_4580.Controls.Add(Me.pic_도움말)
        flow28_4580.Controls.Add(Me.pic_종료)
        ' ZENNENO/frm_0_0대리점관리자용.InitialLoadAndClosing.vb
        Dim page29 As New System.Windows.Forms.TabPage()
        page29.Name = "page29"
        page29.Text = "Btn_상점충전"
        Me.MainTabControl.TabPages.Add(page29)
        Dim flow29_4622 As New System.Windows.Forms.FlowLayoutPanel()
        flow29_4622.Dock = System.Windows.Forms.DockStyle.Fill
        flow29_4622.AutoScroll = True
        page29.Controls.Add(flow29_4622)
        flow29_4622.Controls.Add(Me.Btn_상점충전)
        flow29_4622.Controls.Add(Me.Btn_기사충전)
        flow29_4622.Controls.Add(Me.Btn_이동정산등록)
        flow29_4622.Controls.Add(Me.Btn_사용자관리)
        flow29_4622.Controls.Add(Me.Btn_부가세_일괄설정)
        flow29_4622.Controls.Add(Me.Btn_기사거부콜설정_2025)
        flow29_4622.Controls.Add(Me.Btn_도착시간설정_2025)
        flow29_4622.Controls.Add(Me.Btn_배달지역설정_2025)
        flow29_4622.Controls.Add(Me.Btn_거리요금설정_2025)
        flow29_4622.Controls.Add(Me.Btn_상점관리2025)
        flow29_4622.Controls.Add(Me.Btn_상점_광고배너설정_2025)
        flow29_4622.Controls.Add(Me.Button28)
        flow29_4622.Controls.Add(Me.Btn_상점설정복사)
        flow29_4622.Controls.Add(Me.Btn_페널티설정)
        flow29_4622.Controls.Add(Me.Btn_기사콜거부설정)
        flow29_4622.Controls.Add(Me.Btn_기사관리_2025)
        Me.dbg_대리점_읽어두기_2025.Size = New System.Drawing.Size(640, 300)
        flow29_4622.Controls.Add(Me.dbg_대리점_읽어두기_2025)
        ' ZENNENO/frm_0_0대리점관리자용.MainTabsAndOptions.Designer.vb
        Me.MainTabs.TabPages.Add(Me.FirstTabPage2)
        Me.MainTabs.TabPages.Add(Me.SecondTabPage)
        Me.MainTabs.TabPages.Add(Me.ThirdTabPage)
        Me.MainTabs.TabPages.Add(Me.FourthTabPage)
        Dim page30 As New System.Windows.Forms.TabPage()
        page30.Name = "page30"
        page30.Text = "ContentPanel4"
        Me.MainTabControl.TabPages.Add(page30)
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        page30.Controls.Add(Me.MainTabs)
        Dim flow30_4655 As New System.Windows.Forms.FlowLayoutPanel()
        flow30_4655.Dock = System.Windows.Forms.DockStyle.Fill
        flow30_4655.AutoScroll = True
        Me.ContentPanel4.Size = New System.Drawing.Size(1180, 640)
        Me.ContentPanel4.AutoScroll = True
        Me.ContentPanel4.Controls.Add(flow30_4655)
        Me.FirstTabPage2.Controls.Add(Me.ContentPanel4)
        Me.OptionBoxA.AutoSize = True
        flow30_4655.Controls.Add(Me.OptionBoxA)
        Me.OptionBoxB.AutoSize = True
        flow30_4655.Controls.Add(Me.OptionBoxB)
        Me.OptionBoxC.AutoSize = True
        flow30_4655.Controls.Add(Me.OptionBoxC)
        Me.OptionBoxD.AutoSize = True
        flow30_4655.Controls.Add(Me.OptionBoxD)
        Me.OptionBoxE.AutoSize = True
        flow30_4655.Controls.Add(Me.OptionBoxE)
        Me.SecondPanel2.Size = New System.Drawing.Size(300, 150)
        flow30_4655.Controls.Add(Me.SecondPanel2)
        Me.ThirdPanel2.Size = New System.Drawing.Size(300, 150)
        flow30_4655.Controls.Add(Me.ThirdPanel2)
        flow30_4655.Controls.Add(Me.CancelButton2)
        flow30_4655.Controls.Add(Me.LogoPicture)
        flow30_4655.Controls.Add(Me.HelpPicture)
        Me.TitleLabel3.AutoSize = True
        flow30_4655.Controls.Add(Me.TitleLabel3)
        flow30_4655.Controls.Add(Me.RegionComboBox4)
        Me.StatusLabel7.AutoSize = True
        flow30_4655.Controls.Add(Me.StatusLabel7)
        Me.InfoLabel2.AutoSize = True
        flow30_4655.Controls.Add(Me.InfoLabel2)
        flow30_4655.Controls.Add(Me.CloseButton6)
        flow30_4655.Controls.Add(Me.TypeComboBox3)
        flow30_4655.Controls.Add(Me.AmountInput5)
        flow30_4655.Controls.Add(Me.StoreComboBox)
        flow30_4655.Controls.Add(Me.YearComboBox)
        Me.TotalLabel8.AutoSize = True
        flow30_4655.Controls.Add(Me.TotalLabel8)
        Me.NoteLabel.AutoSize = True
        flow30_4655.Controls.Add(Me.NoteLabel)
        Me.VersionLabel.AutoSize = True
        flow30_4655.Controls.Add(Me.VersionLabel)
        ' ZENNENO/frm_0_0대리점관리자용.MessageOptionsAndGrids.Designer.vb
        Dim page31 As New System.Windows.Forms.TabPage()
        page31.Name = "page31"
        page31.Text = "ButtonPanel"
        Me.MainTabControl.TabPages.Add(page31)
        Dim flow31_4702 As New System.Windows.Forms.FlowLayoutPanel()
        flow31_4702.Dock = System.Windows.Forms.DockStyle.Fill
        flow31_4702.AutoScroll = True
        Me.ButtonPanel.Size = New System.Drawing.Size(1180, 640)
        Me.ButtonPanel.AutoScroll = True
        Me.ButtonPanel.Controls.Add(flow31_4702)
        page31.Controls.Add(Me.ButtonPanel)
        flow31_4702.Controls.Add(Me.SaveButton3)
        Me.StatusLabel2.AutoSize = True
        flow31_4702.Controls.Add(Me.StatusLabel2)
        Me.InfoLabel.AutoSize = True
        flow31_4702.Controls.Add(Me.InfoLabel)
        flow31_4702.Controls.Add(Me.CloseButton3)
        Me.ActiveCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.ActiveCheck)
        flow31_4702.Controls.Add(Me.LogoPicture2)
        flow31_4702.Controls.Add(Me.ThumbnailPicture)
        flow31_4702.Controls.Add(Me.BannerPicture)
        flow31_4702.Controls.Add(Me.IconPicture)
        Me.ShowDetailsCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.ShowDetailsCheck)
        Me.DealerGrid2.Size = New System.Drawing.Size(640, 300)
        flow31_4702.Controls.Add(Me.DealerGrid2)
        Me.ProductGrid2.Size = New System.Drawing.Size(640, 300)
        flow31_4702.Controls.Add(Me.ProductGrid2)
        Me.TotalLabel.AutoSize = True
        flow31_4702.Controls.Add(Me.TotalLabel)
        Me.FilterPanel.Size = New System.Drawing.Size(300, 150)
        flow31_4702.Controls.Add(Me.FilterPanel)
        Me.ExportCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.ExportCheck)
        Me.ToolbarPanel.Size = New System.Drawing.Size(300, 150)
        flow31_4702.Controls.Add(Me.ToolbarPanel)
        Me.PrintCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.PrintCheck)
        Me.SelectAllCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.SelectAllCheck)
        flow31_4702.Controls.Add(Me.SearchButton3)
        flow31_4702.Controls.Add(Me.ResetButton)
        Me.RememberCheck.AutoSize = True
        flow31_4702.Controls.Add(Me.RememberCheck)
        flow31_4702.Controls.Add(Me.ApplyButton)
        ' ZENNENO/frm_0_0대리점관리자용.CallViewOptionBoxes.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.detailTab)
        Dim flow31_4746 As New System.Windows.Forms.FlowLayoutPanel()
        flow31_4746.Dock = System.Windows.Forms.DockStyle.Fill
        flow31_4746.AutoScroll = True
        Me.detailPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.detailPanel2.AutoScroll = True
        Me.detailPanel2.Controls.Add(flow31_4746)
        Me.detailTab.Controls.Add(Me.detailPanel2)
        flow31_4746.Controls.Add(Me.regionComboBox5)
        Me.titleLabel2.AutoSize = True
        flow31_4746.Controls.Add(Me.titleLabel2)
        Me.resultsGrid.Size = New System.Drawing.Size(640, 300)
        flow31_4746.Controls.Add(Me.resultsGrid)
        flow31_4746.Controls.Add(Me.logoPictureBox2)
        flow31_4746.Controls.Add(Me.headerPictureBox)
        flow31_4746.Controls.Add(Me.footerPictureBox)
        flow31_4746.Controls.Add(Me.arrowPictureBox)
        flow31_4746.Controls.Add(Me.searchPictureBox)
        flow31_4746.Controls.Add(Me.printPictureBox2)
        flow31_4746.Controls.Add(Me.sealPictureBox)
        flow31_4746.Controls.Add(Me.checkPictureBox)
        flow31_4746.Controls.Add(Me.itemLabel)
        Me.listPanel.Size = New System.Drawing.Size(300, 150)
        flow31_4746.Controls.Add(Me.listPanel)
        Me.enableCheckBox.AutoSize = True
        flow31_4746.Controls.Add(Me.enableCheckBox)
        Me.optionsPanel.Size = New System.Drawing.Size(300, 150)
        flow31_4746.Controls.Add(Me.optionsPanel)
        Me.activeCheckBox3.AutoSize = True
        flow31_4746.Controls.Add(Me.activeCheckBox3)
        Me.userLabel.AutoSize = True
        flow31_4746.Controls.Add(Me.userLabel)
        Me.defaultCheckBox.AutoSize = True
        flow31_4746.Controls.Add(Me.defaultCheckBox)
        flow31_4746.Controls.Add(Me.saveButton4)
        Me.quantityLabel.AutoSize = True
        flow31_4746.Controls.Add(Me.quantityLabel)
        flow31_4746.Controls.Add(Me.quantityInput)
        Me.priceLabel.AutoSize = True
        flow31_4746.Controls.Add(Me.priceLabel)
        ' ZENNENO/frm_0_0대리점관리자용.CoolPanelAndMenus.Designer.vb
        menuBar.Items.Add(Me.oneCoolStripMenuItem)
        menuBar.Items.Add(Me.separator1ToolStripMenuItem)
        menuBar.Items.Add(Me.twoToolStripMenuItem)
        menuBar.Items.Add(Me.threeToolStripMenuItem)
        menuBar.Items.Add(Me.fourToolStripMenuItem)
        menuBar.Items.Add(Me.allToolStripMenuItem)
        Dim page32 As New System.Windows.Forms.TabPage()
        page32.Name = "page32"
        page32.Text = "Panel10"
        Me.MainTabControl.TabPages.Add(page32)
        Dim flow32_4796 As New System.Windows.Forms.FlowLayoutPanel()
        flow32_4796.Dock = System.Windows.Forms.DockStyle.Fill
        flow32_4796.AutoScroll = True
        Me.Panel10.Size = New System.Drawing.Size(1180, 640)
        Me.Panel10.AutoScroll = True
        Me.Panel10.Controls.Add(flow32_4796)
        page32.Controls.Add(Me.Panel10)
        Me.CheckBox7.AutoSize = True
        flow32_4796.Controls.Add(Me.CheckBox7)
        flow32_4796.Controls.Add(Me.TextBox1)
        Me.Label1.AutoSize = True
        flow32_4796.Controls.Add(Me.Label1)
        Me.Label68.AutoSize = True
        flow32_4796.Controls.Add(Me.Label68)
        Me.Label179.AutoSize = True
        flow32_4796.Controls.Add(Me.Label179)
        Me.Label19.AutoSize = True
        flow32_4796.Controls.Add(Me.Label19)
        flow32_4796.Controls.Add(Me.CoolPanel3)
        Me.CoolPanel1.AutoSize = True
        flow32_4796.Controls.Add(Me.CoolPanel1)
        flow32_4796.Controls.Add(Me.CoolPanel2)
        flow32_4796.Controls.Add(Me.OkPictureBox)
        flow32_4796.Controls.Add(Me.Btn_Search)
        Me.cool_Label1.AutoSize = True
        flow32_4796.Controls.Add(Me.cool_Label1)
        flow32_4796.Controls.Add(Me.cool_Label2)
        flow32_4796.Controls.Add(Me.cool_Label3)
        flow32_4796.Controls.Add(Me.cool_Label4)
        flow32_4796.Controls.Add(Me.ImagePictureBox)
        flow32_4796.Controls.Add(Me.SpacerButton)
        flow32_4796.Controls.Add(Me.cool_Label5)
        ' ZENNENO/frm_0_0대리점관리자용.MenuItemsAndLimits.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.DetailTabPage)
        menuBar.Items.Add(Me.FileMenuItem)
        menuBar.Items.Add(Me.EditMenuItem)
        menuBar.Items.Add(Me.ViewMenuItem)
        menuBar.Items.Add(Me.ToolsMenuItem)
        menuBar.Items.Add(Me.HelpMenuItem)
        menuBar.Items.Add(Me.ExportMenuItem)
        Dim flow32_4836 As New System.Windows.Forms.FlowLayoutPanel()
        flow32_4836.Dock = System.Windows.Forms.DockStyle.Fill
        flow32_4836.AutoScroll = True
        Me.FilterPanel2.Size = New System.Drawing.Size(1180, 640)
        Me.FilterPanel2.AutoScroll = True
        Me.FilterPanel2.Controls.Add(flow32_4836)
        Me.DetailTabPage.Controls.Add(Me.FilterPanel2)
        flow32_4836.Controls.Add(Me.AmountInput)
        Me.ActiveCheckBox.AutoSize = True
        flow32_4836.Controls.Add(Me.ActiveCheckBox)
        flow32_4836.Controls.Add(Me.SearchButton)
        flow32_4836.Controls.Add(Me.ClearButton)
        Me.StatusLabel.AutoSize = True
        flow32_4836.Controls.Add(Me.StatusLabel)
        Me.EnabledCheckBox.AutoSize = True
        flow32_4836.Controls.Add(Me.EnabledCheckBox)
        flow32_4836.Controls.Add(Me.LimitUpDown)
        flow32_4836.Controls.Add(Me.OffsetUpDown)
        flow32_4836.Controls.Add(Me.PageSizeUpDown)
        Me.CountLabel.AutoSize = True
        flow32_4836.Controls.Add(Me.CountLabel)
        flow32_4836.Controls.Add(Me.RateUpDown)
        Me.DateLabel.AutoSize = True
        flow32_4836.Controls.Add(Me.DateLabel)
        Me.ShowDetailCheckBox.AutoSize = True
        flow32_4836.Controls.Add(Me.ShowDetailCheckBox)
        flow32_4836.Controls.Add(Me.PrintButton)
        Me.ContentPanel.Size = New System.Drawing.Size(300, 150)
        flow32_4836.Controls.Add(Me.ContentPanel)
        Me.HeaderLabel.AutoSize = True
        flow32_4836.Controls.Add(Me.HeaderLabel)
        flow32_4836.Controls.Add(Me.RefreshButton)
        Me.FooterLabel.AutoSize = True
        flow32_4836.Controls.Add(Me.FooterLabel)
        ' ZENNENO/frm_0_0대리점관리자용.NoticeAndFilterFields.Designer.vb
        Dim page33 As New System.Windows.Forms.TabPage()
        page33.Name = "page33"
        page33.Text = "mainPanel"
        Me.MainTabControl.TabPages.Add(page33)
        Dim flow33_4875 As New System.Windows.Forms.FlowLayoutPanel()
        flow33_4875.Dock = System.Windows.Forms.DockStyle.Fill
        flow33_4875.AutoScroll = True
        Me.mainPanel.Size = New System.Drawing.Size(1180, 640)
        Me.mainPanel.AutoScroll = True
        Me.mainPanel.Controls.Add(flow33_4875)
        page33.Controls.Add(Me.mainPanel)
        Me.titleLabel5.AutoSize = True
        flow33_4875.Controls.Add(Me.titleLabel5)
        Me.subtitleLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.subtitleLabel)
        Me.dealerNameLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.dealerNameLabel)
        Me.dealerCodeLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.dealerCodeLabel)
        flow33_4875.Controls.Add(Me.searchTextBox2)
        flow33_4875.Controls.Add(Me.nameTextBox)
        flow33_4875.Controls.Add(Me.regionComboBox)
        Me.regionLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.regionLabel)
        flow33_4875.Controls.Add(Me.statusComboBox)
        flow33_4875.Controls.Add(Me.monthComboBox)
        flow33_4875.Controls.Add(Me.typeComboBox)
        Me.typeLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.typeLabel)
        flow33_4875.Controls.Add(Me.exportButton)
        Me.errorLabel2.AutoSize = True
        flow33_4875.Controls.Add(Me.errorLabel2)
        flow33_4875.Controls.Add(Me.remarksTextBox)
        flow33_4875.Controls.Add(Me.remarksHint)
        Me.remarksLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.remarksLabel)
        Me.phoneLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.phoneLabel)
        Me.emailLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.emailLabel)
        flow33_4875.Controls.Add(Me.viewComboBox)
        Me.viewLabel.AutoSize = True
        flow33_4875.Controls.Add(Me.viewLabel)
        Me.noticeLabel2.AutoSize = True
        flow33_4875.Controls.Add(Me.noticeLabel2)
        Me.showHiddenCheckBox.AutoSize = True
        flow33_4875.Controls.Add(Me.showHiddenCheckBox)
        Me.autoRefreshCheckBox.AutoSize = True
        flow33_4875.Controls.Add(Me.autoRefreshCheckBox)
        Me.selectAllCheckBox.AutoSize = True
        flow33_4875.Controls.Add(Me.selectAllCheckBox)
        ' ZENNENO/frm_0_0대리점관리자용.Designer.vb
        Me.MainTabControl.TabPages.Add(Me.GeneralTab)
        Me.MainTabControl.TabPages.Add(Me.DetailsTab)
        Me.MainTabControl.TabPages.Add(Me.HistoryTab)
        Dim flow33_4926 As New System.Windows.Forms.FlowLayoutPanel()
        flow33_4926.Dock = System.Windows.Forms.DockStyle.Fill
        flow33_4926.AutoScroll = True
        Me.GeneralTab.Controls.Add(flow33_4926)
        flow33_4926.Controls.Add(Me.SearchButton2)
        flow33_4926.Controls.Add(Me.AddButton)
        flow33_4926.Controls.Add(Me.EditButton)
        flow33_4926.Controls.Add(Me.DeleteButton)
        flow33_4926.Controls.Add(Me.SaveButton)
        flow33_4926.Controls.Add(Me.CancelButton)
        flow33_4926.Controls.Add(Me.RefreshButton2)
        flow33_4926.Controls.Add(Me.PrintButton2)
        flow33_4926.Controls.Add(Me.ExportButton2)
        flow33_4926.Controls.Add(Me.CloseButton2)
        flow33_4926.Controls.Add(Me.NextButton)
        flow33_4926.Controls.Add(Me.PreviousButton)
        flow33_4926.Controls.Add(Me.ConfirmButton)
        flow33_4926.Controls.Add(Me.ResetButton2)
        Me.TitleLabel.AutoSize = True
        flow33_4926.Controls.Add(Me.TitleLabel)
        Me.MessageLabel.AutoSize = True
        flow33_4926.Controls.Add(Me.MessageLabel)
        Me.ItemGrid.Size = New System.Drawing.Size(640, 300)
        flow33_4926.Controls.Add(Me.ItemGrid)
        Me.DetailGrid.Size = New System.Drawing.Size(640, 300)
        flow33_4926.Controls.Add(Me.DetailGrid)
        flow33_4926.Controls.Add(Me.BackButton)
        Me.HeaderLabel2.AutoSize = True
        flow33_4926.Controls.Add(Me.HeaderLabel2)
        Me.FooterLabel2.AutoSize = True
        flow33_4926.Controls.Add(Me.FooterLabel2)
        flow33_4926.Controls.Add(Me.HelpButton)
        Me.CountLabel2.AutoSize = True
        flow33_4926.Controls.Add(Me.CountLabel2)
        Me.DateLabel3.AutoSize = True
        flow33_4926.Controls.Add(Me.DateLabel3)
        Me.AmountLabel.AutoSize = True
        flow33_4926.Controls.Add(Me.AmountLabel)
        Me.TotalLabel2.AutoSize = True
        flow33_4926.Controls.Add(Me.TotalLabel2)
        Me.NoteLabel3.AutoSize = True
        flow33_4926.Controls.Add(Me.NoteLabel3)
        Me.SummaryGrid2.Size = New System.Drawing.Size(640, 300)
        flow33_4926.Controls.Add(Me.SummaryGrid2)
        flow33_4926.Controls.Add(Me.ExitButton)
        ' EXTRA
        menuBar.Items.Add(Me.MenuItem1)
        menuBar.Items.Add(Me.HelpMenuItem2)
        menuBar.Items.Add(Me.ReportMenuItem)
        menuBar.Items.Add(Me.PrintMenuItem4)
        menuBar.Items.Add(Me.ExitMenuItem2)
        menuBar.Items.Add(Me.DeleteMenuItem)
        menuBar.Items.Add(Me.PrintMenuItem3)
        menuBar.Items.Add(Me.ExportMenuItem3)
        menuBar.Items.Add(Me.ContextRemoveMenuItem)
        menuBar.Items.Add(Me.ContextAddMenuItem)
        Dim page34 As New System.Windows.Forms.TabPage()
        page34.Name = "page34"
        page34.Text = "PanelThree"
        Me.MainTabControl.TabPages.Add(page34)
        Dim flow34_4986 As New System.Windows.Forms.FlowLayoutPanel()
        flow34_4986.Dock = System.Windows.Forms.DockStyle.Fill
        flow34_4986.AutoScroll = True
        Me.PanelThree.Size = New System.Drawing.Size(1180, 640)
        Me.PanelThree.AutoScroll = True
        Me.PanelThree.Controls.Add(flow34_4986)
        page34.Controls.Add(Me.PanelThree)
        flow34_4986.Controls.Add(Me.ComboBox14)
        flow34_4986.Controls.Add(Me.TextBox13)
        flow34_4986.Controls.Add(Me.ComboBox23)
        Me.SelectAllCheckBox2.AutoSize = True
        flow34_4986.Controls.Add(Me.SelectAllCheckBox2)
        flow34_4986.Controls.Add(Me.IconPictureBox)
        Me.FirstCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.FirstCheckBox)
        Me.Label92.AutoSize = True
        flow34_4986.Controls.Add(Me.Label92)
        flow34_4986.Controls.Add(Me.PhotoPictureBox)
        flow34_4986.Controls.Add(Me.BannerPictureBox)
        Me.AutoSaveCheckBox2.AutoSize = True
        flow34_4986.Controls.Add(Me.AutoSaveCheckBox2)
        Me.HighlightCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.HighlightCheckBox)
        flow34_4986.Controls.Add(Me.EventedTextBox)
        flow34_4986.Controls.Add(Me.HintTextBox)
        Me.SidePanel4.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.SidePanel4)
        Me.AutoCheckBox3.AutoSize = True
        flow34_4986.Controls.Add(Me.AutoCheckBox3)
        Me.CheckBox32.AutoSize = True
        flow34_4986.Controls.Add(Me.CheckBox32)
        flow34_4986.Controls.Add(Me.ComboBox6)
        Me.rdo_wifi자동로그인사용.AutoSize = True
        flow34_4986.Controls.Add(Me.rdo_wifi자동로그인사용)
        Me.StatusCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.StatusCheckBox)
        Me.SelectionLabel.AutoSize = True
        flow34_4986.Controls.Add(Me.SelectionLabel)
        flow34_4986.Controls.Add(Me.SecondPictureBox)
        Me.OptionOneCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.OptionOneCheckBox)
        flow34_4986.Controls.Add(Me.InputTextBox)
        Me.ActiveCheckBox10.AutoSize = True
        flow34_4986.Controls.Add(Me.ActiveCheckBox10)
        flow34_4986.Controls.Add(Me.ComboBox7)
        flow34_4986.Controls.Add(Me.ComboBox5)
        flow34_4986.Controls.Add(Me.ComboBox32)
        flow34_4986.Controls.Add(Me.BaseDateTextBox)
        Me.ValueLabel2.AutoSize = True
        flow34_4986.Controls.Add(Me.ValueLabel2)
        Me.RefreshCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.RefreshCheckBox)
        Me.FourthCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.FourthCheckBox)
        Me.FilterCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.FilterCheckBox)
        Me.ExportCheckBox4.AutoSize = True
        flow34_4986.Controls.Add(Me.ExportCheckBox4)
        Me.ActiveCheckBox8.AutoSize = True
        flow34_4986.Controls.Add(Me.ActiveCheckBox8)
        Me.ActiveCheckBox7.AutoSize = True
        flow34_4986.Controls.Add(Me.ActiveCheckBox7)
        Me.pnl도움말보기.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnl도움말보기)
        Me.SidePanel2.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.SidePanel2)
        Me.Panel15.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.Panel15)
        flow34_4986.Controls.Add(Me.NumberInput22)
        flow34_4986.Controls.Add(Me.ExitPictureBox)
        flow34_4986.Controls.Add(Me.DateTextBox)
        flow34_4986.Controls.Add(Me.txt대리점잔액보기)
        Me.rdoCallConnectActionTime_second.AutoSize = True
        flow34_4986.Controls.Add(Me.rdoCallConnectActionTime_second)
        flow34_4986.Controls.Add(Me.picMaengjamControl)
        Me.SettlementPanel.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.SettlementPanel)
        Me.PenaltyPanel.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.PenaltyPanel)
        Me.HintLabel2.AutoSize = True
        flow34_4986.Controls.Add(Me.HintLabel2)
        flow34_4986.Controls.Add(Me.BannerPictureBox2)
        flow34_4986.Controls.Add(Me.DistanceModeComboBox)
        flow34_4986.Controls.Add(Me.txt대출관리_금액)
        flow34_4986.Controls.Add(Me.txt대출관리_CVC)
        Me.SurchargePanel.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.SurchargePanel)
        flow34_4986.Controls.Add(Me.StartDateTextBoxControl)
        flow34_4986.Controls.Add(Me.YearMonthTextBox)
        flow34_4986.Controls.Add(Me.ThumbPictureBox)
        flow34_4986.Controls.Add(Me.SearchModeButton)
        flow34_4986.Controls.Add(Me.ModeComboBox)
        Me.MemberLabel.AutoSize = True
        flow34_4986.Controls.Add(Me.MemberLabel)
        flow34_4986.Controls.Add(Me.LimitAmountInput)
        Me.Label5.AutoSize = True
        flow34_4986.Controls.Add(Me.Label5)
        Me.CenterPanel.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.CenterPanel)
        Me.ActiveCheckBox11.AutoSize = True
        flow34_4986.Controls.Add(Me.ActiveCheckBox11)
        Me.ConditionCheckBox.AutoSize = True
        flow34_4986.Controls.Add(Me.ConditionCheckBox)
        Me.AgencySelectPanelControl.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.AgencySelectPanelControl)
        Me.LB지연시간_상태.AutoSize = True
        flow34_4986.Controls.Add(Me.LB지연시간_상태)
        Me.gb_대리점관리_통계정보.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.gb_대리점관리_통계정보)
        Me.Opt_PushGet_NO.AutoSize = True
        flow34_4986.Controls.Add(Me.Opt_PushGet_NO)
        Me.OneTouchOffOption.AutoSize = True
        flow34_4986.Controls.Add(Me.OneTouchOffOption)
        flow34_4986.Controls.Add(Me.MS현재시간)
        Me.lsp_간편배차.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.lsp_간편배차)
        flow34_4986.Controls.Add(Me.dtp_검색일자_시작_GRP_전표별)
        flow34_4986.Controls.Add(Me.dtp화면변환날짜Control)
        Me.회원가입날자Control.AutoSize = True
        flow34_4986.Controls.Add(Me.회원가입날자Control)
        Me.콜정보기사등급_배송정보_혹은보여주기.AutoSize = True
        flow34_4986.Controls.Add(Me.콜정보기사등급_배송정보_혹은보여주기)
        Me.라벨_용량초과Control.AutoSize = True
        flow34_4986.Controls.Add(Me.라벨_용량초과Control)
        Me.pnl검색_통계많이늦게팝업Control.AutoSize = True
        flow34_4986.Controls.Add(Me.pnl검색_통계많이늦게팝업Control)
        Me.PanelMapBoxControl.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.PanelMapBoxControl)
        flow34_4986.Controls.Add(Me.pic상점별거리설정Control)
        flow34_4986.Controls.Add(Me.CheckedListBox_대리점CODE_리스트)
        flow34_4986.Controls.Add(Me.picTab01)
        flow34_4986.Controls.Add(Me.picTab02)
        flow34_4986.Controls.Add(Me.picTab03)
        flow34_4986.Controls.Add(Me.picTab04)
        flow34_4986.Controls.Add(Me.picTab05)
        flow34_4986.Controls.Add(Me.picTab06)
        flow34_4986.Controls.Add(Me.picRotation1)
        flow34_4986.Controls.Add(Me.picRotation2)
        flow34_4986.Controls.Add(Me.picToggleOption)
        flow34_4986.Controls.Add(Me.picLcd)
        flow34_4986.Controls.Add(Me.picCounter)
        flow34_4986.Controls.Add(Me.picOrderType)
        flow34_4986.Controls.Add(Me.picSoldOut)
        flow34_4986.Controls.Add(Me.picNewProduct)
        flow34_4986.Controls.Add(Me.picLogin)
        flow34_4986.Controls.Add(Me.picLabelHighlight)
        Me.pnlStatus1.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnlStatus1)
        Me.pnlStatus2.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnlStatus2)
        Me.pnlStatus3.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnlStatus3)
        Me.pnlStatus4.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnlStatus4)
        Me.pnlDelaySetting.Size = New System.Drawing.Size(300, 150)
        flow34_4986.Controls.Add(Me.pnlDelaySetting)
        ' columns that the code reads from the grids it fills row by row
        Me.DealerGrid3.Columns.Add("S_N_기사전화", "S_N_기사전화")
        Me.DealerGrid3.Columns.Add("CODE", "CODE")
        Me.DealerGrid3.Columns.Add("FC코드", "FC코드")
        Me.DealerGrid3.Columns.Add("Column3", "Column3")
        Me.DealerGrid3.Columns.Add("Column4", "Column4")
        Me.DealerGrid3.Columns.Add("기사명", "기사명")
        Me.DealerGrid3.Columns.Add("배차담당", "배차담당")
        Me.DealerGrid3.Columns.Add("찾을때_지사", "찾을때_지사")
        Me.DealerGrid3.Columns.Add("찾을때_차량번호", "찾을때_차량번호")
        Me.DetailGrid.Columns.Add("콜일자", "콜일자")
        Me.DetailGrid.Columns.Add("기사성명", "기사성명")
        Me.DetailGrid.Columns.Add("DetailGridColumn2", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn3", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn4", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn5", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn6", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn7", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn8", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn9", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn10", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn11", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn12", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn13", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn14", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn15", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn16", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn17", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn18", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn19", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn20", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn21", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn22", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn23", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn24", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn25", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn26", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn27", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn28", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn29", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn30", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn31", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn32", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn33", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn34", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn35", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn36", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn37", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn38", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn39", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn40", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn41", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn42", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn43", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn44", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn45", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn46", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn47", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn48", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn49", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn50", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn51", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn52", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn53", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn54", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn55", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn56", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn57", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn58", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn59", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn60", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn61", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn62", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn63", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn64", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn65", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn66", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn67", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn68", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn69", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn70", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn71", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn72", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn73", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn74", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn75", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn76", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn77", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn78", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn79", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn80", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn81", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn82", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn83", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn84", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn85", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn86", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn87", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn88", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn89", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn90", "")
        Me.DetailGrid.Columns.Add("DetailGridColumn91", "")
        Me.ItemGrid.Columns.Add("진행률", "진행률")
        Me.ItemGrid.Columns.Add("평균기사", "평균기사")
        Me.ItemGrid.Columns.Add("총금액", "총금액")
        Me.ItemGrid.Columns.Add("완료건수", "완료건수")
        Me.ItemGrid.Columns.Add("Talmetra_mdriver_RECNO", "Talmetra_mdriver_RECNO")
        Me.ItemGrid.Columns.Add("Talmetra_card_jungsan", "Talmetra_card_jungsan")
        Me.ItemGrid.Columns.Add("Talmetra_dongbu_jungsan", "Talmetra_dongbu_jungsan")
        Me.ItemGrid.Columns.Add("Talmetra_jaewon_jungsan", "Talmetra_jaewon_jungsan")
        Me.ItemGrid.Columns.Add("Talmetra_tong_jungsan", "Talmetra_tong_jungsan")
        Me.ItemGrid.Columns.Add("ItemGridColumn9", "")
        Me.ItemsGrid.Columns.Add("ItemsGridColumn1", "")
        Me.ItemsGrid.Columns.Add("ItemsGridColumn2", "")
        Me.SummaryGrid3.Columns.Add("전표번호_0", "전표번호_0")
        Me.SummaryGrid3.Columns.Add("출발지_1", "출발지_1")
        Me.SummaryGrid3.Columns.Add("상점_동_3", "상점_동_3")
        Me.SummaryGrid3.Columns.Add("상점_호수_4", "상점_호수_4")
        Me.SummaryGrid3.Columns.Add("목적지_주소_5", "목적지_주소_5")
        Me.SummaryGrid3.Columns.Add("SummaryGrid3Column5", "")
        Me.SummaryGrid3.Columns.Add("SummaryGrid3Column6", "")
        Me.SummaryGrid3.Columns.Add("SummaryGrid3Column7", "")
        Me.accountGrid.Columns.Add("S_T_기사명", "S_T_기사명")
        Me.accountGrid.Columns.Add("접수상태", "접수상태")
        Me.accountGrid.Columns.Add("호출기사전화", "호출기사전화")
        Me.accountGrid.Columns.Add("S_N_상점전화", "S_N_상점전화")
        Me.accountGrid.Columns.Add("S_C_상점", "S_C_상점")
        Me.accountGrid.Columns.Add("주소지", "주소지")
        Me.accountGrid.Columns.Add("목적지상호", "목적지상호")
        Me.accountGrid.Columns.Add("S_N_목적전화", "S_N_목적전화")
        Me.accountGrid.Columns.Add("일시", "일시")
        Me.accountGrid.Columns.Add("구분1", "구분1")
        Me.accountGrid.Columns.Add("접수시간", "접수시간")
        Me.accountGrid.Columns.Add("전표번호", "전표번호")
        Me.accountGrid.Columns.Add("접수전화", "접수전화")
        Me.accountGrid.Columns.Add("모기사", "모기사")
        Me.accountGrid.Columns.Add("기사전화", "기사전화")
        Me.accountGrid.Columns.Add("기사번호", "기사번호")
        Me.accountGrid.Columns.Add("콜거리", "콜거리")
        Me.accountGrid.Columns.Add("원가", "원가")
        Me.accountGrid.Columns.Add("청구상점코드", "청구상점코드")
        Me.accountGrid.Columns.Add("원전표", "원전표")
        Me.accountGrid.Columns.Add("전전표", "전전표")
        Me.accountGrid.Columns.Add("부가세", "부가세")
        Me.accountGrid.Columns.Add("월별청구", "월별청구")
        Me.accountGrid.Columns.Add("월청구일", "월청구일")
        Me.accountGrid.Columns.Add("월말정산일", "월말정산일")
        Me.accountGrid.Columns.Add("월청구금액", "월청구금액")
        Me.accountGrid.Columns.Add("콜의뢰", "콜의뢰")
        Me.accountGrid.Columns.Add("사내대리점", "사내대리점")
        Me.accountGrid.Columns.Add("C1_접수시간", "C1_접수시간")
        Me.accountGrid.Columns.Add("배달위치그림", "배달위치그림")
        Me.accountGrid.Columns.Add("제외전액", "제외전액")
        Me.accountGrid.Columns.Add("물건종류", "물건종류")
        Me.accountGrid.Columns.Add("핸드번호", "핸드번호")
        Me.accountGrid.Columns.Add("도착예정시간", "도착예정시간")
        Me.accountGrid.Columns.Add("배차예정시간", "배차예정시간")
        Me.accountGrid.Columns.Add("접수일시", "접수일시")
        Me.accountGrid.Columns.Add("배달완료시간", "배달완료시간")
        Me.accountGrid.Columns.Add("해지여부", "해지여부")
        Me.accountGrid.Columns.Add("담당자1", "담당자1")
        Me.accountGrid.Columns.Add("콜수수료", "콜수수료")
        Me.accountGrid.Columns.Add("배달료정산", "배달료정산")
        Me.accountGrid.Columns.Add("자동배차됨", "자동배차됨")
        Me.accountGrid.Columns.Add("접수번호", "접수번호")
        Me.accountGrid.Columns.Add("In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1", "In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1")
        Me.accountGrid.Columns.Add("전표변경", "전표변경")
        Me.accountGrid.Columns.Add("서버송신용_파일1열_SCR1", "서버송신용_파일1열_SCR1")
        Me.accountGrid.Columns.Add("기사콜표시지연시간_SCR1", "기사콜표시지연시간_SCR1")
        Me.accountGrid.Columns.Add("상태", "상태")
        Me.accountGrid.Columns.Add("날짜", "날짜")
        Me.accountGrid.Columns.Add("출발시간", "출발시간")
        Me.accountGrid.Columns.Add("지연시간", "지연시간")
        Me.accountGrid.Columns.Add("출발예정", "출발예정")
        Me.accountGrid.Columns.Add("임시지연", "임시지연")
        Me.accountGrid.Columns.Add("대기시간", "대기시간")
        Me.accountGrid.Columns.Add("콜번호", "콜번호")
        Me.accountGrid.Columns.Add("기사코드", "기사코드")
        Me.accountGrid.Columns.Add("거래처코드", "거래처코드")
        Me.accountGrid.Columns.Add("카드사코드", "카드사코드")
        Me.accountGrid.Columns.Add("realmoney", "realmoney")
        Me.accountGrid.Columns.Add("파트너르월", "파트너르월")
        Me.accountGrid.Columns.Add("배차상태", "배차상태")
        Me.accountGrid.Columns.Add("청구월", "청구월")
        Me.accountGrid.Columns.Add("분류", "분류")
        Me.accountGrid.Columns.Add("확인일반", "확인일반")
        Me.accountGrid.Columns.Add("입금확인", "입금확인")
        Me.accountGrid.Columns.Add("실입금", "실입금")
        Me.accountGrid.Columns.Add("세금계산서발행금액", "세금계산서발행금액")
        Me.accountGrid.Columns.Add("세금계산서번호", "세금계산서번호")
        Me.accountGrid.Columns.Add("기존외상금액", "기존외상금액")
        Me.accountGrid.Columns.Add("킬로금액숫자", "킬로금액숫자")
        Me.accountGrid.Columns.Add("장거리일반할인", "장거리일반할인")
        Me.accountGrid.Columns.Add("청구요금합계", "청구요금합계")
        Me.accountGrid.Columns.Add("전표합계", "전표합계")
        Me.accountGrid.Columns.Add("합계금액", "합계금액")
        Me.accountGrid.Columns.Add("전표마감일", "전표마감일")
        Me.accountGrid.Columns.Add("배차일자", "배차일자")
        Me.accountGrid.Columns.Add("비고", "비고")
        Me.accountGrid.Columns.Add("전표마감시간", "전표마감시간")
        Me.accountGrid.Columns.Add("전표작성일", "전표작성일")
        Me.accountGrid.Columns.Add("계산서발행일자", "계산서발행일자")
        Me.accountGrid.Columns.Add("수금요청일자", "수금요청일자")
        Me.accountGrid.Columns.Add("원금액", "원금액")
        Me.accountGrid.Columns.Add("거래타입", "거래타입")
        Me.accountGrid.Columns.Add("진행상태", "진행상태")
        Me.accountGrid.Columns.Add("계약확인", "계약확인")
        Me.accountGrid.Columns.Add("찾을때_차량번호", "찾을때_차량번호")
        Me.accountGrid.Columns.Add("칼럼_배달요금결제", "칼럼_배달요금결제")
        Me.accountGrid.Columns.Add("칼럼_마일리지", "칼럼_마일리지")
        Me.accountGrid.Columns.Add("칼럼_계좌정보", "칼럼_계좌정보")
        Me.accountGrid.Columns.Add("칼럼_담당직원", "칼럼_담당직원")
        Me.accountGrid.Columns.Add("칼럼_입금배치", "칼럼_입금배치")
        Me.accountGrid.Columns.Add("칼럼_요금청구액", "칼럼_요금청구액")
        Me.accountGrid.Columns.Add("칼럼_실제청구액", "칼럼_실제청구액")
        Me.accountGrid.Columns.Add("기사명", "기사명")
        Me.accountGrid.Columns.Add("대리점명", "대리점명")
        Me.accountGrid.Columns.Add("회원구분", "회원구분")
        Me.accountGrid.Columns.Add("차량번호", "차량번호")
        Me.accountGrid.Columns.Add("직책", "직책")
        Me.accountGrid.Columns.Add("FCM", "FCM")
        Me.accountGrid.Columns.Add("가입", "가입")
        Me.accountGrid.Columns.Add("대기콜차단", "대기콜차단")
        Me.accountGrid.Columns.Add("허가", "허가")
        Me.accountGrid.Columns.Add("로그인_금지_반경_확인", "로그인_금지_반경_확인")
        Me.accountGrid.Columns.Add("전달거리", "전달거리")
        Me.dgvCustomer.Columns.Add("순번kj", "순번kj")
        Me.dgvCustomer.Columns.Add("주문", "주문")
        Me.dgvCustomer.Columns.Add("환불", "환불")
        Me.dgvCustomer.Columns.Add("출금", "출금")
        Me.dgvCustomer.Columns.Add("dgvCustomerColumn4", "")
        Me.dgv_마커조회.Columns.Add("주차순서", "주차순서")
        Me.dgv_마커조회.Columns.Add("제조사", "제조사")
        Me.dgv_마커조회.Columns.Add("출고일", "출고일")
        Me.dgv_마커조회.Columns.Add("최초입고일", "최초입고일")
        Me.dgv_마커조회.Columns.Add("상차일", "상차일")
        Me.dgv_마커조회.Columns.Add("해지일", "해지일")
        Me.dgv_마커조회.Columns.Add("배차일", "배차일")
        Me.dgv_마커조회.Columns.Add("배송완료", "배송완료")
        Me.dgv_마커조회.Columns.Add("설치완료", "설치완료")
        Me.dgv_마커조회.Columns.Add("주차일수", "주차일수")
        Me.dgv_마커조회.Columns.Add("순서", "순서")
        Me.dgv_마커조회.Columns.Add("차량위치", "차량위치")
        Me.dgv_마커조회.Columns.Add("주차", "주차")
        Me.dgv_마커조회.Columns.Add("배정", "배정")
        Me.dgv_마커조회.Columns.Add("등록일", "등록일")
        Me.dgv_마커조회.Columns.Add("입고일", "입고일")
        Me.dgv_마커조회.Columns.Add("기사코드", "기사코드")
        Me.dgv_마커조회.Columns.Add("상점명", "상점명")
        ' event handlers that nothing else wires
        AddHandler Me.accountGrid.CellMouseClick, AddressOf HandleMainGridCellClick
        AddHandler Me.DealerGrid3.CellMouseDown, AddressOf OnCellMouseDown
        AddHandler Me.statusTimer.Tick, AddressOf OnIdleTimerTick
        AddHandler Me.AutoSaveTimer.Tick, AddressOf OnPollTimerTick
        AddHandler Me.refreshTimer2.Tick, AddressOf OnRemainingCallsTimerTick
        AddHandler Me.accountGrid.ColumnHeaderMouseClick, AddressOf OnColumnHeaderMouseClick
        AddHandler Me.DetailGrid.ColumnHeaderMouseClick, AddressOf OnGridHeaderClick
        AddHandler Me.ItemGrid.ColumnHeaderMouseClick, AddressOf OnSecondGridHeaderClick
        AddHandler Me.ItemGrid.CellMouseClick, AddressOf OnSecondGridCellClick
        AddHandler Me.DetailGrid.CellClick, AddressOf OnDriverGridCellClick2
        AddHandler Me.gridResults.ColumnWidthChanged, AddressOf OnGridColumnResized
        AddHandler Me.gridResults.CellMouseClick, AddressOf OnGridCellMouseHighlight
        AddHandler Me.accountGrid.CellFormatting, AddressOf OnGridCellFormatting
        AddHandler Me.DealerGrid3.CellClick, AddressOf OnResultCellClick
        AddHandler Me.DealerGrid3.CellEnter, AddressOf OnResultCellEnter
        AddHandler Me.reloadTimer.Tick, AddressOf OnRefreshTimerTick2
        AddHandler Me.MessageTimer.Tick, AddressOf OnMessageTimerTick
        AddHandler Me.refreshTimer3.Tick, AddressOf OnCallOrderTimerTick
        AddHandler Me.refreshTimer6.Tick, AddressOf OnStartupTimerTick
        AddHandler Me.DealerGrid3.ColumnWidthChanged, AddressOf OnColumnWidthChanged
        AddHandler Me.DealerGrid2.ColumnWidthChanged, AddressOf OnGridColumnWidthChanged
        AddHandler Me.DetailGrid.CellMouseDown, AddressOf OnGridCellMouseDown3
        AddHandler Me.accountGrid.CellClick, AddressOf OnGridCellClick6
        AddHandler Me.SummaryGrid3.CellMouseDown, AddressOf OnGridCellMouseDown2
        AddHandler Me.accountGrid.SortCompare, AddressOf GridSortCompare
        AddHandler Me.SummaryGrid2.ColumnWidthChanged, AddressOf OnPointGridColumnResized
        AddHandler Me.dgv_마커조회.ColumnWidthChanged, AddressOf OnStatsGridColumnResized
        AddHandler Me.accountGrid.ColumnWidthChanged, AddressOf OnOtherGridColumnResized
        AddHandler Me.accountGrid.CellMouseDown, AddressOf HandleGridMouseDown
        AddHandler Me.BlinkTimer.Tick, AddressOf OnRefreshTimerTick
        AddHandler Me.dgvCustomer.CellMouseClick, AddressOf CheckColumnForAllRows
        AddHandler Me.DealerGrid3.CellMouseClick, AddressOf 기사배달콜_오른쪽클릭화면_DataGridView
        AddHandler Me.Load, AddressOf OnFormLoad2
        AddHandler Me.Load, AddressOf OnFormLoad5
        AddHandler Me.Load, AddressOf OnFormLoad8
        AddHandler Me.Load, AddressOf OnLoadCheckBalance
        AddHandler Me.Shown, AddressOf OnNoticeFormShown
        AddHandler Me.Activated, AddressOf OnFormActivated
        AddHandler Me.Activated, AddressOf HandleActivated
        AddHandler Me.FormClosing, AddressOf OnFormClosing
        AddHandler Me.FormClosed, AddressOf OnFormClosed
        AddHandler Me.Resize, AddressOf OnResizeAdjustGridHeight
        AddHandler Me.virtualAccountHistoryButton.Click, AddressOf OnVirtualAccountHistoryClick
        AddHandler Me.bannerAdSettingsButton.Click, AddressOf OnBannerAdSettingsClick
        AddHandler Me.environmentSettingsButton.Click, AddressOf OnEnvironmentSettingsClick
        AddHandler Me.statisticsButton.Click, AddressOf OnStatisticsClick2
        AddHandler Me.selectAllCheckBox.Click, AddressOf OnSelectAllClick
        AddHandler Me.ExitMenuItem.Click, AddressOf OnExitClick
        AddHandler Me.closePictureBox.Click, AddressOf OnCloseWindowClick
        AddHandler Me.noticeLabel2.Click, AddressOf OnNoticeAlertClick
        AddHandler Me.noticeLabel2.MouseDown, AddressOf HandleNoticeMouseDown
        AddHandler Me.noticeLabel2.MouseLeave, AddressOf HandleNoticeMouseLeave
        AddHandler Me.arrowPictureBox.Click, AddressOf OnArrowImageClick
        AddHandler Me.arrowPictureBox.MouseDown, AddressOf OnDriverArrowMouseDown
        AddHandler Me.arrowPictureBox.MouseUp, AddressOf OnDriverArrowMouseUp
        AddHandler Me.checkBoxAll.CheckedChanged, AddressOf OnAllCallsCheckedChanged
        AddHandler Me.SpacerButton.Click, AddressOf OnSpacerClick
        AddHandler Me.secondaryButton.Click, AddressOf OnSecondaryPrepaidToggleClick
        AddHandler Me.saveButton4.Click, AddressOf OnSaveDepositBalanceClicked
        AddHandler Me.KeyDown, AddressOf frm_0_0대리점관리자용_KeyDown
        AddHandler Me.KeyDown, AddressOf OnKeyActivity
        AddHandler Me.MouseMove, AddressOf OnMouseActivity
        AddHandler Me.saveWorker.DoWork, AddressOf LoadDealerDataInBackground
        AddHandler Me.saveWorker.RunWorkerCompleted, AddressOf OnDealerDataLoaded
        AddHandler Me.ExportWorker.DoWork, AddressOf LoadStoreDataInBackground
        AddHandler Me.ExportWorker.RunWorkerCompleted, AddressOf BindResultGrid
        AddHandler Me.loadWorker.DoWork, AddressOf LoadDataInBackground
        AddHandler Me.loadWorker.RunWorkerCompleted, AddressOf BindDetailGrid
        AddHandler Me.RefreshTimer.Tick, AddressOf OnSearchTimerTick
        WireHandlers()
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(menuBar)
        Me.MainMenuStrip = menuBar
        Me.KeyPreview = True
        Me.Name = "frm_0_0대리점관리자용"
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace

' Designer code of frm_4_대리점주문_201803_통합: its files declare these controls but no InitializeComponent was kept,
' so this one creates each, sets the names and columns the code reads and lays them out plainly.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Button3 = New Button()
        Me.Button4 = New Button()
        Me.Button5 = New Button()
        Me.Button6 = New Button()
        Me.Button7 = New Button()
        Me.Button8 = New Button()
        Me.Button9 = New Button()
        Me.Button10 = New Button()
        Me.Button11 = New Button()
        Me.Button12 = New Button()
        Me.Button13 = New Button()
        Me.Button14 = New Button()
        Me.MaskedTextBox1 = New MaskedTextBox()
        Me.Button15 = New Button()
        Me.Label1 = New Label()
        Me.DataGridView1 = New DataGridView()
        Me.DataGridView2 = New DataGridView()
        Me.Label2 = New Label()
        Me.TextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.Panel1 = New Panel()
        Me.RadioButton1 = New RadioButton()
        Me.DataGridView3 = New DataGridView()
        Me.TextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.TextBoxColumn9 = New DataGridViewTextBoxColumn()
        Me.DataGridView4 = New DataGridView()
        Me.DataGridView5 = New DataGridView()
        Me.RadioOptionA = New System.Windows.Forms.RadioButton()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.RadioOptionB = New System.Windows.Forms.RadioButton()
        Me.RadioOptionC = New System.Windows.Forms.RadioButton()
        Me.RadioOptionD = New System.Windows.Forms.RadioButton()
        Me.RadioOptionE = New System.Windows.Forms.RadioButton()
        Me.OrderPanel = New System.Windows.Forms.Panel()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.FavoriteGroup10Button = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.PhoneInput = New InputTel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.RemarkTextBox = New System.Windows.Forms.TextBox()
        Me.OrderNoBox = New System.Windows.Forms.TextBox()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.SelectAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowClosedCheckBox = New System.Windows.Forms.CheckBox()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.SearchButton2 = New System.Windows.Forms.Button()
        Me.OrderGrid2 = New System.Windows.Forms.DataGridView()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.OrderTabPage = New System.Windows.Forms.TabPage()
        Me.NewOrderButton = New System.Windows.Forms.Button()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.SaveButton3 = New System.Windows.Forms.Button()
        Me.PrintButton2 = New System.Windows.Forms.Button()
        Me.CloseButton3 = New System.Windows.Forms.Button()
        Me.CustomerCodeBox = New System.Windows.Forms.TextBox()
        Me.NoteTextBox = New TextBoxHint()
        Me.DealerComboBox = New System.Windows.Forms.ComboBox()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.TotalLabel2 = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.HelpButton2 = New System.Windows.Forms.Button()
        Me.GetOrderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailTab = New System.Windows.Forms.TabPage()
        Me.GetStatusLabel2 = New System.Windows.Forms.Label()
        Me.GetDateLabel = New System.Windows.Forms.Label()
        Me.GetOrderGrid3 = New System.Windows.Forms.DataGridView()
        Me.GetTitleLabel = New System.Windows.Forms.Label()
        Me.GetAmountLabel = New System.Windows.Forms.Label()
        Me.GetSearchBox = New System.Windows.Forms.TextBox()
        Me.GetItemColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetMainTabs = New System.Windows.Forms.TabControl()
        Me.GetIconList = New System.Windows.Forms.ImageList(Me._components)
        Me.GetItemGrid = New System.Windows.Forms.DataGridView()
        Me.GetSummaryGrid = New System.Windows.Forms.DataGridView()
        Me.GetFilterPanel = New System.Windows.Forms.Panel()
        Me.GetDetailGrid2 = New System.Windows.Forms.DataGridView()
        Me.GetCustomerGrid = New System.Windows.Forms.DataGridView()
        Me.GetHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.GetToolPanel = New System.Windows.Forms.Panel()
        Me.GetBottomPanel = New System.Windows.Forms.Panel()
        Me.GetPreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.GetPrintButton3 = New System.Windows.Forms.Button()
        Me.GetHeaderPanel = New System.Windows.Forms.Panel()
        Me.GetCloseButton2 = New System.Windows.Forms.Button()
        Me.GetSaveButton2 = New System.Windows.Forms.Button()
        Me.GetAddButton = New System.Windows.Forms.Button()
        Me.GetDeleteButton = New System.Windows.Forms.Button()
        Me.GetConfirmButton = New System.Windows.Forms.Button()
        Me.GetCancelButton2 = New System.Windows.Forms.Button()
        Me.GetExportButton2 = New System.Windows.Forms.Button()
        Me.GetRefreshButton = New System.Windows.Forms.Button()
        Me.GetResetButton = New System.Windows.Forms.Button()
        Me.GetExitButton2 = New System.Windows.Forms.Button()
        Me.동명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.배달대행 = New System.Windows.Forms.TabPage()
        Me.lab상점종류 = New System.Windows.Forms.Label()
        Me.dbg상점 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lab잔액 = New System.Windows.Forms.Label()
        Me.lab상호 = New System.Windows.Forms.TextBox()
        Me.초성검색 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab주문내역선택 = New System.Windows.Forms.TabControl()
        Me.IconLIST = New System.Windows.Forms.ImageList(Me._components)
        Me.DBG연동지역_원본 = New System.Windows.Forms.DataGridView()
        Me.DBG동별요금표_원본 = New System.Windows.Forms.DataGridView()
        Me.P_대리점_상점호출_20151207 = New System.Windows.Forms.Panel()
        Me.DBG_동선택후_지명 = New System.Windows.Forms.DataGridView()
        Me.dbgTMP = New System.Windows.Forms.DataGridView()
        Me.P_고객관리_신규판넬_0824 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.btn다시검색 = New System.Windows.Forms.Button()
        Me.p상세위치_버턴_모음 = New System.Windows.Forms.Panel()
        Me.btn거리설정추가닫기 = New System.Windows.Forms.Button()
        Me.btn_전화고객저장하기 = New System.Windows.Forms.Button()
        Me.btnA_M = New System.Windows.Forms.Button()
        Me.btnA_BK = New System.Windows.Forms.Button()
        Me.btnA_7 = New System.Windows.Forms.Button()
        Me.btnA_8 = New System.Windows.Forms.Button()
        Me.btnA_9 = New System.Windows.Forms.Button()
        Me.btnA_4 = New System.Windows.Forms.Button()
        Me.btnA_5 = New System.Windows.Forms.Button()
        Me.btnA_6 = New System.Windows.Forms.Button()
        Me.btnA_1 = New System.Windows.Forms.Button()
        Me.btnA_2 = New System.Windows.Forms.Button()
        Me.btnA_3 = New System.Windows.Forms.Button()
        Me.btnA_0 = New System.Windows.Forms.Button()
        Me.btnA_COM = New System.Windows.Forms.Button()
        Me.btnA_Dot = New System.Windows.Forms.Button()
        Me.btnA_동 = New System.Windows.Forms.Button()
        Me.btnA_호 = New System.Windows.Forms.Button()
        Me.btnA_층 = New System.Windows.Forms.Button()
        Me.btnA_가 = New System.Windows.Forms.Button()
        Me.btnA_나 = New System.Windows.Forms.Button()
        Me.btnA_다 = New System.Windows.Forms.Button()
        Me.btnA_라 = New System.Windows.Forms.Button()
        Me.btnA_마 = New System.Windows.Forms.Button()
        Me.btnA_바 = New System.Windows.Forms.Button()
        Me.btnA_A = New System.Windows.Forms.Button()
        Me.btnA_B = New System.Windows.Forms.Button()
        Me.btnA_C = New System.Windows.Forms.Button()
        Me.btnA_D = New System.Windows.Forms.Button()
        Me.btnA_E = New System.Windows.Forms.Button()
        Me.btnA_F = New System.Windows.Forms.Button()
        Me.btnA_G = New System.Windows.Forms.Button()
        Me.btnA_단독 = New System.Windows.Forms.Button()
        Me.btnA_주택 = New System.Windows.Forms.Button()
        Me.btnA_앞 = New System.Windows.Forms.Button()
        Me.btnA_왼쪽 = New System.Windows.Forms.Button()
        Me.btnA_가운데 = New System.Windows.Forms.Button()
        Me.btnA_오른쪽 = New System.Windows.Forms.Button()
        Me.btnA_뒤 = New System.Windows.Forms.Button()
        Me.btnA_첫집 = New System.Windows.Forms.Button()
        Me.btnA_끝집 = New System.Windows.Forms.Button()
        Me.btnA_지하 = New System.Windows.Forms.Button()
        Me.btnA_바깥쪽 = New System.Windows.Forms.Button()
        Me.btnA_두번째 = New System.Windows.Forms.Button()
        Me.btnA_공백 = New System.Windows.Forms.Button()
        Me.btnA_원 = New System.Windows.Forms.Button()
        Me.btnA_샵 = New System.Windows.Forms.Button()
        Me.btnA_별표 = New System.Windows.Forms.Button()
        Me.chk_거리요금_쿠폰결제 = New System.Windows.Forms.CheckBox()
        Me.chk_거리요금_선결제 = New System.Windows.Forms.CheckBox()
        Me.btnA_세번째 = New System.Windows.Forms.Button()
        Me.dbg_가나다_주소즐겨찾기_원본 = New System.Windows.Forms.DataGridView()
        Me.P_지연시간_버턴 = New System.Windows.Forms.Panel()
        Me.R지연즉시 = New System.Windows.Forms.RadioButton()
        Me.R지연10 = New System.Windows.Forms.RadioButton()
        Me.R지연25 = New System.Windows.Forms.RadioButton()
        Me.R지연15 = New System.Windows.Forms.RadioButton()
        Me.R지연30 = New System.Windows.Forms.RadioButton()
        Me.R지연40 = New System.Windows.Forms.RadioButton()
        Me.R지연20 = New System.Windows.Forms.RadioButton()
        Me.R지연50 = New System.Windows.Forms.RadioButton()
        Me.lab접수시간 = New System.Windows.Forms.Label()
        Me.dbg담당기사 = New System.Windows.Forms.DataGridView()
        Me.P고정요금제 = New System.Windows.Forms.Panel()
        Me.P_카테고리 = New System.Windows.Forms.Panel()
        Me.rbtn기타 = New System.Windows.Forms.RadioButton()
        Me.rbtn은행 = New System.Windows.Forms.RadioButton()
        Me.rbtn숙박업소 = New System.Windows.Forms.RadioButton()
        Me.rbtn병원 = New System.Windows.Forms.RadioButton()
        Me.www지도검색 = New System.Windows.Forms.WebBrowser()
        Me.rbtn학교 = New System.Windows.Forms.RadioButton()
        Me.rbtn관공서 = New System.Windows.Forms.RadioButton()
        Me.rbtn아파트 = New System.Windows.Forms.RadioButton()
        Me.Rbtn전체 = New System.Windows.Forms.RadioButton()
        Me.P_가나다_버턴판넬 = New System.Windows.Forms.Panel()
        Me.btn가 = New System.Windows.Forms.Button()
        Me.btn아 = New System.Windows.Forms.Button()
        Me.btn나 = New System.Windows.Forms.Button()
        Me.btn자 = New System.Windows.Forms.Button()
        Me.btn다 = New System.Windows.Forms.Button()
        Me.btn차 = New System.Windows.Forms.Button()
        Me.btn라 = New System.Windows.Forms.Button()
        Me.btn카 = New System.Windows.Forms.Button()
        Me.btn마 = New System.Windows.Forms.Button()
        Me.btn타 = New System.Windows.Forms.Button()
        Me.btn바 = New System.Windows.Forms.Button()
        Me.btn파 = New System.Windows.Forms.Button()
        Me.btn사 = New System.Windows.Forms.Button()
        Me.btn하 = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.p_거리요금제_추가입력_전화번호입력창 = New System.Windows.Forms.Panel()
        Me.lab_호출하시면_자동으로저장_text = New System.Windows.Forms.Label()
        Me.txt_거리요금_고객추가_전화번호입력 = New InputTel()
        Me.btn초기화면으로돌아가기2 = New System.Windows.Forms.Button()
        Me.lab도로명보이기 = New System.Windows.Forms.Label()
        Me.lab요금표시 = New System.Windows.Forms.Label()
        Me.lab거리표시 = New System.Windows.Forms.Label()
        Me.txt_거리요금_추가입력 = New System.Windows.Forms.TextBox()
        Me.lab_추가입력_고객번호 = New System.Windows.Forms.Label()
        Me.lab_추가입력A = New System.Windows.Forms.Label()
        Me.P_추가내용입력_고정요금제인경우 = New System.Windows.Forms.Panel()
        Me.CHK_고정요금_쿠폰결제 = New System.Windows.Forms.CheckBox()
        Me.ChK_고정요금_선결제 = New System.Windows.Forms.CheckBox()
        Me.txt_고정요금_추가내용 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn추가내용닫기 = New System.Windows.Forms.Button()
        Me.dbg_가나다_주소즐겨찾기 = New System.Windows.Forms.DataGridView()
        Me.도착지 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.요금 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.할증전 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.주소즐겨찾기_위도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.주소즐겨찾기_경도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab요금제선택 = New System.Windows.Forms.TabControl()
        Me.Tab지정요금제 = New System.Windows.Forms.TabPage()
        Me.btn_고정요금제_도착지 = New System.Windows.Forms.Button()
        Me.p_초기화면_호출_버턴창 = New System.Windows.Forms.Panel()
        Me.btn_F_특수동_선택버턴 = New System.Windows.Forms.Button()
        Me.btn_통합_거리호출 = New System.Windows.Forms.Button()
        Me.btn_통합_거리카드호출 = New System.Windows.Forms.Button()
        Me.txt_고정요금제_도착지 = New System.Windows.Forms.TextBox()
        Me.wwwMap = New System.Windows.Forms.WebBrowser()
        Me.txt_거리요금_번지_건물명_검색 = New TextBoxHint()
        Me.cmb배달가능지역_지정요금제 = New System.Windows.Forms.ComboBox()
        Me.btn지도검색2 = New System.Windows.Forms.Button()
        Me.lab시간 = New System.Windows.Forms.Label()
        Me.p_동선택후_번지입력_버턴 = New System.Windows.Forms.Panel()
        Me.btn숫자1 = New System.Windows.Forms.Button()
        Me.btn숫자6 = New System.Windows.Forms.Button()
        Me.btn숫자2 = New System.Windows.Forms.Button()
        Me.btn숫자7 = New System.Windows.Forms.Button()
        Me.btn숫자3 = New System.Windows.Forms.Button()
        Me.btn숫자8 = New System.Windows.Forms.Button()
        Me.btn숫자4 = New System.Windows.Forms.Button()
        Me.btn숫자9 = New System.Windows.Forms.Button()
        Me.btn숫자5 = New System.Windows.Forms.Button()
        Me.btn숫자0 = New System.Windows.Forms.Button()
        Me.btn숫자m = New System.Windows.Forms.Button()
        Me.btn_가나다_버턴으로_다시돌아가기 = New System.Windows.Forms.Button()
        Me.btn숫자bk = New System.Windows.Forms.Button()
        Me.btn고객관리신규1 = New System.Windows.Forms.Button()
        Me.btn화면조절 = New System.Windows.Forms.Button()
        Me.msk자료보기일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dbg아파트검색 = New System.Windows.Forms.DataGridView()
        Me.lab확인여부 = New System.Windows.Forms.Label()
        Me.지명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.좌표위도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.좌표경도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.기타1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.동선택후_동명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.동선택후_초성검색 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.카테고리 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P_거리_요금_쿠폰_선결제 = New System.Windows.Forms.Panel()
        Me.R지연5 = New System.Windows.Forms.RadioButton()
        Me.dbg_동이름비교BF = New System.Windows.Forms.DataGridView()
        Me.BF_동이름 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BF_길이 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DBG_예외지역설정동 = New System.Windows.Forms.DataGridView()
        Me.DBG_배달가능동할증테이블_20220323 = New System.Windows.Forms.DataGridView()
        Me.dbg_주소직접검색2019 = New System.Windows.Forms.DataGridView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.DBG_2024_지명찾기 = New System.Windows.Forms.DataGridView()
        Me.P_2024_지명찾기 = New System.Windows.Forms.Panel()
        Me.S_지명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_동명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_위도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_경도 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_전화번호 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_지번주소 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_도로명주소 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_도시명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S_시군구 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cancelButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.allowDiscountCheckBox = New System.Windows.Forms.CheckBox()
        Me.includeTaxCheckBox = New System.Windows.Forms.CheckBox()
        Me.orderGrid = New System.Windows.Forms.DataGridView()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.statusAllRadio = New System.Windows.Forms.RadioButton()
        Me.statusOpenRadio = New System.Windows.Forms.RadioButton()
        Me.statusClosedRadio = New System.Windows.Forms.RadioButton()
        Me.typeRetailRadio = New System.Windows.Forms.RadioButton()
        Me.typeWholesaleRadio = New System.Windows.Forms.RadioButton()
        Me.periodMonthRadio = New System.Windows.Forms.RadioButton()
        Me.periodWeekRadio = New System.Windows.Forms.RadioButton()
        Me.periodYearRadio = New System.Windows.Forms.RadioButton()
        Me.totalLabel = New System.Windows.Forms.Label()
        Me.detailGrid = New System.Windows.Forms.DataGridView()
        Me.filterPanel = New System.Windows.Forms.Panel()
        Me.toolbarPanel = New System.Windows.Forms.Panel()
        Me.sortByDateRadio = New System.Windows.Forms.RadioButton()
        Me.sortByAmountRadio = New System.Windows.Forms.RadioButton()
        Me.sortByNameRadio = New System.Windows.Forms.RadioButton()
        Me.dgvHistory = New System.Windows.Forms.DataGridView()
        Me.tbc_Input = New System.Windows.Forms.TabControl()
        Me.tbp_주문조건 = New System.Windows.Forms.TabPage()
        Me.tbp_거래처정보 = New System.Windows.Forms.TabPage()
        Me.tbp_배송주소 = New System.Windows.Forms.TabPage()
        Me.tbp_BL_LOT현황 = New System.Windows.Forms.TabPage()
        Me.tbp_품목정보 = New System.Windows.Forms.TabPage()
        Me.tbp_carton정보 = New System.Windows.Forms.TabPage()
        Me.tbp_Page8 = New System.Windows.Forms.TabPage()
        Me.tbp_Page9 = New System.Windows.Forms.TabPage()
        Me.dgv_HBL_LIST = New System.Windows.Forms.DataGridView()
        Me.tbp_HBL_LIST = New System.Windows.Forms.TabPage()
        Me.dgv_거래처리스트 = New System.Windows.Forms.DataGridView()
        Me.pnl_거래처검색 = New System.Windows.Forms.Panel()
        Me.colOutDepoCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDeoName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoAddr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoAddrShort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoCoord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoSubCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoOrderTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOutDepoProperty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerButton01 = New System.Windows.Forms.Button()
        Me.DealerButton02 = New System.Windows.Forms.Button()
        Me.DealerButton03 = New System.Windows.Forms.Button()
        Me.DealerButton04 = New System.Windows.Forms.Button()
        Me.DealerButton05 = New System.Windows.Forms.Button()
        Me.DealerButton06 = New System.Windows.Forms.Button()
        Me.DealerButton07 = New System.Windows.Forms.Button()
        Me.DealerButton08 = New System.Windows.Forms.Button()
        Me.DealerButton09 = New System.Windows.Forms.Button()
        Me.DealerButton10 = New System.Windows.Forms.Button()
        Me.DealerButton11 = New System.Windows.Forms.Button()
        Me.DealerButton12 = New System.Windows.Forms.Button()
        Me.DealerButton13 = New System.Windows.Forms.Button()
        Me.DealerButton14 = New System.Windows.Forms.Button()
        Me.DealerButton15 = New System.Windows.Forms.Button()
        Me.DealerButton16 = New System.Windows.Forms.Button()
        Me.DealerButton17 = New System.Windows.Forms.Button()
        Me.DealerButton18 = New System.Windows.Forms.Button()
        Me.DealerButton19 = New System.Windows.Forms.Button()
        Me.DealerButton20 = New System.Windows.Forms.Button()
        Me.DealerButton21 = New System.Windows.Forms.Button()
        Me.DealerButton22 = New System.Windows.Forms.Button()
        Me.DealerButton23 = New System.Windows.Forms.Button()
        Me.DealerButton24 = New System.Windows.Forms.Button()
        Me.DealerButton25 = New System.Windows.Forms.Button()
        Me.DealerButton26 = New System.Windows.Forms.Button()
        Me.DealerButton27 = New System.Windows.Forms.Button()
        Me.DealerButton28 = New System.Windows.Forms.Button()
        Me.GetCallTextBox = New TextBox()
        Me.LotNumberTextBox = New TextBox()
        Me.GetAddressHelperControl = New Panel()
        Me.GetPageComboBox = New ComboBox()
        Me.GetDealerButton29 = New Button()
        Me.GetDealerButton30 = New Button()
        Me.GetUnitNumberTextBox = New TextBox()
        Me.GetSuggestionList = New ListBox()
        Me.SuspendLayout()
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 30)
        Me.Button1.Location = New System.Drawing.Point(4, 4)
        Me.OrderTabPage.Controls.Add(Me.Button1)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 30)
        Me.Button2.Location = New System.Drawing.Point(83, 4)
        Me.OrderTabPage.Controls.Add(Me.Button2)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 30)
        Me.Button3.Location = New System.Drawing.Point(162, 4)
        Me.OrderTabPage.Controls.Add(Me.Button3)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 30)
        Me.Button4.Location = New System.Drawing.Point(241, 4)
        Me.OrderTabPage.Controls.Add(Me.Button4)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 30)
        Me.Button5.Location = New System.Drawing.Point(320, 4)
        Me.OrderTabPage.Controls.Add(Me.Button5)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 30)
        Me.Button6.Location = New System.Drawing.Point(399, 4)
        Me.OrderTabPage.Controls.Add(Me.Button6)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 30)
        Me.Button7.Location = New System.Drawing.Point(478, 4)
        Me.OrderTabPage.Controls.Add(Me.Button7)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 30)
        Me.Button8.Location = New System.Drawing.Point(557, 4)
        Me.OrderTabPage.Controls.Add(Me.Button8)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 30)
        Me.Button9.Location = New System.Drawing.Point(636, 4)
        Me.OrderTabPage.Controls.Add(Me.Button9)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 30)
        Me.Button10.Location = New System.Drawing.Point(715, 4)
        Me.OrderTabPage.Controls.Add(Me.Button10)
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 30)
        Me.Button11.Location = New System.Drawing.Point(794, 4)
        Me.OrderTabPage.Controls.Add(Me.Button11)
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 30)
        Me.Button12.Location = New System.Drawing.Point(873, 4)
        Me.OrderTabPage.Controls.Add(Me.Button12)
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 30)
        Me.Button13.Location = New System.Drawing.Point(952, 4)
        Me.OrderTabPage.Controls.Add(Me.Button13)
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 30)
        Me.Button14.Location = New System.Drawing.Point(1031, 4)
        Me.OrderTabPage.Controls.Add(Me.Button14)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(100, 23)
        Me.MaskedTextBox1.Location = New System.Drawing.Point(1110, 4)
        Me.OrderTabPage.Controls.Add(Me.MaskedTextBox1)
        Me.Button15.Name = "Button15"
        Me.Button15.Text = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 30)
        Me.Button15.Location = New System.Drawing.Point(4, 38)
        Me.OrderTabPage.Controls.Add(Me.Button15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Location = New System.Drawing.Point(83, 38)
        Me.OrderTabPage.Controls.Add(Me.Label1)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(480, 220)
        Me.DataGridView1.Location = New System.Drawing.Point(187, 38)
        Me.OrderTabPage.Controls.Add(Me.DataGridView1)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(480, 220)
        Me.DataGridView2.Location = New System.Drawing.Point(671, 38)
        Me.OrderTabPage.Controls.Add(Me.DataGridView2)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Location = New System.Drawing.Point(4, 262)
        Me.OrderTabPage.Controls.Add(Me.Label2)
        Me.TextBoxColumn1.Name = "TextBoxColumn1"
        Me.TextBoxColumn1.HeaderText = "TextBoxColumn1"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn1)
        Me.TextBoxColumn2.Name = "TextBoxColumn2"
        Me.TextBoxColumn2.HeaderText = "TextBoxColumn2"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn2)
        Me.TextBoxColumn3.Name = "TextBoxColumn3"
        Me.TextBoxColumn3.HeaderText = "TextBoxColumn3"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn3)
        Me.TextBoxColumn4.Name = "TextBoxColumn4"
        Me.TextBoxColumn4.HeaderText = "TextBoxColumn4"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn4)
        Me.TextBoxColumn5.Name = "TextBoxColumn5"
        Me.TextBoxColumn5.HeaderText = "TextBoxColumn5"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn5)
        Me.TextBoxColumn6.Name = "TextBoxColumn6"
        Me.TextBoxColumn6.HeaderText = "TextBoxColumn6"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn6)
        Me.TextBoxColumn7.Name = "TextBoxColumn7"
        Me.TextBoxColumn7.HeaderText = "TextBoxColumn7"
        Me.DataGridView2.Columns.Add(Me.TextBoxColumn7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 40)
        Me.Panel1.Location = New System.Drawing.Point(108, 262)
        Me.OrderTabPage.Controls.Add(Me.Panel1)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Radio"
        Me.RadioButton1.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton1.Location = New System.Drawing.Point(432, 262)
        Me.OrderTabPage.Controls.Add(Me.RadioButton1)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(480, 220)
        Me.DataGridView3.Location = New System.Drawing.Point(546, 262)
        Me.OrderTabPage.Controls.Add(Me.DataGridView3)
        Me.TextBoxColumn8.Name = "TextBoxColumn8"
        Me.TextBoxColumn8.HeaderText = "TextBoxColumn8"
        Me.DataGridView3.Columns.Add(Me.TextBoxColumn8)
        Me.TextBoxColumn9.Name = "TextBoxColumn9"
        Me.TextBoxColumn9.HeaderText = "TextBoxColumn9"
        Me.DataGridView3.Columns.Add(Me.TextBoxColumn9)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(480, 220)
        Me.DataGridView4.Location = New System.Drawing.Point(4, 486)
        Me.OrderTabPage.Controls.Add(Me.DataGridView4)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(480, 220)
        Me.DataGridView5.Location = New System.Drawing.Point(488, 486)
        Me.OrderTabPage.Controls.Add(Me.DataGridView5)
        Me.RadioOptionA.Name = "RadioOptionA"
        Me.RadioOptionA.Text = "RadioOptionA"
        Me.RadioOptionA.Size = New System.Drawing.Size(110, 24)
        Me.RadioOptionA.Location = New System.Drawing.Point(972, 486)
        Me.OrderTabPage.Controls.Add(Me.RadioOptionA)
        Me.PreviewBrowser.Name = "PreviewBrowser"
        Me.PreviewBrowser.Size = New System.Drawing.Size(480, 320)
        Me.PreviewBrowser.Location = New System.Drawing.Point(4, 710)
        Me.OrderTabPage.Controls.Add(Me.PreviewBrowser)
        Me.RadioOptionB.Name = "RadioOptionB"
        Me.RadioOptionB.Text = "RadioOptionB"
        Me.RadioOptionB.Size = New System.Drawing.Size(110, 24)
        Me.RadioOptionB.Location = New System.Drawing.Point(488, 710)
        Me.OrderTabPage.Controls.Add(Me.RadioOptionB)
        Me.RadioOptionC.Name = "RadioOptionC"
        Me.RadioOptionC.Text = "RadioOptionC"
        Me.RadioOptionC.Size = New System.Drawing.Size(110, 24)
        Me.RadioOptionC.Location = New System.Drawing.Point(602, 710)
        Me.OrderTabPage.Controls.Add(Me.RadioOptionC)
        Me.RadioOptionD.Name = "RadioOptionD"
        Me.RadioOptionD.Text = "RadioOptionD"
        Me.RadioOptionD.Size = New System.Drawing.Size(110, 24)
        Me.RadioOptionD.Location = New System.Drawing.Point(716, 710)
        Me.OrderTabPage.Controls.Add(Me.RadioOptionD)
        Me.RadioOptionE.Name = "RadioOptionE"
        Me.RadioOptionE.Text = "RadioOptionE"
        Me.RadioOptionE.Size = New System.Drawing.Size(110, 24)
        Me.RadioOptionE.Location = New System.Drawing.Point(830, 710)
        Me.OrderTabPage.Controls.Add(Me.RadioOptionE)
        Me.OrderPanel.Name = "OrderPanel"
        Me.OrderPanel.Size = New System.Drawing.Size(320, 40)
        Me.OrderPanel.Location = New System.Drawing.Point(4, 1034)
        Me.OrderTabPage.Controls.Add(Me.OrderPanel)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Text = "Save"
        Me.SaveButton.Size = New System.Drawing.Size(75, 30)
        Me.SaveButton.Location = New System.Drawing.Point(328, 1034)
        Me.OrderTabPage.Controls.Add(Me.SaveButton)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Text = "Print"
        Me.PrintButton.Size = New System.Drawing.Size(75, 30)
        Me.PrintButton.Location = New System.Drawing.Point(407, 1034)
        Me.OrderTabPage.Controls.Add(Me.PrintButton)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Text = "Export"
        Me.ExportButton.Size = New System.Drawing.Size(75, 30)
        Me.ExportButton.Location = New System.Drawing.Point(486, 1034)
        Me.OrderTabPage.Controls.Add(Me.ExportButton)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Text = "Search"
        Me.SearchButton.Size = New System.Drawing.Size(75, 30)
        Me.SearchButton.Location = New System.Drawing.Point(565, 1034)
        Me.OrderTabPage.Controls.Add(Me.SearchButton)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Text = "Clear"
        Me.ClearButton.Size = New System.Drawing.Size(75, 30)
        Me.ClearButton.Location = New System.Drawing.Point(644, 1034)
        Me.OrderTabPage.Controls.Add(Me.ClearButton)
        Me.FavoriteGroup10Button.Name = "FavoriteGroup10Button"
        Me.FavoriteGroup10Button.Text = "FavoriteGroup10"
        Me.FavoriteGroup10Button.Size = New System.Drawing.Size(75, 30)
        Me.FavoriteGroup10Button.Location = New System.Drawing.Point(723, 1034)
        Me.OrderTabPage.Controls.Add(Me.FavoriteGroup10Button)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Text = "Add"
        Me.AddButton.Size = New System.Drawing.Size(75, 30)
        Me.AddButton.Location = New System.Drawing.Point(802, 1034)
        Me.OrderTabPage.Controls.Add(Me.AddButton)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 30)
        Me.DeleteButton.Location = New System.Drawing.Point(881, 1034)
        Me.OrderTabPage.Controls.Add(Me.DeleteButton)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Text = "Confirm"
        Me.ConfirmButton.Size = New System.Drawing.Size(75, 30)
        Me.ConfirmButton.Location = New System.Drawing.Point(960, 1034)
        Me.OrderTabPage.Controls.Add(Me.ConfirmButton)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Text = "Refresh"
        Me.RefreshButton.Size = New System.Drawing.Size(75, 30)
        Me.RefreshButton.Location = New System.Drawing.Point(1039, 1034)
        Me.OrderTabPage.Controls.Add(Me.RefreshButton)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Text = "Edit"
        Me.EditButton.Size = New System.Drawing.Size(75, 30)
        Me.EditButton.Location = New System.Drawing.Point(1118, 1034)
        Me.OrderTabPage.Controls.Add(Me.EditButton)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Text = "Reset"
        Me.ResetButton.Size = New System.Drawing.Size(75, 30)
        Me.ResetButton.Location = New System.Drawing.Point(4, 1078)
        Me.OrderTabPage.Controls.Add(Me.ResetButton)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Text = "Submit"
        Me.SubmitButton.Size = New System.Drawing.Size(75, 30)
        Me.SubmitButton.Location = New System.Drawing.Point(83, 1078)
        Me.OrderTabPage.Controls.Add(Me.SubmitButton)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Text = "Back"
        Me.BackButton.Size = New System.Drawing.Size(75, 30)
        Me.BackButton.Location = New System.Drawing.Point(162, 1078)
        Me.OrderTabPage.Controls.Add(Me.BackButton)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Text = "Next"
        Me.NextButton.Size = New System.Drawing.Size(75, 30)
        Me.NextButton.Location = New System.Drawing.Point(241, 1078)
        Me.OrderTabPage.Controls.Add(Me.NextButton)
        Me.SummaryPanel.Name = "SummaryPanel"
        Me.SummaryPanel.Size = New System.Drawing.Size(320, 40)
        Me.SummaryPanel.Location = New System.Drawing.Point(320, 1078)
        Me.OrderTabPage.Controls.Add(Me.SummaryPanel)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Text = "Info"
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Size = New System.Drawing.Size(100, 20)
        Me.InfoLabel.Location = New System.Drawing.Point(644, 1078)
        Me.OrderTabPage.Controls.Add(Me.InfoLabel)
        Me.PhoneInput.Name = "PhoneInput"
        Me.PhoneInput.Size = New System.Drawing.Size(150, 23)
        Me.PhoneInput.Location = New System.Drawing.Point(748, 1078)
        Me.OrderTabPage.Controls.Add(Me.PhoneInput)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Text = "Ok"
        Me.OkButton.Size = New System.Drawing.Size(75, 30)
        Me.OkButton.Location = New System.Drawing.Point(902, 1078)
        Me.OrderTabPage.Controls.Add(Me.OkButton)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Text = "Status"
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Size = New System.Drawing.Size(100, 20)
        Me.StatusLabel.Location = New System.Drawing.Point(981, 1078)
        Me.OrderTabPage.Controls.Add(Me.StatusLabel)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Text = "Code"
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Size = New System.Drawing.Size(100, 20)
        Me.CodeLabel.Location = New System.Drawing.Point(1085, 1078)
        Me.OrderTabPage.Controls.Add(Me.CodeLabel)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Text = "Name"
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Size = New System.Drawing.Size(100, 20)
        Me.NameLabel.Location = New System.Drawing.Point(4, 1122)
        Me.OrderTabPage.Controls.Add(Me.NameLabel)
        Me.RemarkTextBox.Name = "RemarkTextBox"
        Me.RemarkTextBox.Size = New System.Drawing.Size(150, 23)
        Me.RemarkTextBox.Location = New System.Drawing.Point(108, 1122)
        Me.OrderTabPage.Controls.Add(Me.RemarkTextBox)
        Me.OrderNoBox.Name = "OrderNoBox"
        Me.OrderNoBox.Size = New System.Drawing.Size(150, 23)
        Me.OrderNoBox.Location = New System.Drawing.Point(262, 1122)
        Me.OrderTabPage.Controls.Add(Me.OrderNoBox)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Text = "Summary"
        Me.SummaryLabel.AutoSize = True
        Me.SummaryLabel.Size = New System.Drawing.Size(100, 20)
        Me.SummaryLabel.Location = New System.Drawing.Point(416, 1122)
        Me.OrderTabPage.Controls.Add(Me.SummaryLabel)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(320, 40)
        Me.ContentPanel.Location = New System.Drawing.Point(520, 1122)
        Me.OrderTabPage.Controls.Add(Me.ContentPanel)
        Me.SelectAllCheckBox.Name = "SelectAllCheckBox"
        Me.SelectAllCheckBox.Text = "SelectAll"
        Me.SelectAllCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.SelectAllCheckBox.Location = New System.Drawing.Point(844, 1122)
        Me.OrderTabPage.Controls.Add(Me.SelectAllCheckBox)
        Me.ShowClosedCheckBox.Name = "ShowClosedCheckBox"
        Me.ShowClosedCheckBox.Text = "ShowClosed"
        Me.ShowClosedCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.ShowClosedCheckBox.Location = New System.Drawing.Point(968, 1122)
        Me.OrderTabPage.Controls.Add(Me.ShowClosedCheckBox)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(150, 23)
        Me.SearchTextBox.Location = New System.Drawing.Point(4, 1166)
        Me.OrderTabPage.Controls.Add(Me.SearchTextBox)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Text = "Result"
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Size = New System.Drawing.Size(100, 20)
        Me.ResultLabel.Location = New System.Drawing.Point(158, 1166)
        Me.OrderTabPage.Controls.Add(Me.ResultLabel)
        Me.SearchButton2.Name = "SearchButton2"
        Me.SearchButton2.Text = "Search"
        Me.SearchButton2.Size = New System.Drawing.Size(75, 30)
        Me.SearchButton2.Location = New System.Drawing.Point(262, 1166)
        Me.OrderTabPage.Controls.Add(Me.SearchButton2)
        Me.OrderGrid2.Name = "OrderGrid2"
        Me.OrderGrid2.Size = New System.Drawing.Size(480, 220)
        Me.OrderGrid2.Location = New System.Drawing.Point(341, 1166)
        Me.OrderTabPage.Controls.Add(Me.OrderGrid2)
        Me.QuantityColumn.Name = "QuantityColumn"
        Me.QuantityColumn.HeaderText = "QuantityColumn"
        Me.OrderGrid2.Columns.Add(Me.QuantityColumn)
        Me.PriceColumn.Name = "PriceColumn"
        Me.PriceColumn.HeaderText = "PriceColumn"
        Me.OrderGrid2.Columns.Add(Me.PriceColumn)
        Me.AmountColumn.Name = "AmountColumn"
        Me.AmountColumn.HeaderText = "AmountColumn"
        Me.OrderGrid2.Columns.Add(Me.AmountColumn)
        Me.DiscountColumn.Name = "DiscountColumn"
        Me.DiscountColumn.HeaderText = "DiscountColumn"
        Me.OrderGrid2.Columns.Add(Me.DiscountColumn)
        Me.RemarkColumn.Name = "RemarkColumn"
        Me.RemarkColumn.HeaderText = "RemarkColumn"
        Me.OrderGrid2.Columns.Add(Me.RemarkColumn)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.Size = New System.Drawing.Size(1252, 9406)
        Me.MainTabControl.Location = New System.Drawing.Point(4, 4)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.MainTabControl)
        Me.OrderTabPage.Name = "OrderTabPage"
        Me.OrderTabPage.Text = "OrderTabPage"
        Me.NewOrderButton.Name = "NewOrderButton"
        Me.NewOrderButton.Text = "NewOrder"
        Me.NewOrderButton.Size = New System.Drawing.Size(75, 30)
        Me.NewOrderButton.Location = New System.Drawing.Point(825, 1166)
        Me.OrderTabPage.Controls.Add(Me.NewOrderButton)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(640, 144)
        Me.ButtonPanel.Location = New System.Drawing.Point(4, 1390)
        Me.OrderTabPage.Controls.Add(Me.ButtonPanel)
        Me.SaveButton3.Name = "SaveButton3"
        Me.SaveButton3.Text = "Save"
        Me.SaveButton3.Size = New System.Drawing.Size(75, 30)
        Me.SaveButton3.Location = New System.Drawing.Point(648, 1390)
        Me.OrderTabPage.Controls.Add(Me.SaveButton3)
        Me.PrintButton2.Name = "PrintButton2"
        Me.PrintButton2.Text = "Print"
        Me.PrintButton2.Size = New System.Drawing.Size(75, 30)
        Me.PrintButton2.Location = New System.Drawing.Point(727, 1390)
        Me.OrderTabPage.Controls.Add(Me.PrintButton2)
        Me.CloseButton3.Name = "CloseButton3"
        Me.CloseButton3.Text = "Close"
        Me.CloseButton3.Size = New System.Drawing.Size(75, 30)
        Me.CloseButton3.Location = New System.Drawing.Point(806, 1390)
        Me.OrderTabPage.Controls.Add(Me.CloseButton3)
        Me.CustomerCodeBox.Name = "CustomerCodeBox"
        Me.CustomerCodeBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerCodeBox.Location = New System.Drawing.Point(885, 1390)
        Me.OrderTabPage.Controls.Add(Me.CustomerCodeBox)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(150, 23)
        Me.NoteTextBox.Location = New System.Drawing.Point(1039, 1390)
        Me.OrderTabPage.Controls.Add(Me.NoteTextBox)
        Me.DealerComboBox.Name = "DealerComboBox"
        Me.DealerComboBox.Size = New System.Drawing.Size(150, 23)
        Me.DealerComboBox.Location = New System.Drawing.Point(4, 1538)
        Me.OrderTabPage.Controls.Add(Me.DealerComboBox)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Text = "Reload"
        Me.ReloadButton.Size = New System.Drawing.Size(75, 30)
        Me.ReloadButton.Location = New System.Drawing.Point(158, 1538)
        Me.OrderTabPage.Controls.Add(Me.ReloadButton)
        Me.TotalLabel2.Name = "TotalLabel2"
        Me.TotalLabel2.Text = "Total"
        Me.TotalLabel2.AutoSize = True
        Me.TotalLabel2.Size = New System.Drawing.Size(100, 20)
        Me.TotalLabel2.Location = New System.Drawing.Point(237, 1538)
        Me.OrderTabPage.Controls.Add(Me.TotalLabel2)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(320, 40)
        Me.FooterPanel.Location = New System.Drawing.Point(341, 1538)
        Me.OrderTabPage.Controls.Add(Me.FooterPanel)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.Size = New System.Drawing.Size(75, 30)
        Me.ExitButton.Location = New System.Drawing.Point(665, 1538)
        Me.OrderTabPage.Controls.Add(Me.ExitButton)
        Me.HelpButton2.Name = "HelpButton2"
        Me.HelpButton2.Text = "Help"
        Me.HelpButton2.Size = New System.Drawing.Size(75, 30)
        Me.HelpButton2.Location = New System.Drawing.Point(744, 1538)
        Me.OrderTabPage.Controls.Add(Me.HelpButton2)
        Me.GetOrderColumn.Name = "GetOrderColumn"
        Me.GetOrderColumn.HeaderText = "GetOrderColumn"
        Me.OrderGrid2.Columns.Add(Me.GetOrderColumn)
        Me.GetDetailTab.Name = "GetDetailTab"
        Me.GetDetailTab.Text = "GetDetailTab"
        Me.GetStatusLabel2.Name = "GetStatusLabel2"
        Me.GetStatusLabel2.Text = "GetStatus"
        Me.GetStatusLabel2.AutoSize = True
        Me.GetStatusLabel2.Size = New System.Drawing.Size(100, 20)
        Me.GetStatusLabel2.Location = New System.Drawing.Point(823, 1538)
        Me.OrderTabPage.Controls.Add(Me.GetStatusLabel2)
        Me.GetDateLabel.Name = "GetDateLabel"
        Me.GetDateLabel.Text = "GetDate"
        Me.GetDateLabel.AutoSize = True
        Me.GetDateLabel.Size = New System.Drawing.Size(100, 20)
        Me.GetDateLabel.Location = New System.Drawing.Point(927, 1538)
        Me.OrderTabPage.Controls.Add(Me.GetDateLabel)
        Me.GetOrderGrid3.Name = "GetOrderGrid3"
        Me.GetOrderGrid3.Size = New System.Drawing.Size(480, 220)
        Me.GetOrderGrid3.Location = New System.Drawing.Point(4, 1582)
        Me.OrderTabPage.Controls.Add(Me.GetOrderGrid3)
        Me.GetTitleLabel.Name = "GetTitleLabel"
        Me.GetTitleLabel.Text = "GetTitle"
        Me.GetTitleLabel.AutoSize = True
        Me.GetTitleLabel.Size = New System.Drawing.Size(100, 20)
        Me.GetTitleLabel.Location = New System.Drawing.Point(488, 1582)
        Me.OrderTabPage.Controls.Add(Me.GetTitleLabel)
        Me.GetAmountLabel.Name = "GetAmountLabel"
        Me.GetAmountLabel.Text = "GetAmount"
        Me.GetAmountLabel.AutoSize = True
        Me.GetAmountLabel.Size = New System.Drawing.Size(100, 20)
        Me.GetAmountLabel.Location = New System.Drawing.Point(592, 1582)
        Me.OrderTabPage.Controls.Add(Me.GetAmountLabel)
        Me.GetSearchBox.Name = "GetSearchBox"
        Me.GetSearchBox.Size = New System.Drawing.Size(150, 23)
        Me.GetSearchBox.Location = New System.Drawing.Point(696, 1582)
        Me.OrderTabPage.Controls.Add(Me.GetSearchBox)
        Me.GetItemColumn.Name = "GetItemColumn"
        Me.GetItemColumn.HeaderText = "GetItemColumn"
        Me.GetItemGrid.Columns.Add(Me.GetItemColumn)
        Me.GetMainTabs.Name = "GetMainTabs"
        Me.GetMainTabs.Size = New System.Drawing.Size(640, 420)
        Me.GetMainTabs.Location = New System.Drawing.Point(4, 1806)
        Me.OrderTabPage.Controls.Add(Me.GetMainTabs)
        Me.GetItemGrid.Name = "GetItemGrid"
        Me.GetItemGrid.Size = New System.Drawing.Size(480, 220)
        Me.GetItemGrid.Location = New System.Drawing.Point(648, 1806)
        Me.OrderTabPage.Controls.Add(Me.GetItemGrid)
        Me.GetSummaryGrid.Name = "GetSummaryGrid"
        Me.GetSummaryGrid.Size = New System.Drawing.Size(480, 220)
        Me.GetSummaryGrid.Location = New System.Drawing.Point(4, 2230)
        Me.OrderTabPage.Controls.Add(Me.GetSummaryGrid)
        Me.GetFilterPanel.Name = "GetFilterPanel"
        Me.GetFilterPanel.Size = New System.Drawing.Size(320, 40)
        Me.GetFilterPanel.Location = New System.Drawing.Point(488, 2230)
        Me.OrderTabPage.Controls.Add(Me.GetFilterPanel)
        Me.GetDetailGrid2.Name = "GetDetailGrid2"
        Me.GetDetailGrid2.Size = New System.Drawing.Size(480, 220)
        Me.GetDetailGrid2.Location = New System.Drawing.Point(4, 2454)
        Me.OrderTabPage.Controls.Add(Me.GetDetailGrid2)
        Me.GetCustomerGrid.Name = "GetCustomerGrid"
        Me.GetCustomerGrid.Size = New System.Drawing.Size(480, 220)
        Me.GetCustomerGrid.Location = New System.Drawing.Point(488, 2454)
        Me.OrderTabPage.Controls.Add(Me.GetCustomerGrid)
        Me.GetHistoryGrid.Name = "GetHistoryGrid"
        Me.GetHistoryGrid.Size = New System.Drawing.Size(480, 220)
        Me.GetHistoryGrid.Location = New System.Drawing.Point(4, 2678)
        Me.OrderTabPage.Controls.Add(Me.GetHistoryGrid)
        Me.GetToolPanel.Name = "GetToolPanel"
        Me.GetToolPanel.Size = New System.Drawing.Size(320, 40)
        Me.GetToolPanel.Location = New System.Drawing.Point(488, 2678)
        Me.OrderTabPage.Controls.Add(Me.GetToolPanel)
        Me.GetBottomPanel.Name = "GetBottomPanel"
        Me.GetBottomPanel.Size = New System.Drawing.Size(320, 40)
        Me.GetBottomPanel.Location = New System.Drawing.Point(812, 2678)
        Me.OrderTabPage.Controls.Add(Me.GetBottomPanel)
        Me.GetPreviewBrowser.Name = "GetPreviewBrowser"
        Me.GetPreviewBrowser.Size = New System.Drawing.Size(480, 320)
        Me.GetPreviewBrowser.Location = New System.Drawing.Point(4, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetPreviewBrowser)
        Me.GetPrintButton3.Name = "GetPrintButton3"
        Me.GetPrintButton3.Text = "GetPrint"
        Me.GetPrintButton3.Size = New System.Drawing.Size(75, 30)
        Me.GetPrintButton3.Location = New System.Drawing.Point(488, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetPrintButton3)
        Me.GetHeaderPanel.Name = "GetHeaderPanel"
        Me.GetHeaderPanel.Size = New System.Drawing.Size(320, 40)
        Me.GetHeaderPanel.Location = New System.Drawing.Point(567, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetHeaderPanel)
        Me.GetCloseButton2.Name = "GetCloseButton2"
        Me.GetCloseButton2.Text = "GetClose"
        Me.GetCloseButton2.Size = New System.Drawing.Size(75, 30)
        Me.GetCloseButton2.Location = New System.Drawing.Point(891, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetCloseButton2)
        Me.GetSaveButton2.Name = "GetSaveButton2"
        Me.GetSaveButton2.Text = "GetSave"
        Me.GetSaveButton2.Size = New System.Drawing.Size(75, 30)
        Me.GetSaveButton2.Location = New System.Drawing.Point(970, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetSaveButton2)
        Me.GetAddButton.Name = "GetAddButton"
        Me.GetAddButton.Text = "GetAdd"
        Me.GetAddButton.Size = New System.Drawing.Size(75, 30)
        Me.GetAddButton.Location = New System.Drawing.Point(1049, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetAddButton)
        Me.GetDeleteButton.Name = "GetDeleteButton"
        Me.GetDeleteButton.Text = "GetDelete"
        Me.GetDeleteButton.Size = New System.Drawing.Size(75, 30)
        Me.GetDeleteButton.Location = New System.Drawing.Point(1128, 2902)
        Me.OrderTabPage.Controls.Add(Me.GetDeleteButton)
        Me.GetConfirmButton.Name = "GetConfirmButton"
        Me.GetConfirmButton.Text = "GetConfirm"
        Me.GetConfirmButton.Size = New System.Drawing.Size(75, 30)
        Me.GetConfirmButton.Location = New System.Drawing.Point(4, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetConfirmButton)
        Me.GetCancelButton2.Name = "GetCancelButton2"
        Me.GetCancelButton2.Text = "GetCancel"
        Me.GetCancelButton2.Size = New System.Drawing.Size(75, 30)
        Me.GetCancelButton2.Location = New System.Drawing.Point(83, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetCancelButton2)
        Me.GetExportButton2.Name = "GetExportButton2"
        Me.GetExportButton2.Text = "GetExport"
        Me.GetExportButton2.Size = New System.Drawing.Size(75, 30)
        Me.GetExportButton2.Location = New System.Drawing.Point(162, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetExportButton2)
        Me.GetRefreshButton.Name = "GetRefreshButton"
        Me.GetRefreshButton.Text = "GetRefresh"
        Me.GetRefreshButton.Size = New System.Drawing.Size(75, 30)
        Me.GetRefreshButton.Location = New System.Drawing.Point(241, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetRefreshButton)
        Me.GetResetButton.Name = "GetResetButton"
        Me.GetResetButton.Text = "GetReset"
        Me.GetResetButton.Size = New System.Drawing.Size(75, 30)
        Me.GetResetButton.Location = New System.Drawing.Point(320, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetResetButton)
        Me.GetExitButton2.Name = "GetExitButton2"
        Me.GetExitButton2.Text = "GetExit"
        Me.GetExitButton2.Size = New System.Drawing.Size(75, 30)
        Me.GetExitButton2.Location = New System.Drawing.Point(399, 3226)
        Me.OrderTabPage.Controls.Add(Me.GetExitButton2)
        Me.동명.Name = "동명"
        Me.동명.HeaderText = "동명"
        Me.GetHistoryGrid.Columns.Add(Me.동명)
        Me.배달대행.Name = "배달대행"
        Me.배달대행.Text = "배달대행"
        Me.lab상점종류.Name = "lab상점종류"
        Me.lab상점종류.Text = "상점종류"
        Me.lab상점종류.AutoSize = True
        Me.lab상점종류.Size = New System.Drawing.Size(100, 20)
        Me.lab상점종류.Location = New System.Drawing.Point(478, 3226)
        Me.OrderTabPage.Controls.Add(Me.lab상점종류)
        Me.dbg상점.Name = "dbg상점"
        Me.dbg상점.Size = New System.Drawing.Size(480, 220)
        Me.dbg상점.Location = New System.Drawing.Point(582, 3226)
        Me.OrderTabPage.Controls.Add(Me.dbg상점)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Location = New System.Drawing.Point(1066, 3226)
        Me.OrderTabPage.Controls.Add(Me.Label6)
        Me.lab잔액.Name = "lab잔액"
        Me.lab잔액.Text = "잔액"
        Me.lab잔액.AutoSize = True
        Me.lab잔액.Size = New System.Drawing.Size(100, 20)
        Me.lab잔액.Location = New System.Drawing.Point(4, 3450)
        Me.OrderTabPage.Controls.Add(Me.lab잔액)
        Me.lab상호.Name = "lab상호"
        Me.lab상호.Size = New System.Drawing.Size(150, 23)
        Me.lab상호.Location = New System.Drawing.Point(108, 3450)
        Me.OrderTabPage.Controls.Add(Me.lab상호)
        Me.초성검색.Name = "초성검색"
        Me.초성검색.HeaderText = "초성검색"
        Me.dbg상점.Columns.Add(Me.초성검색)
        Me.tab주문내역선택.Name = "tab주문내역선택"
        Me.tab주문내역선택.Size = New System.Drawing.Size(640, 420)
        Me.tab주문내역선택.Location = New System.Drawing.Point(262, 3450)
        Me.OrderTabPage.Controls.Add(Me.tab주문내역선택)
        Me.DBG연동지역_원본.Name = "DBG연동지역_원본"
        Me.DBG연동지역_원본.Size = New System.Drawing.Size(480, 220)
        Me.DBG연동지역_원본.Location = New System.Drawing.Point(4, 3874)
        Me.OrderTabPage.Controls.Add(Me.DBG연동지역_원본)
        Me.DBG동별요금표_원본.Name = "DBG동별요금표_원본"
        Me.DBG동별요금표_원본.Size = New System.Drawing.Size(480, 220)
        Me.DBG동별요금표_원본.Location = New System.Drawing.Point(488, 3874)
        Me.OrderTabPage.Controls.Add(Me.DBG동별요금표_원본)
        Me.P_대리점_상점호출_20151207.Name = "P_대리점_상점호출_20151207"
        Me.P_대리점_상점호출_20151207.Size = New System.Drawing.Size(320, 40)
        Me.P_대리점_상점호출_20151207.Location = New System.Drawing.Point(4, 4098)
        Me.OrderTabPage.Controls.Add(Me.P_대리점_상점호출_20151207)
        Me.DBG_동선택후_지명.Name = "DBG_동선택후_지명"
        Me.DBG_동선택후_지명.Size = New System.Drawing.Size(480, 220)
        Me.DBG_동선택후_지명.Location = New System.Drawing.Point(328, 4098)
        Me.OrderTabPage.Controls.Add(Me.DBG_동선택후_지명)
        Me.dbgTMP.Name = "dbgTMP"
        Me.dbgTMP.Size = New System.Drawing.Size(480, 220)
        Me.dbgTMP.Location = New System.Drawing.Point(4, 4322)
        Me.OrderTabPage.Controls.Add(Me.dbgTMP)
        Me.P_고객관리_신규판넬_0824.Name = "P_고객관리_신규판넬_0824"
        Me.P_고객관리_신규판넬_0824.Size = New System.Drawing.Size(320, 44)
        Me.P_고객관리_신규판넬_0824.Location = New System.Drawing.Point(488, 4322)
        Me.OrderTabPage.Controls.Add(Me.P_고객관리_신규판넬_0824)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(320, 40)
        Me.Panel14.Location = New System.Drawing.Point(812, 4322)
        Me.OrderTabPage.Controls.Add(Me.Panel14)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(480, 320)
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 4546)
        Me.OrderTabPage.Controls.Add(Me.WebBrowser1)
        Me.btn다시검색.Name = "btn다시검색"
        Me.btn다시검색.Text = "다시검색"
        Me.btn다시검색.Size = New System.Drawing.Size(48, 32)
        Me.btn다시검색.Location = New System.Drawing.Point(488, 4546)
        Me.OrderTabPage.Controls.Add(Me.btn다시검색)
        Me.p상세위치_버턴_모음.Name = "p상세위치_버턴_모음"
        Me.p상세위치_버턴_모음.Size = New System.Drawing.Size(420, 258)
        Me.p상세위치_버턴_모음.Location = New System.Drawing.Point(540, 4546)
        Me.OrderTabPage.Controls.Add(Me.p상세위치_버턴_모음)
        Me.btn거리설정추가닫기.Name = "btn거리설정추가닫기"
        Me.btn거리설정추가닫기.Text = "거리설정추가닫기"
        Me.btn거리설정추가닫기.Size = New System.Drawing.Size(48, 32)
        Me.btn거리설정추가닫기.Location = New System.Drawing.Point(4, 4)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.btn거리설정추가닫기)
        Me.btn_전화고객저장하기.Name = "btn_전화고객저장하기"
        Me.btn_전화고객저장하기.Text = "전화고객저장하기"
        Me.btn_전화고객저장하기.Size = New System.Drawing.Size(75, 30)
        Me.btn_전화고객저장하기.Location = New System.Drawing.Point(56, 4)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.btn_전화고객저장하기)
        Me.btnA_M.Name = "btnA_M"
        Me.btnA_M.Text = "M"
        Me.btnA_M.Size = New System.Drawing.Size(48, 32)
        Me.btnA_M.Location = New System.Drawing.Point(4, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_M)
        Me.btnA_BK.Name = "btnA_BK"
        Me.btnA_BK.Text = "BK"
        Me.btnA_BK.Size = New System.Drawing.Size(48, 32)
        Me.btnA_BK.Location = New System.Drawing.Point(56, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_BK)
        Me.btnA_7.Name = "btnA_7"
        Me.btnA_7.Text = "7"
        Me.btnA_7.Size = New System.Drawing.Size(48, 32)
        Me.btnA_7.Location = New System.Drawing.Point(108, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_7)
        Me.btnA_8.Name = "btnA_8"
        Me.btnA_8.Text = "8"
        Me.btnA_8.Size = New System.Drawing.Size(48, 32)
        Me.btnA_8.Location = New System.Drawing.Point(160, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_8)
        Me.btnA_9.Name = "btnA_9"
        Me.btnA_9.Text = "9"
        Me.btnA_9.Size = New System.Drawing.Size(48, 32)
        Me.btnA_9.Location = New System.Drawing.Point(212, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_9)
        Me.btnA_4.Name = "btnA_4"
        Me.btnA_4.Text = "4"
        Me.btnA_4.Size = New System.Drawing.Size(48, 32)
        Me.btnA_4.Location = New System.Drawing.Point(264, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_4)
        Me.btnA_5.Name = "btnA_5"
        Me.btnA_5.Text = "5"
        Me.btnA_5.Size = New System.Drawing.Size(48, 32)
        Me.btnA_5.Location = New System.Drawing.Point(316, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_5)
        Me.btnA_6.Name = "btnA_6"
        Me.btnA_6.Text = "6"
        Me.btnA_6.Size = New System.Drawing.Size(48, 32)
        Me.btnA_6.Location = New System.Drawing.Point(368, 4)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_6)
        Me.btnA_1.Name = "btnA_1"
        Me.btnA_1.Text = "1"
        Me.btnA_1.Size = New System.Drawing.Size(48, 32)
        Me.btnA_1.Location = New System.Drawing.Point(4, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_1)
        Me.btnA_2.Name = "btnA_2"
        Me.btnA_2.Text = "2"
        Me.btnA_2.Size = New System.Drawing.Size(48, 32)
        Me.btnA_2.Location = New System.Drawing.Point(56, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_2)
        Me.btnA_3.Name = "btnA_3"
        Me.btnA_3.Text = "3"
        Me.btnA_3.Size = New System.Drawing.Size(48, 32)
        Me.btnA_3.Location = New System.Drawing.Point(108, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_3)
        Me.btnA_0.Name = "btnA_0"
        Me.btnA_0.Text = "0"
        Me.btnA_0.Size = New System.Drawing.Size(48, 32)
        Me.btnA_0.Location = New System.Drawing.Point(160, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_0)
        Me.btnA_COM.Name = "btnA_COM"
        Me.btnA_COM.Text = "COM"
        Me.btnA_COM.Size = New System.Drawing.Size(48, 32)
        Me.btnA_COM.Location = New System.Drawing.Point(212, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_COM)
        Me.btnA_Dot.Name = "btnA_Dot"
        Me.btnA_Dot.Text = "Dot"
        Me.btnA_Dot.Size = New System.Drawing.Size(48, 32)
        Me.btnA_Dot.Location = New System.Drawing.Point(264, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_Dot)
        Me.btnA_동.Name = "btnA_동"
        Me.btnA_동.Text = "동"
        Me.btnA_동.Size = New System.Drawing.Size(48, 32)
        Me.btnA_동.Location = New System.Drawing.Point(316, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_동)
        Me.btnA_호.Name = "btnA_호"
        Me.btnA_호.Text = "호"
        Me.btnA_호.Size = New System.Drawing.Size(48, 32)
        Me.btnA_호.Location = New System.Drawing.Point(368, 40)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_호)
        Me.btnA_층.Name = "btnA_층"
        Me.btnA_층.Text = "층"
        Me.btnA_층.Size = New System.Drawing.Size(48, 32)
        Me.btnA_층.Location = New System.Drawing.Point(4, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_층)
        Me.btnA_가.Name = "btnA_가"
        Me.btnA_가.Text = "가"
        Me.btnA_가.Size = New System.Drawing.Size(48, 32)
        Me.btnA_가.Location = New System.Drawing.Point(56, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_가)
        Me.btnA_나.Name = "btnA_나"
        Me.btnA_나.Text = "나"
        Me.btnA_나.Size = New System.Drawing.Size(48, 32)
        Me.btnA_나.Location = New System.Drawing.Point(108, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_나)
        Me.btnA_다.Name = "btnA_다"
        Me.btnA_다.Text = "다"
        Me.btnA_다.Size = New System.Drawing.Size(48, 32)
        Me.btnA_다.Location = New System.Drawing.Point(160, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_다)
        Me.btnA_라.Name = "btnA_라"
        Me.btnA_라.Text = "라"
        Me.btnA_라.Size = New System.Drawing.Size(48, 32)
        Me.btnA_라.Location = New System.Drawing.Point(212, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_라)
        Me.btnA_마.Name = "btnA_마"
        Me.btnA_마.Text = "마"
        Me.btnA_마.Size = New System.Drawing.Size(48, 32)
        Me.btnA_마.Location = New System.Drawing.Point(264, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_마)
        Me.btnA_바.Name = "btnA_바"
        Me.btnA_바.Text = "바"
        Me.btnA_바.Size = New System.Drawing.Size(48, 32)
        Me.btnA_바.Location = New System.Drawing.Point(316, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_바)
        Me.btnA_A.Name = "btnA_A"
        Me.btnA_A.Text = "A"
        Me.btnA_A.Size = New System.Drawing.Size(48, 32)
        Me.btnA_A.Location = New System.Drawing.Point(368, 76)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_A)
        Me.btnA_B.Name = "btnA_B"
        Me.btnA_B.Text = "B"
        Me.btnA_B.Size = New System.Drawing.Size(48, 32)
        Me.btnA_B.Location = New System.Drawing.Point(4, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_B)
        Me.btnA_C.Name = "btnA_C"
        Me.btnA_C.Text = "C"
        Me.btnA_C.Size = New System.Drawing.Size(48, 32)
        Me.btnA_C.Location = New System.Drawing.Point(56, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_C)
        Me.btnA_D.Name = "btnA_D"
        Me.btnA_D.Text = "D"
        Me.btnA_D.Size = New System.Drawing.Size(48, 32)
        Me.btnA_D.Location = New System.Drawing.Point(108, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_D)
        Me.btnA_E.Name = "btnA_E"
        Me.btnA_E.Text = "E"
        Me.btnA_E.Size = New System.Drawing.Size(48, 32)
        Me.btnA_E.Location = New System.Drawing.Point(160, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_E)
        Me.btnA_F.Name = "btnA_F"
        Me.btnA_F.Text = "F"
        Me.btnA_F.Size = New System.Drawing.Size(48, 32)
        Me.btnA_F.Location = New System.Drawing.Point(212, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_F)
        Me.btnA_G.Name = "btnA_G"
        Me.btnA_G.Text = "G"
        Me.btnA_G.Size = New System.Drawing.Size(48, 32)
        Me.btnA_G.Location = New System.Drawing.Point(264, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_G)
        Me.btnA_단독.Name = "btnA_단독"
        Me.btnA_단독.Text = "단독"
        Me.btnA_단독.Size = New System.Drawing.Size(48, 32)
        Me.btnA_단독.Location = New System.Drawing.Point(316, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_단독)
        Me.btnA_주택.Name = "btnA_주택"
        Me.btnA_주택.Text = "주택"
        Me.btnA_주택.Size = New System.Drawing.Size(48, 32)
        Me.btnA_주택.Location = New System.Drawing.Point(368, 112)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_주택)
        Me.btnA_앞.Name = "btnA_앞"
        Me.btnA_앞.Text = "앞"
        Me.btnA_앞.Size = New System.Drawing.Size(48, 32)
        Me.btnA_앞.Location = New System.Drawing.Point(4, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_앞)
        Me.btnA_왼쪽.Name = "btnA_왼쪽"
        Me.btnA_왼쪽.Text = "왼쪽"
        Me.btnA_왼쪽.Size = New System.Drawing.Size(48, 32)
        Me.btnA_왼쪽.Location = New System.Drawing.Point(56, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_왼쪽)
        Me.btnA_가운데.Name = "btnA_가운데"
        Me.btnA_가운데.Text = "가운데"
        Me.btnA_가운데.Size = New System.Drawing.Size(48, 32)
        Me.btnA_가운데.Location = New System.Drawing.Point(108, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_가운데)
        Me.btnA_오른쪽.Name = "btnA_오른쪽"
        Me.btnA_오른쪽.Text = "오른쪽"
        Me.btnA_오른쪽.Size = New System.Drawing.Size(48, 32)
        Me.btnA_오른쪽.Location = New System.Drawing.Point(160, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_오른쪽)
        Me.btnA_뒤.Name = "btnA_뒤"
        Me.btnA_뒤.Text = "뒤"
        Me.btnA_뒤.Size = New System.Drawing.Size(48, 32)
        Me.btnA_뒤.Location = New System.Drawing.Point(212, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_뒤)
        Me.btnA_첫집.Name = "btnA_첫집"
        Me.btnA_첫집.Text = "첫집"
        Me.btnA_첫집.Size = New System.Drawing.Size(48, 32)
        Me.btnA_첫집.Location = New System.Drawing.Point(264, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_첫집)
        Me.btnA_끝집.Name = "btnA_끝집"
        Me.btnA_끝집.Text = "끝집"
        Me.btnA_끝집.Size = New System.Drawing.Size(48, 32)
        Me.btnA_끝집.Location = New System.Drawing.Point(316, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_끝집)
        Me.btnA_지하.Name = "btnA_지하"
        Me.btnA_지하.Text = "지하"
        Me.btnA_지하.Size = New System.Drawing.Size(48, 32)
        Me.btnA_지하.Location = New System.Drawing.Point(368, 148)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_지하)
        Me.btnA_바깥쪽.Name = "btnA_바깥쪽"
        Me.btnA_바깥쪽.Text = "바깥쪽"
        Me.btnA_바깥쪽.Size = New System.Drawing.Size(48, 32)
        Me.btnA_바깥쪽.Location = New System.Drawing.Point(4, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_바깥쪽)
        Me.btnA_두번째.Name = "btnA_두번째"
        Me.btnA_두번째.Text = "두번째"
        Me.btnA_두번째.Size = New System.Drawing.Size(48, 32)
        Me.btnA_두번째.Location = New System.Drawing.Point(56, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_두번째)
        Me.btnA_공백.Name = "btnA_공백"
        Me.btnA_공백.Text = "공백"
        Me.btnA_공백.Size = New System.Drawing.Size(48, 32)
        Me.btnA_공백.Location = New System.Drawing.Point(108, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_공백)
        Me.btnA_원.Name = "btnA_원"
        Me.btnA_원.Text = "원"
        Me.btnA_원.Size = New System.Drawing.Size(48, 32)
        Me.btnA_원.Location = New System.Drawing.Point(160, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_원)
        Me.btnA_샵.Name = "btnA_샵"
        Me.btnA_샵.Text = "샵"
        Me.btnA_샵.Size = New System.Drawing.Size(48, 32)
        Me.btnA_샵.Location = New System.Drawing.Point(212, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_샵)
        Me.btnA_별표.Name = "btnA_별표"
        Me.btnA_별표.Text = "별표"
        Me.btnA_별표.Size = New System.Drawing.Size(48, 32)
        Me.btnA_별표.Location = New System.Drawing.Point(264, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_별표)
        Me.chk_거리요금_쿠폰결제.Name = "chk_거리요금_쿠폰결제"
        Me.chk_거리요금_쿠폰결제.Text = "거리요금 쿠폰결제"
        Me.chk_거리요금_쿠폰결제.Size = New System.Drawing.Size(120, 24)
        Me.chk_거리요금_쿠폰결제.Location = New System.Drawing.Point(4, 4)
        Me.P_거리_요금_쿠폰_선결제.Controls.Add(Me.chk_거리요금_쿠폰결제)
        Me.chk_거리요금_선결제.Name = "chk_거리요금_선결제"
        Me.chk_거리요금_선결제.Text = "거리요금 선결제"
        Me.chk_거리요금_선결제.Size = New System.Drawing.Size(120, 24)
        Me.chk_거리요금_선결제.Location = New System.Drawing.Point(128, 4)
        Me.P_거리_요금_쿠폰_선결제.Controls.Add(Me.chk_거리요금_선결제)
        Me.btnA_세번째.Name = "btnA_세번째"
        Me.btnA_세번째.Text = "세번째"
        Me.btnA_세번째.Size = New System.Drawing.Size(48, 32)
        Me.btnA_세번째.Location = New System.Drawing.Point(316, 184)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA_세번째)
        Me.dbg_가나다_주소즐겨찾기_원본.Name = "dbg_가나다_주소즐겨찾기_원본"
        Me.dbg_가나다_주소즐겨찾기_원본.Size = New System.Drawing.Size(480, 220)
        Me.dbg_가나다_주소즐겨찾기_원본.Location = New System.Drawing.Point(4, 4870)
        Me.OrderTabPage.Controls.Add(Me.dbg_가나다_주소즐겨찾기_원본)
        Me.P_지연시간_버턴.Name = "P_지연시간_버턴"
        Me.P_지연시간_버턴.Size = New System.Drawing.Size(320, 148)
        Me.P_지연시간_버턴.Location = New System.Drawing.Point(488, 4870)
        Me.OrderTabPage.Controls.Add(Me.P_지연시간_버턴)
        Me.R지연즉시.Name = "R지연즉시"
        Me.R지연즉시.Text = "지연즉시"
        Me.R지연즉시.Size = New System.Drawing.Size(110, 24)
        Me.R지연즉시.Location = New System.Drawing.Point(4, 4)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연즉시)
        Me.R지연10.Name = "R지연10"
        Me.R지연10.Text = "지연10"
        Me.R지연10.Size = New System.Drawing.Size(110, 24)
        Me.R지연10.Location = New System.Drawing.Point(118, 4)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연10)
        Me.R지연25.Name = "R지연25"
        Me.R지연25.Text = "지연25"
        Me.R지연25.Size = New System.Drawing.Size(110, 24)
        Me.R지연25.Location = New System.Drawing.Point(4, 32)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연25)
        Me.R지연15.Name = "R지연15"
        Me.R지연15.Text = "지연15"
        Me.R지연15.Size = New System.Drawing.Size(110, 24)
        Me.R지연15.Location = New System.Drawing.Point(118, 32)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연15)
        Me.R지연30.Name = "R지연30"
        Me.R지연30.Text = "지연30"
        Me.R지연30.Size = New System.Drawing.Size(110, 24)
        Me.R지연30.Location = New System.Drawing.Point(4, 60)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연30)
        Me.R지연40.Name = "R지연40"
        Me.R지연40.Text = "지연40"
        Me.R지연40.Size = New System.Drawing.Size(110, 24)
        Me.R지연40.Location = New System.Drawing.Point(118, 60)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연40)
        Me.R지연20.Name = "R지연20"
        Me.R지연20.Text = "지연20"
        Me.R지연20.Size = New System.Drawing.Size(110, 24)
        Me.R지연20.Location = New System.Drawing.Point(4, 88)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연20)
        Me.R지연50.Name = "R지연50"
        Me.R지연50.Text = "지연50"
        Me.R지연50.Size = New System.Drawing.Size(110, 24)
        Me.R지연50.Location = New System.Drawing.Point(118, 88)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연50)
        Me.lab접수시간.Name = "lab접수시간"
        Me.lab접수시간.Text = "접수시간"
        Me.lab접수시간.AutoSize = True
        Me.lab접수시간.Size = New System.Drawing.Size(100, 20)
        Me.lab접수시간.Location = New System.Drawing.Point(812, 4870)
        Me.OrderTabPage.Controls.Add(Me.lab접수시간)
        Me.dbg담당기사.Name = "dbg담당기사"
        Me.dbg담당기사.Size = New System.Drawing.Size(480, 220)
        Me.dbg담당기사.Location = New System.Drawing.Point(4, 5094)
        Me.OrderTabPage.Controls.Add(Me.dbg담당기사)
        Me.P고정요금제.Name = "P고정요금제"
        Me.P고정요금제.Size = New System.Drawing.Size(320, 42)
        Me.P고정요금제.Location = New System.Drawing.Point(488, 5094)
        Me.OrderTabPage.Controls.Add(Me.P고정요금제)
        Me.P_카테고리.Name = "P_카테고리"
        Me.P_카테고리.Size = New System.Drawing.Size(320, 120)
        Me.P_카테고리.Location = New System.Drawing.Point(812, 5094)
        Me.OrderTabPage.Controls.Add(Me.P_카테고리)
        Me.rbtn기타.Name = "rbtn기타"
        Me.rbtn기타.Text = "기타"
        Me.rbtn기타.Size = New System.Drawing.Size(110, 24)
        Me.rbtn기타.Location = New System.Drawing.Point(4, 4)
        Me.P_카테고리.Controls.Add(Me.rbtn기타)
        Me.rbtn은행.Name = "rbtn은행"
        Me.rbtn은행.Text = "은행"
        Me.rbtn은행.Size = New System.Drawing.Size(110, 24)
        Me.rbtn은행.Location = New System.Drawing.Point(118, 4)
        Me.P_카테고리.Controls.Add(Me.rbtn은행)
        Me.rbtn숙박업소.Name = "rbtn숙박업소"
        Me.rbtn숙박업소.Text = "숙박업소"
        Me.rbtn숙박업소.Size = New System.Drawing.Size(110, 24)
        Me.rbtn숙박업소.Location = New System.Drawing.Point(4, 32)
        Me.P_카테고리.Controls.Add(Me.rbtn숙박업소)
        Me.rbtn병원.Name = "rbtn병원"
        Me.rbtn병원.Text = "병원"
        Me.rbtn병원.Size = New System.Drawing.Size(110, 24)
        Me.rbtn병원.Location = New System.Drawing.Point(118, 32)
        Me.P_카테고리.Controls.Add(Me.rbtn병원)
        Me.www지도검색.Name = "www지도검색"
        Me.www지도검색.Size = New System.Drawing.Size(480, 320)
        Me.www지도검색.Location = New System.Drawing.Point(4, 5318)
        Me.OrderTabPage.Controls.Add(Me.www지도검색)
        Me.rbtn학교.Name = "rbtn학교"
        Me.rbtn학교.Text = "학교"
        Me.rbtn학교.Size = New System.Drawing.Size(110, 24)
        Me.rbtn학교.Location = New System.Drawing.Point(4, 60)
        Me.P_카테고리.Controls.Add(Me.rbtn학교)
        Me.rbtn관공서.Name = "rbtn관공서"
        Me.rbtn관공서.Text = "관공서"
        Me.rbtn관공서.Size = New System.Drawing.Size(110, 24)
        Me.rbtn관공서.Location = New System.Drawing.Point(118, 60)
        Me.P_카테고리.Controls.Add(Me.rbtn관공서)
        Me.rbtn아파트.Name = "rbtn아파트"
        Me.rbtn아파트.Text = "아파트"
        Me.rbtn아파트.Size = New System.Drawing.Size(110, 24)
        Me.rbtn아파트.Location = New System.Drawing.Point(4, 88)
        Me.P_카테고리.Controls.Add(Me.rbtn아파트)
        Me.Rbtn전체.Name = "Rbtn전체"
        Me.Rbtn전체.Text = "전체"
        Me.Rbtn전체.Size = New System.Drawing.Size(110, 24)
        Me.Rbtn전체.Location = New System.Drawing.Point(118, 88)
        Me.P_카테고리.Controls.Add(Me.Rbtn전체)
        Me.P_가나다_버턴판넬.Name = "P_가나다_버턴판넬"
        Me.P_가나다_버턴판넬.Size = New System.Drawing.Size(380, 80)
        Me.P_가나다_버턴판넬.Location = New System.Drawing.Point(488, 5318)
        Me.OrderTabPage.Controls.Add(Me.P_가나다_버턴판넬)
        Me.btn가.Name = "btn가"
        Me.btn가.Text = "가"
        Me.btn가.Size = New System.Drawing.Size(48, 32)
        Me.btn가.Location = New System.Drawing.Point(4, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn가)
        Me.btn아.Name = "btn아"
        Me.btn아.Text = "아"
        Me.btn아.Size = New System.Drawing.Size(48, 32)
        Me.btn아.Location = New System.Drawing.Point(56, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn아)
        Me.btn나.Name = "btn나"
        Me.btn나.Text = "나"
        Me.btn나.Size = New System.Drawing.Size(48, 32)
        Me.btn나.Location = New System.Drawing.Point(108, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn나)
        Me.btn자.Name = "btn자"
        Me.btn자.Text = "자"
        Me.btn자.Size = New System.Drawing.Size(48, 32)
        Me.btn자.Location = New System.Drawing.Point(160, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn자)
        Me.btn다.Name = "btn다"
        Me.btn다.Text = "다"
        Me.btn다.Size = New System.Drawing.Size(48, 32)
        Me.btn다.Location = New System.Drawing.Point(212, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn다)
        Me.btn차.Name = "btn차"
        Me.btn차.Text = "차"
        Me.btn차.Size = New System.Drawing.Size(48, 32)
        Me.btn차.Location = New System.Drawing.Point(264, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn차)
        Me.btn라.Name = "btn라"
        Me.btn라.Text = "라"
        Me.btn라.Size = New System.Drawing.Size(48, 32)
        Me.btn라.Location = New System.Drawing.Point(316, 4)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn라)
        Me.btn카.Name = "btn카"
        Me.btn카.Text = "카"
        Me.btn카.Size = New System.Drawing.Size(48, 32)
        Me.btn카.Location = New System.Drawing.Point(4, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn카)
        Me.btn마.Name = "btn마"
        Me.btn마.Text = "마"
        Me.btn마.Size = New System.Drawing.Size(48, 32)
        Me.btn마.Location = New System.Drawing.Point(56, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn마)
        Me.btn타.Name = "btn타"
        Me.btn타.Text = "타"
        Me.btn타.Size = New System.Drawing.Size(48, 32)
        Me.btn타.Location = New System.Drawing.Point(108, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn타)
        Me.btn바.Name = "btn바"
        Me.btn바.Text = "바"
        Me.btn바.Size = New System.Drawing.Size(48, 32)
        Me.btn바.Location = New System.Drawing.Point(160, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn바)
        Me.btn파.Name = "btn파"
        Me.btn파.Text = "파"
        Me.btn파.Size = New System.Drawing.Size(48, 32)
        Me.btn파.Location = New System.Drawing.Point(212, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn파)
        Me.btn사.Name = "btn사"
        Me.btn사.Text = "사"
        Me.btn사.Size = New System.Drawing.Size(48, 32)
        Me.btn사.Location = New System.Drawing.Point(264, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn사)
        Me.btn하.Name = "btn하"
        Me.btn하.Text = "하"
        Me.btn하.Size = New System.Drawing.Size(48, 32)
        Me.btn하.Location = New System.Drawing.Point(316, 40)
        Me.P_가나다_버턴판넬.Controls.Add(Me.btn하)
        Me.btnA.Name = "btnA"
        Me.btnA.Text = "A"
        Me.btnA.Size = New System.Drawing.Size(75, 30)
        Me.btnA.Location = New System.Drawing.Point(4, 220)
        Me.p상세위치_버턴_모음.Controls.Add(Me.btnA)
        Me.p_거리요금제_추가입력_전화번호입력창.Name = "p_거리요금제_추가입력_전화번호입력창"
        Me.p_거리요금제_추가입력_전화번호입력창.Size = New System.Drawing.Size(320, 95)
        Me.p_거리요금제_추가입력_전화번호입력창.Location = New System.Drawing.Point(872, 5318)
        Me.OrderTabPage.Controls.Add(Me.p_거리요금제_추가입력_전화번호입력창)
        Me.lab_호출하시면_자동으로저장_text.Name = "lab_호출하시면_자동으로저장_text"
        Me.lab_호출하시면_자동으로저장_text.Text = "호출하시면 자동으로저장 text"
        Me.lab_호출하시면_자동으로저장_text.AutoSize = True
        Me.lab_호출하시면_자동으로저장_text.Size = New System.Drawing.Size(100, 20)
        Me.lab_호출하시면_자동으로저장_text.Location = New System.Drawing.Point(4, 5642)
        Me.OrderTabPage.Controls.Add(Me.lab_호출하시면_자동으로저장_text)
        Me.txt_거리요금_고객추가_전화번호입력.Name = "txt_거리요금_고객추가_전화번호입력"
        Me.txt_거리요금_고객추가_전화번호입력.Size = New System.Drawing.Size(150, 23)
        Me.txt_거리요금_고객추가_전화번호입력.Location = New System.Drawing.Point(135, 4)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.txt_거리요금_고객추가_전화번호입력)
        Me.btn초기화면으로돌아가기2.Name = "btn초기화면으로돌아가기2"
        Me.btn초기화면으로돌아가기2.Text = "초기화면으로돌아가기2"
        Me.btn초기화면으로돌아가기2.Size = New System.Drawing.Size(48, 32)
        Me.btn초기화면으로돌아가기2.Location = New System.Drawing.Point(108, 5642)
        Me.OrderTabPage.Controls.Add(Me.btn초기화면으로돌아가기2)
        Me.lab도로명보이기.Name = "lab도로명보이기"
        Me.lab도로명보이기.Text = "도로명보이기"
        Me.lab도로명보이기.AutoSize = True
        Me.lab도로명보이기.Size = New System.Drawing.Size(100, 20)
        Me.lab도로명보이기.Location = New System.Drawing.Point(160, 5642)
        Me.OrderTabPage.Controls.Add(Me.lab도로명보이기)
        Me.lab요금표시.Name = "lab요금표시"
        Me.lab요금표시.Text = "요금표시"
        Me.lab요금표시.AutoSize = True
        Me.lab요금표시.Size = New System.Drawing.Size(100, 20)
        Me.lab요금표시.Location = New System.Drawing.Point(264, 5642)
        Me.OrderTabPage.Controls.Add(Me.lab요금표시)
        Me.lab거리표시.Name = "lab거리표시"
        Me.lab거리표시.Text = "거리표시"
        Me.lab거리표시.AutoSize = True
        Me.lab거리표시.Size = New System.Drawing.Size(100, 20)
        Me.lab거리표시.Location = New System.Drawing.Point(368, 5642)
        Me.OrderTabPage.Controls.Add(Me.lab거리표시)
        Me.txt_거리요금_추가입력.Name = "txt_거리요금_추가입력"
        Me.txt_거리요금_추가입력.Size = New System.Drawing.Size(150, 23)
        Me.txt_거리요금_추가입력.Location = New System.Drawing.Point(4, 40)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.txt_거리요금_추가입력)
        Me.lab_추가입력_고객번호.Name = "lab_추가입력_고객번호"
        Me.lab_추가입력_고객번호.Text = "추가입력 고객번호"
        Me.lab_추가입력_고객번호.AutoSize = True
        Me.lab_추가입력_고객번호.Size = New System.Drawing.Size(100, 20)
        Me.lab_추가입력_고객번호.Location = New System.Drawing.Point(158, 40)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.lab_추가입력_고객번호)
        Me.lab_추가입력A.Name = "lab_추가입력A"
        Me.lab_추가입력A.Text = "추가입력A"
        Me.lab_추가입력A.AutoSize = True
        Me.lab_추가입력A.Size = New System.Drawing.Size(100, 20)
        Me.lab_추가입력A.Location = New System.Drawing.Point(4, 67)
        Me.p_거리요금제_추가입력_전화번호입력창.Controls.Add(Me.lab_추가입력A)
        Me.P_추가내용입력_고정요금제인경우.Name = "P_추가내용입력_고정요금제인경우"
        Me.P_추가내용입력_고정요금제인경우.Size = New System.Drawing.Size(320, 72)
        Me.P_추가내용입력_고정요금제인경우.Location = New System.Drawing.Point(472, 5642)
        Me.OrderTabPage.Controls.Add(Me.P_추가내용입력_고정요금제인경우)
        Me.CHK_고정요금_쿠폰결제.Name = "CHK_고정요금_쿠폰결제"
        Me.CHK_고정요금_쿠폰결제.Text = "고정요금 쿠폰결제"
        Me.CHK_고정요금_쿠폰결제.Size = New System.Drawing.Size(120, 24)
        Me.CHK_고정요금_쿠폰결제.Location = New System.Drawing.Point(4, 4)
        Me.P_추가내용입력_고정요금제인경우.Controls.Add(Me.CHK_고정요금_쿠폰결제)
        Me.ChK_고정요금_선결제.Name = "ChK_고정요금_선결제"
        Me.ChK_고정요금_선결제.Text = "고정요금 선결제"
        Me.ChK_고정요금_선결제.Size = New System.Drawing.Size(120, 24)
        Me.ChK_고정요금_선결제.Location = New System.Drawing.Point(128, 4)
        Me.P_추가내용입력_고정요금제인경우.Controls.Add(Me.ChK_고정요금_선결제)
        Me.txt_고정요금_추가내용.Name = "txt_고정요금_추가내용"
        Me.txt_고정요금_추가내용.Size = New System.Drawing.Size(150, 23)
        Me.txt_고정요금_추가내용.Location = New System.Drawing.Point(4, 32)
        Me.P_추가내용입력_고정요금제인경우.Controls.Add(Me.txt_고정요금_추가내용)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.Location = New System.Drawing.Point(796, 5642)
        Me.OrderTabPage.Controls.Add(Me.Label8)
        Me.btn추가내용닫기.Name = "btn추가내용닫기"
        Me.btn추가내용닫기.Text = "추가내용닫기"
        Me.btn추가내용닫기.Size = New System.Drawing.Size(48, 32)
        Me.btn추가내용닫기.Location = New System.Drawing.Point(158, 32)
        Me.P_추가내용입력_고정요금제인경우.Controls.Add(Me.btn추가내용닫기)
        Me.dbg_가나다_주소즐겨찾기.Name = "dbg_가나다_주소즐겨찾기"
        Me.dbg_가나다_주소즐겨찾기.Size = New System.Drawing.Size(480, 220)
        Me.dbg_가나다_주소즐겨찾기.Location = New System.Drawing.Point(4, 5718)
        Me.OrderTabPage.Controls.Add(Me.dbg_가나다_주소즐겨찾기)
        Me.도착지.Name = "도착지"
        Me.도착지.HeaderText = "도착지"
        Me.dbg_가나다_주소즐겨찾기.Columns.Add(Me.도착지)
        Me.요금.Name = "요금"
        Me.요금.HeaderText = "요금"
        Me.dbg_가나다_주소즐겨찾기.Columns.Add(Me.요금)
        Me.할증전.Name = "할증전"
        Me.할증전.HeaderText = "할증전"
        Me.dbg_가나다_주소즐겨찾기.Columns.Add(Me.할증전)
        Me.주소즐겨찾기_위도.Name = "주소즐겨찾기_위도"
        Me.주소즐겨찾기_위도.HeaderText = "주소즐겨찾기 위도"
        Me.dbg_가나다_주소즐겨찾기.Columns.Add(Me.주소즐겨찾기_위도)
        Me.주소즐겨찾기_경도.Name = "주소즐겨찾기_경도"
        Me.주소즐겨찾기_경도.HeaderText = "주소즐겨찾기 경도"
        Me.dbg_가나다_주소즐겨찾기.Columns.Add(Me.주소즐겨찾기_경도)
        Me.tab요금제선택.Name = "tab요금제선택"
        Me.tab요금제선택.Size = New System.Drawing.Size(1252, 420)
        Me.tab요금제선택.Location = New System.Drawing.Point(4, 5942)
        Me.OrderTabPage.Controls.Add(Me.tab요금제선택)
        Me.Tab지정요금제.Name = "Tab지정요금제"
        Me.Tab지정요금제.Text = "Tab지정요금제"
        Me.btn_고정요금제_도착지.Name = "btn_고정요금제_도착지"
        Me.btn_고정요금제_도착지.Text = "고정요금제 도착지"
        Me.btn_고정요금제_도착지.Size = New System.Drawing.Size(75, 30)
        Me.btn_고정요금제_도착지.Location = New System.Drawing.Point(4, 4)
        Me.P고정요금제.Controls.Add(Me.btn_고정요금제_도착지)
        Me.p_초기화면_호출_버턴창.Name = "p_초기화면_호출_버턴창"
        Me.p_초기화면_호출_버턴창.Size = New System.Drawing.Size(320, 42)
        Me.p_초기화면_호출_버턴창.Location = New System.Drawing.Point(4, 6366)
        Me.OrderTabPage.Controls.Add(Me.p_초기화면_호출_버턴창)
        Me.btn_F_특수동_선택버턴.Name = "btn_F_특수동_선택버턴"
        Me.btn_F_특수동_선택버턴.Text = "F 특수동 선택버턴"
        Me.btn_F_특수동_선택버턴.Size = New System.Drawing.Size(75, 30)
        Me.btn_F_특수동_선택버턴.Location = New System.Drawing.Point(328, 6366)
        Me.OrderTabPage.Controls.Add(Me.btn_F_특수동_선택버턴)
        Me.btn_통합_거리호출.Name = "btn_통합_거리호출"
        Me.btn_통합_거리호출.Text = "통합 거리호출"
        Me.btn_통합_거리호출.Size = New System.Drawing.Size(75, 30)
        Me.btn_통합_거리호출.Location = New System.Drawing.Point(4, 4)
        Me.p_초기화면_호출_버턴창.Controls.Add(Me.btn_통합_거리호출)
        Me.btn_통합_거리카드호출.Name = "btn_통합_거리카드호출"
        Me.btn_통합_거리카드호출.Text = "통합 거리카드호출"
        Me.btn_통합_거리카드호출.Size = New System.Drawing.Size(75, 30)
        Me.btn_통합_거리카드호출.Location = New System.Drawing.Point(83, 4)
        Me.p_초기화면_호출_버턴창.Controls.Add(Me.btn_통합_거리카드호출)
        Me.txt_고정요금제_도착지.Name = "txt_고정요금제_도착지"
        Me.txt_고정요금제_도착지.Size = New System.Drawing.Size(150, 23)
        Me.txt_고정요금제_도착지.Location = New System.Drawing.Point(83, 4)
        Me.P고정요금제.Controls.Add(Me.txt_고정요금제_도착지)
        Me.wwwMap.Name = "wwwMap"
        Me.wwwMap.Size = New System.Drawing.Size(480, 320)
        Me.wwwMap.Location = New System.Drawing.Point(407, 6366)
        Me.OrderTabPage.Controls.Add(Me.wwwMap)
        Me.txt_거리요금_번지_건물명_검색.Name = "txt_거리요금_번지_건물명_검색"
        Me.txt_거리요금_번지_건물명_검색.Size = New System.Drawing.Size(150, 23)
        Me.txt_거리요금_번지_건물명_검색.Location = New System.Drawing.Point(891, 6366)
        Me.OrderTabPage.Controls.Add(Me.txt_거리요금_번지_건물명_검색)
        Me.cmb배달가능지역_지정요금제.Name = "cmb배달가능지역_지정요금제"
        Me.cmb배달가능지역_지정요금제.Size = New System.Drawing.Size(150, 23)
        Me.cmb배달가능지역_지정요금제.Location = New System.Drawing.Point(1045, 6366)
        Me.OrderTabPage.Controls.Add(Me.cmb배달가능지역_지정요금제)
        Me.btn지도검색2.Name = "btn지도검색2"
        Me.btn지도검색2.Text = "지도검색2"
        Me.btn지도검색2.Size = New System.Drawing.Size(48, 32)
        Me.btn지도검색2.Location = New System.Drawing.Point(4, 6690)
        Me.OrderTabPage.Controls.Add(Me.btn지도검색2)
        Me.lab시간.Name = "lab시간"
        Me.lab시간.Text = "시간"
        Me.lab시간.AutoSize = True
        Me.lab시간.Size = New System.Drawing.Size(100, 20)
        Me.lab시간.Location = New System.Drawing.Point(56, 6690)
        Me.OrderTabPage.Controls.Add(Me.lab시간)
        Me.p_동선택후_번지입력_버턴.Name = "p_동선택후_번지입력_버턴"
        Me.p_동선택후_번지입력_버턴.Size = New System.Drawing.Size(320, 80)
        Me.p_동선택후_번지입력_버턴.Location = New System.Drawing.Point(160, 6690)
        Me.OrderTabPage.Controls.Add(Me.p_동선택후_번지입력_버턴)
        Me.btn숫자1.Name = "btn숫자1"
        Me.btn숫자1.Text = "숫자1"
        Me.btn숫자1.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자1.Location = New System.Drawing.Point(4, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자1)
        Me.btn숫자6.Name = "btn숫자6"
        Me.btn숫자6.Text = "숫자6"
        Me.btn숫자6.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자6.Location = New System.Drawing.Point(56, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자6)
        Me.btn숫자2.Name = "btn숫자2"
        Me.btn숫자2.Text = "숫자2"
        Me.btn숫자2.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자2.Location = New System.Drawing.Point(108, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자2)
        Me.btn숫자7.Name = "btn숫자7"
        Me.btn숫자7.Text = "숫자7"
        Me.btn숫자7.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자7.Location = New System.Drawing.Point(160, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자7)
        Me.btn숫자3.Name = "btn숫자3"
        Me.btn숫자3.Text = "숫자3"
        Me.btn숫자3.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자3.Location = New System.Drawing.Point(212, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자3)
        Me.btn숫자8.Name = "btn숫자8"
        Me.btn숫자8.Text = "숫자8"
        Me.btn숫자8.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자8.Location = New System.Drawing.Point(264, 4)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자8)
        Me.btn숫자4.Name = "btn숫자4"
        Me.btn숫자4.Text = "숫자4"
        Me.btn숫자4.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자4.Location = New System.Drawing.Point(4, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자4)
        Me.btn숫자9.Name = "btn숫자9"
        Me.btn숫자9.Text = "숫자9"
        Me.btn숫자9.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자9.Location = New System.Drawing.Point(56, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자9)
        Me.btn숫자5.Name = "btn숫자5"
        Me.btn숫자5.Text = "숫자5"
        Me.btn숫자5.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자5.Location = New System.Drawing.Point(108, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자5)
        Me.btn숫자0.Name = "btn숫자0"
        Me.btn숫자0.Text = "숫자0"
        Me.btn숫자0.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자0.Location = New System.Drawing.Point(160, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자0)
        Me.btn숫자m.Name = "btn숫자m"
        Me.btn숫자m.Text = "숫자m"
        Me.btn숫자m.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자m.Location = New System.Drawing.Point(212, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자m)
        Me.btn_가나다_버턴으로_다시돌아가기.Name = "btn_가나다_버턴으로_다시돌아가기"
        Me.btn_가나다_버턴으로_다시돌아가기.Text = "가나다 버턴으로 다시돌아가기"
        Me.btn_가나다_버턴으로_다시돌아가기.Size = New System.Drawing.Size(75, 30)
        Me.btn_가나다_버턴으로_다시돌아가기.Location = New System.Drawing.Point(484, 6690)
        Me.OrderTabPage.Controls.Add(Me.btn_가나다_버턴으로_다시돌아가기)
        Me.btn숫자bk.Name = "btn숫자bk"
        Me.btn숫자bk.Text = "숫자bk"
        Me.btn숫자bk.Size = New System.Drawing.Size(48, 32)
        Me.btn숫자bk.Location = New System.Drawing.Point(264, 40)
        Me.p_동선택후_번지입력_버턴.Controls.Add(Me.btn숫자bk)
        Me.btn고객관리신규1.Name = "btn고객관리신규1"
        Me.btn고객관리신규1.Text = "고객관리신규1"
        Me.btn고객관리신규1.Size = New System.Drawing.Size(48, 32)
        Me.btn고객관리신규1.Location = New System.Drawing.Point(4, 4)
        Me.P_고객관리_신규판넬_0824.Controls.Add(Me.btn고객관리신규1)
        Me.btn화면조절.Name = "btn화면조절"
        Me.btn화면조절.Text = "화면조절"
        Me.btn화면조절.Size = New System.Drawing.Size(48, 32)
        Me.btn화면조절.Location = New System.Drawing.Point(563, 6690)
        Me.OrderTabPage.Controls.Add(Me.btn화면조절)
        Me.msk자료보기일자.Name = "msk자료보기일자"
        Me.msk자료보기일자.Size = New System.Drawing.Size(100, 23)
        Me.msk자료보기일자.Location = New System.Drawing.Point(615, 6690)
        Me.OrderTabPage.Controls.Add(Me.msk자료보기일자)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.Location = New System.Drawing.Point(719, 6690)
        Me.OrderTabPage.Controls.Add(Me.Label7)
        Me.dbg아파트검색.Name = "dbg아파트검색"
        Me.dbg아파트검색.Size = New System.Drawing.Size(480, 220)
        Me.dbg아파트검색.Location = New System.Drawing.Point(4, 6774)
        Me.OrderTabPage.Controls.Add(Me.dbg아파트검색)
        Me.lab확인여부.Name = "lab확인여부"
        Me.lab확인여부.Text = "확인여부"
        Me.lab확인여부.AutoSize = True
        Me.lab확인여부.Size = New System.Drawing.Size(100, 20)
        Me.lab확인여부.Location = New System.Drawing.Point(488, 6774)
        Me.OrderTabPage.Controls.Add(Me.lab확인여부)
        Me.지명.Name = "지명"
        Me.지명.HeaderText = "지명"
        Me.dbg아파트검색.Columns.Add(Me.지명)
        Me.좌표위도.Name = "좌표위도"
        Me.좌표위도.HeaderText = "좌표위도"
        Me.dbg아파트검색.Columns.Add(Me.좌표위도)
        Me.좌표경도.Name = "좌표경도"
        Me.좌표경도.HeaderText = "좌표경도"
        Me.dbg아파트검색.Columns.Add(Me.좌표경도)
        Me.기타1.Name = "기타1"
        Me.기타1.HeaderText = "기타1"
        Me.dbg아파트검색.Columns.Add(Me.기타1)
        Me.동선택후_동명.Name = "동선택후_동명"
        Me.동선택후_동명.HeaderText = "동선택후 동명"
        Me.dbg아파트검색.Columns.Add(Me.동선택후_동명)
        Me.동선택후_초성검색.Name = "동선택후_초성검색"
        Me.동선택후_초성검색.HeaderText = "동선택후 초성검색"
        Me.dbg아파트검색.Columns.Add(Me.동선택후_초성검색)
        Me.카테고리.Name = "카테고리"
        Me.카테고리.HeaderText = "카테고리"
        Me.dbg아파트검색.Columns.Add(Me.카테고리)
        Me.P_거리_요금_쿠폰_선결제.Name = "P_거리_요금_쿠폰_선결제"
        Me.P_거리_요금_쿠폰_선결제.Size = New System.Drawing.Size(320, 40)
        Me.P_거리_요금_쿠폰_선결제.Location = New System.Drawing.Point(592, 6774)
        Me.OrderTabPage.Controls.Add(Me.P_거리_요금_쿠폰_선결제)
        Me.R지연5.Name = "R지연5"
        Me.R지연5.Text = "지연5"
        Me.R지연5.Size = New System.Drawing.Size(110, 24)
        Me.R지연5.Location = New System.Drawing.Point(4, 116)
        Me.P_지연시간_버턴.Controls.Add(Me.R지연5)
        Me.dbg_동이름비교BF.Name = "dbg_동이름비교BF"
        Me.dbg_동이름비교BF.Size = New System.Drawing.Size(480, 220)
        Me.dbg_동이름비교BF.Location = New System.Drawing.Point(4, 6998)
        Me.OrderTabPage.Controls.Add(Me.dbg_동이름비교BF)
        Me.BF_동이름.Name = "BF_동이름"
        Me.BF_동이름.HeaderText = "BF 동이름"
        Me.dbg_동이름비교BF.Columns.Add(Me.BF_동이름)
        Me.BF_길이.Name = "BF_길이"
        Me.BF_길이.HeaderText = "BF 길이"
        Me.dbg_동이름비교BF.Columns.Add(Me.BF_길이)
        Me.DBG_예외지역설정동.Name = "DBG_예외지역설정동"
        Me.DBG_예외지역설정동.Size = New System.Drawing.Size(480, 220)
        Me.DBG_예외지역설정동.Location = New System.Drawing.Point(488, 6998)
        Me.OrderTabPage.Controls.Add(Me.DBG_예외지역설정동)
        Me.DBG_배달가능동할증테이블_20220323.Name = "DBG_배달가능동할증테이블_20220323"
        Me.DBG_배달가능동할증테이블_20220323.Size = New System.Drawing.Size(480, 220)
        Me.DBG_배달가능동할증테이블_20220323.Location = New System.Drawing.Point(4, 7222)
        Me.OrderTabPage.Controls.Add(Me.DBG_배달가능동할증테이블_20220323)
        Me.dbg_주소직접검색2019.Name = "dbg_주소직접검색2019"
        Me.dbg_주소직접검색2019.Size = New System.Drawing.Size(480, 220)
        Me.dbg_주소직접검색2019.Location = New System.Drawing.Point(488, 7222)
        Me.OrderTabPage.Controls.Add(Me.dbg_주소직접검색2019)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1252, 420)
        Me.TabControl1.Location = New System.Drawing.Point(4, 7446)
        Me.OrderTabPage.Controls.Add(Me.TabControl1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "TabPage9"
        Me.DBG_2024_지명찾기.Name = "DBG_2024_지명찾기"
        Me.DBG_2024_지명찾기.Size = New System.Drawing.Size(480, 220)
        Me.DBG_2024_지명찾기.Location = New System.Drawing.Point(4, 4)
        Me.P_2024_지명찾기.Controls.Add(Me.DBG_2024_지명찾기)
        Me.P_2024_지명찾기.Name = "P_2024_지명찾기"
        Me.P_2024_지명찾기.Size = New System.Drawing.Size(320, 232)
        Me.P_2024_지명찾기.Location = New System.Drawing.Point(4, 7870)
        Me.OrderTabPage.Controls.Add(Me.P_2024_지명찾기)
        Me.S_지명.Name = "S_지명"
        Me.S_지명.HeaderText = "S 지명"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_지명)
        Me.S_동명.Name = "S_동명"
        Me.S_동명.HeaderText = "S 동명"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_동명)
        Me.S_위도.Name = "S_위도"
        Me.S_위도.HeaderText = "S 위도"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_위도)
        Me.S_경도.Name = "S_경도"
        Me.S_경도.HeaderText = "S 경도"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_경도)
        Me.S_전화번호.Name = "S_전화번호"
        Me.S_전화번호.HeaderText = "S 전화번호"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_전화번호)
        Me.S_지번주소.Name = "S_지번주소"
        Me.S_지번주소.HeaderText = "S 지번주소"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_지번주소)
        Me.S_도로명주소.Name = "S_도로명주소"
        Me.S_도로명주소.HeaderText = "S 도로명주소"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_도로명주소)
        Me.S_도시명.Name = "S_도시명"
        Me.S_도시명.HeaderText = "S 도시명"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_도시명)
        Me.S_시군구.Name = "S_시군구"
        Me.S_시군구.HeaderText = "S 시군구"
        Me.DBG_2024_지명찾기.Columns.Add(Me.S_시군구)
        Me.cancelButton.Name = "cancelButton"
        Me.cancelButton.Text = "cancel"
        Me.cancelButton.Size = New System.Drawing.Size(75, 30)
        Me.cancelButton.Location = New System.Drawing.Point(328, 7870)
        Me.OrderTabPage.Controls.Add(Me.cancelButton)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Text = "close"
        Me.closeButton.Size = New System.Drawing.Size(75, 30)
        Me.closeButton.Location = New System.Drawing.Point(407, 7870)
        Me.OrderTabPage.Controls.Add(Me.closeButton)
        Me.allowDiscountCheckBox.Name = "allowDiscountCheckBox"
        Me.allowDiscountCheckBox.Text = "allowDiscount"
        Me.allowDiscountCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.allowDiscountCheckBox.Location = New System.Drawing.Point(486, 7870)
        Me.OrderTabPage.Controls.Add(Me.allowDiscountCheckBox)
        Me.includeTaxCheckBox.Name = "includeTaxCheckBox"
        Me.includeTaxCheckBox.Text = "includeTax"
        Me.includeTaxCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.includeTaxCheckBox.Location = New System.Drawing.Point(610, 7870)
        Me.OrderTabPage.Controls.Add(Me.includeTaxCheckBox)
        Me.orderGrid.Name = "orderGrid"
        Me.orderGrid.Size = New System.Drawing.Size(480, 220)
        Me.orderGrid.Location = New System.Drawing.Point(734, 7870)
        Me.OrderTabPage.Controls.Add(Me.orderGrid)
        Me.mainPanel.Name = "mainPanel"
        Me.mainPanel.Size = New System.Drawing.Size(320, 40)
        Me.mainPanel.Location = New System.Drawing.Point(4, 8106)
        Me.OrderTabPage.Controls.Add(Me.mainPanel)
        Me.statusAllRadio.Name = "statusAllRadio"
        Me.statusAllRadio.Text = "statusAll"
        Me.statusAllRadio.Size = New System.Drawing.Size(110, 24)
        Me.statusAllRadio.Location = New System.Drawing.Point(328, 8106)
        Me.OrderTabPage.Controls.Add(Me.statusAllRadio)
        Me.statusOpenRadio.Name = "statusOpenRadio"
        Me.statusOpenRadio.Text = "statusOpen"
        Me.statusOpenRadio.Size = New System.Drawing.Size(110, 24)
        Me.statusOpenRadio.Location = New System.Drawing.Point(442, 8106)
        Me.OrderTabPage.Controls.Add(Me.statusOpenRadio)
        Me.statusClosedRadio.Name = "statusClosedRadio"
        Me.statusClosedRadio.Text = "statusClosed"
        Me.statusClosedRadio.Size = New System.Drawing.Size(110, 24)
        Me.statusClosedRadio.Location = New System.Drawing.Point(556, 8106)
        Me.OrderTabPage.Controls.Add(Me.statusClosedRadio)
        Me.typeRetailRadio.Name = "typeRetailRadio"
        Me.typeRetailRadio.Text = "typeRetail"
        Me.typeRetailRadio.Size = New System.Drawing.Size(110, 24)
        Me.typeRetailRadio.Location = New System.Drawing.Point(670, 8106)
        Me.OrderTabPage.Controls.Add(Me.typeRetailRadio)
        Me.typeWholesaleRadio.Name = "typeWholesaleRadio"
        Me.typeWholesaleRadio.Text = "typeWholesale"
        Me.typeWholesaleRadio.Size = New System.Drawing.Size(110, 24)
        Me.typeWholesaleRadio.Location = New System.Drawing.Point(784, 8106)
        Me.OrderTabPage.Controls.Add(Me.typeWholesaleRadio)
        Me.periodMonthRadio.Name = "periodMonthRadio"
        Me.periodMonthRadio.Text = "periodMonth"
        Me.periodMonthRadio.Size = New System.Drawing.Size(110, 24)
        Me.periodMonthRadio.Location = New System.Drawing.Point(898, 8106)
        Me.OrderTabPage.Controls.Add(Me.periodMonthRadio)
        Me.periodWeekRadio.Name = "periodWeekRadio"
        Me.periodWeekRadio.Text = "periodWeek"
        Me.periodWeekRadio.Size = New System.Drawing.Size(110, 24)
        Me.periodWeekRadio.Location = New System.Drawing.Point(1012, 8106)
        Me.OrderTabPage.Controls.Add(Me.periodWeekRadio)
        Me.periodYearRadio.Name = "periodYearRadio"
        Me.periodYearRadio.Text = "periodYear"
        Me.periodYearRadio.Size = New System.Drawing.Size(110, 24)
        Me.periodYearRadio.Location = New System.Drawing.Point(1126, 8106)
        Me.OrderTabPage.Controls.Add(Me.periodYearRadio)
        Me.totalLabel.Name = "totalLabel"
        Me.totalLabel.Text = "total"
        Me.totalLabel.AutoSize = True
        Me.totalLabel.Size = New System.Drawing.Size(100, 20)
        Me.totalLabel.Location = New System.Drawing.Point(4, 8150)
        Me.OrderTabPage.Controls.Add(Me.totalLabel)
        Me.detailGrid.Name = "detailGrid"
        Me.detailGrid.Size = New System.Drawing.Size(480, 220)
        Me.detailGrid.Location = New System.Drawing.Point(108, 8150)
        Me.OrderTabPage.Controls.Add(Me.detailGrid)
        Me.filterPanel.Name = "filterPanel"
        Me.filterPanel.Size = New System.Drawing.Size(320, 40)
        Me.filterPanel.Location = New System.Drawing.Point(592, 8150)
        Me.OrderTabPage.Controls.Add(Me.filterPanel)
        Me.toolbarPanel.Name = "toolbarPanel"
        Me.toolbarPanel.Size = New System.Drawing.Size(320, 40)
        Me.toolbarPanel.Location = New System.Drawing.Point(916, 8150)
        Me.OrderTabPage.Controls.Add(Me.toolbarPanel)
        Me.sortByDateRadio.Name = "sortByDateRadio"
        Me.sortByDateRadio.Text = "sortByDate"
        Me.sortByDateRadio.Size = New System.Drawing.Size(110, 24)
        Me.sortByDateRadio.Location = New System.Drawing.Point(4, 8374)
        Me.OrderTabPage.Controls.Add(Me.sortByDateRadio)
        Me.sortByAmountRadio.Name = "sortByAmountRadio"
        Me.sortByAmountRadio.Text = "sortByAmount"
        Me.sortByAmountRadio.Size = New System.Drawing.Size(110, 24)
        Me.sortByAmountRadio.Location = New System.Drawing.Point(118, 8374)
        Me.OrderTabPage.Controls.Add(Me.sortByAmountRadio)
        Me.sortByNameRadio.Name = "sortByNameRadio"
        Me.sortByNameRadio.Text = "sortByName"
        Me.sortByNameRadio.Size = New System.Drawing.Size(110, 24)
        Me.sortByNameRadio.Location = New System.Drawing.Point(232, 8374)
        Me.OrderTabPage.Controls.Add(Me.sortByNameRadio)
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Size = New System.Drawing.Size(480, 220)
        Me.dgvHistory.Location = New System.Drawing.Point(346, 8374)
        Me.OrderTabPage.Controls.Add(Me.dgvHistory)
        Me.tbc_Input.Name = "tbc_Input"
        Me.tbc_Input.Size = New System.Drawing.Size(1252, 420)
        Me.tbc_Input.Location = New System.Drawing.Point(4, 8598)
        Me.OrderTabPage.Controls.Add(Me.tbc_Input)
        Me.tbp_주문조건.Name = "tbp_주문조건"
        Me.tbp_주문조건.Text = "tbp 주문조건"
        Me.tbp_거래처정보.Name = "tbp_거래처정보"
        Me.tbp_거래처정보.Text = "tbp 거래처정보"
        Me.tbp_배송주소.Name = "tbp_배송주소"
        Me.tbp_배송주소.Text = "tbp 배송주소"
        Me.tbp_BL_LOT현황.Name = "tbp_BL_LOT현황"
        Me.tbp_BL_LOT현황.Text = "tbp BL LOT현황"
        Me.tbp_품목정보.Name = "tbp_품목정보"
        Me.tbp_품목정보.Text = "tbp 품목정보"
        Me.tbp_carton정보.Name = "tbp_carton정보"
        Me.tbp_carton정보.Text = "tbp carton정보"
        Me.tbp_Page8.Name = "tbp_Page8"
        Me.tbp_Page8.Text = "tbp Page8"
        Me.tbp_Page9.Name = "tbp_Page9"
        Me.tbp_Page9.Text = "tbp Page9"
        Me.dgv_HBL_LIST.Name = "dgv_HBL_LIST"
        Me.dgv_HBL_LIST.Size = New System.Drawing.Size(480, 220)
        Me.dgv_HBL_LIST.Location = New System.Drawing.Point(4, 4)
        Me.tbp_HBL_LIST.Controls.Add(Me.dgv_HBL_LIST)
        Me.tbp_HBL_LIST.Name = "tbp_HBL_LIST"
        Me.tbp_HBL_LIST.Text = "tbp HBL LIST"
        Me.dgv_거래처리스트.Name = "dgv_거래처리스트"
        Me.dgv_거래처리스트.Size = New System.Drawing.Size(480, 220)
        Me.dgv_거래처리스트.Location = New System.Drawing.Point(4, 4)
        Me.pnl_거래처검색.Controls.Add(Me.dgv_거래처리스트)
        Me.pnl_거래처검색.Name = "pnl_거래처검색"
        Me.pnl_거래처검색.Size = New System.Drawing.Size(320, 232)
        Me.pnl_거래처검색.Location = New System.Drawing.Point(4, 9022)
        Me.OrderTabPage.Controls.Add(Me.pnl_거래처검색)
        Me.colOutDepoCode.Name = "colOutDepoCode"
        Me.colOutDepoCode.HeaderText = "colOutDepoCode"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoCode)
        Me.colOutDeoName.Name = "colOutDeoName"
        Me.colOutDeoName.HeaderText = "colOutDeoName"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDeoName)
        Me.colOutDepoAddr.Name = "colOutDepoAddr"
        Me.colOutDepoAddr.HeaderText = "colOutDepoAddr"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoAddr)
        Me.colOutDepoAddrShort.Name = "colOutDepoAddrShort"
        Me.colOutDepoAddrShort.HeaderText = "colOutDepoAddrShort"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoAddrShort)
        Me.colOutDepoCoord.Name = "colOutDepoCoord"
        Me.colOutDepoCoord.HeaderText = "colOutDepoCoord"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoCoord)
        Me.colOutDepoSubCode.Name = "colOutDepoSubCode"
        Me.colOutDepoSubCode.HeaderText = "colOutDepoSubCode"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoSubCode)
        Me.colOutDepoFileName.Name = "colOutDepoFileName"
        Me.colOutDepoFileName.HeaderText = "colOutDepoFileName"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoFileName)
        Me.colOutDepoOrderTime.Name = "colOutDepoOrderTime"
        Me.colOutDepoOrderTime.HeaderText = "colOutDepoOrderTime"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoOrderTime)
        Me.colOutDepoProperty.Name = "colOutDepoProperty"
        Me.colOutDepoProperty.HeaderText = "colOutDepoProperty"
        Me.dgv_거래처리스트.Columns.Add(Me.colOutDepoProperty)
        Me.DealerButton01.Name = "DealerButton01"
        Me.DealerButton01.Text = "Dealer"
        Me.DealerButton01.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton01.Location = New System.Drawing.Point(4, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton01)
        Me.DealerButton02.Name = "DealerButton02"
        Me.DealerButton02.Text = "Dealer"
        Me.DealerButton02.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton02.Location = New System.Drawing.Point(83, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton02)
        Me.DealerButton03.Name = "DealerButton03"
        Me.DealerButton03.Text = "Dealer"
        Me.DealerButton03.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton03.Location = New System.Drawing.Point(162, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton03)
        Me.DealerButton04.Name = "DealerButton04"
        Me.DealerButton04.Text = "Dealer"
        Me.DealerButton04.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton04.Location = New System.Drawing.Point(241, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton04)
        Me.DealerButton05.Name = "DealerButton05"
        Me.DealerButton05.Text = "Dealer"
        Me.DealerButton05.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton05.Location = New System.Drawing.Point(320, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton05)
        Me.DealerButton06.Name = "DealerButton06"
        Me.DealerButton06.Text = "Dealer"
        Me.DealerButton06.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton06.Location = New System.Drawing.Point(399, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton06)
        Me.DealerButton07.Name = "DealerButton07"
        Me.DealerButton07.Text = "Dealer"
        Me.DealerButton07.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton07.Location = New System.Drawing.Point(478, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton07)
        Me.DealerButton08.Name = "DealerButton08"
        Me.DealerButton08.Text = "Dealer"
        Me.DealerButton08.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton08.Location = New System.Drawing.Point(557, 4)
        Me.ButtonPanel.Controls.Add(Me.DealerButton08)
        Me.DealerButton09.Name = "DealerButton09"
        Me.DealerButton09.Text = "Dealer"
        Me.DealerButton09.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton09.Location = New System.Drawing.Point(4, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton09)
        Me.DealerButton10.Name = "DealerButton10"
        Me.DealerButton10.Text = "Dealer"
        Me.DealerButton10.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton10.Location = New System.Drawing.Point(83, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton10)
        Me.DealerButton11.Name = "DealerButton11"
        Me.DealerButton11.Text = "Dealer"
        Me.DealerButton11.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton11.Location = New System.Drawing.Point(162, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton11)
        Me.DealerButton12.Name = "DealerButton12"
        Me.DealerButton12.Text = "Dealer"
        Me.DealerButton12.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton12.Location = New System.Drawing.Point(241, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton12)
        Me.DealerButton13.Name = "DealerButton13"
        Me.DealerButton13.Text = "Dealer"
        Me.DealerButton13.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton13.Location = New System.Drawing.Point(320, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton13)
        Me.DealerButton14.Name = "DealerButton14"
        Me.DealerButton14.Text = "Dealer"
        Me.DealerButton14.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton14.Location = New System.Drawing.Point(399, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton14)
        Me.DealerButton15.Name = "DealerButton15"
        Me.DealerButton15.Text = "Dealer"
        Me.DealerButton15.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton15.Location = New System.Drawing.Point(478, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton15)
        Me.DealerButton16.Name = "DealerButton16"
        Me.DealerButton16.Text = "Dealer"
        Me.DealerButton16.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton16.Location = New System.Drawing.Point(557, 38)
        Me.ButtonPanel.Controls.Add(Me.DealerButton16)
        Me.DealerButton17.Name = "DealerButton17"
        Me.DealerButton17.Text = "Dealer"
        Me.DealerButton17.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton17.Location = New System.Drawing.Point(4, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton17)
        Me.DealerButton18.Name = "DealerButton18"
        Me.DealerButton18.Text = "Dealer"
        Me.DealerButton18.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton18.Location = New System.Drawing.Point(83, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton18)
        Me.DealerButton19.Name = "DealerButton19"
        Me.DealerButton19.Text = "Dealer"
        Me.DealerButton19.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton19.Location = New System.Drawing.Point(162, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton19)
        Me.DealerButton20.Name = "DealerButton20"
        Me.DealerButton20.Text = "Dealer"
        Me.DealerButton20.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton20.Location = New System.Drawing.Point(241, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton20)
        Me.DealerButton21.Name = "DealerButton21"
        Me.DealerButton21.Text = "Dealer"
        Me.DealerButton21.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton21.Location = New System.Drawing.Point(320, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton21)
        Me.DealerButton22.Name = "DealerButton22"
        Me.DealerButton22.Text = "Dealer"
        Me.DealerButton22.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton22.Location = New System.Drawing.Point(399, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton22)
        Me.DealerButton23.Name = "DealerButton23"
        Me.DealerButton23.Text = "Dealer"
        Me.DealerButton23.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton23.Location = New System.Drawing.Point(478, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton23)
        Me.DealerButton24.Name = "DealerButton24"
        Me.DealerButton24.Text = "Dealer"
        Me.DealerButton24.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton24.Location = New System.Drawing.Point(557, 72)
        Me.ButtonPanel.Controls.Add(Me.DealerButton24)
        Me.DealerButton25.Name = "DealerButton25"
        Me.DealerButton25.Text = "Dealer"
        Me.DealerButton25.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton25.Location = New System.Drawing.Point(4, 106)
        Me.ButtonPanel.Controls.Add(Me.DealerButton25)
        Me.DealerButton26.Name = "DealerButton26"
        Me.DealerButton26.Text = "Dealer"
        Me.DealerButton26.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton26.Location = New System.Drawing.Point(83, 106)
        Me.ButtonPanel.Controls.Add(Me.DealerButton26)
        Me.DealerButton27.Name = "DealerButton27"
        Me.DealerButton27.Text = "Dealer"
        Me.DealerButton27.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton27.Location = New System.Drawing.Point(162, 106)
        Me.ButtonPanel.Controls.Add(Me.DealerButton27)
        Me.DealerButton28.Name = "DealerButton28"
        Me.DealerButton28.Text = "Dealer"
        Me.DealerButton28.Size = New System.Drawing.Size(75, 30)
        Me.DealerButton28.Location = New System.Drawing.Point(241, 106)
        Me.ButtonPanel.Controls.Add(Me.DealerButton28)
        Me.GetCallTextBox.Name = "GetCallTextBox"
        Me.GetCallTextBox.Size = New System.Drawing.Size(150, 23)
        Me.GetCallTextBox.Location = New System.Drawing.Point(328, 9022)
        Me.OrderTabPage.Controls.Add(Me.GetCallTextBox)
        Me.LotNumberTextBox.Name = "LotNumberTextBox"
        Me.LotNumberTextBox.Size = New System.Drawing.Size(150, 23)
        Me.LotNumberTextBox.Location = New System.Drawing.Point(482, 9022)
        Me.OrderTabPage.Controls.Add(Me.LotNumberTextBox)
        Me.GetAddressHelperControl.Name = "GetAddressHelperControl"
        Me.GetAddressHelperControl.Size = New System.Drawing.Size(320, 40)
        Me.GetAddressHelperControl.Location = New System.Drawing.Point(636, 9022)
        Me.OrderTabPage.Controls.Add(Me.GetAddressHelperControl)
        Me.GetPageComboBox.Name = "GetPageComboBox"
        Me.GetPageComboBox.Size = New System.Drawing.Size(150, 23)
        Me.GetPageComboBox.Location = New System.Drawing.Point(960, 9022)
        Me.OrderTabPage.Controls.Add(Me.GetPageComboBox)
        Me.GetDealerButton29.Name = "GetDealerButton29"
        Me.GetDealerButton29.Text = "GetDealer"
        Me.GetDealerButton29.Size = New System.Drawing.Size(75, 30)
        Me.GetDealerButton29.Location = New System.Drawing.Point(320, 106)
        Me.ButtonPanel.Controls.Add(Me.GetDealerButton29)
        Me.GetDealerButton30.Name = "GetDealerButton30"
        Me.GetDealerButton30.Text = "GetDealer"
        Me.GetDealerButton30.Size = New System.Drawing.Size(75, 30)
        Me.GetDealerButton30.Location = New System.Drawing.Point(399, 106)
        Me.ButtonPanel.Controls.Add(Me.GetDealerButton30)
        Me.GetUnitNumberTextBox.Name = "GetUnitNumberTextBox"
        Me.GetUnitNumberTextBox.Size = New System.Drawing.Size(150, 23)
        Me.GetUnitNumberTextBox.Location = New System.Drawing.Point(4, 9258)
        Me.OrderTabPage.Controls.Add(Me.GetUnitNumberTextBox)
        Me.GetSuggestionList.Name = "GetSuggestionList"
        Me.GetSuggestionList.Size = New System.Drawing.Size(150, 100)
        Me.GetSuggestionList.Location = New System.Drawing.Point(158, 9258)
        Me.OrderTabPage.Controls.Add(Me.GetSuggestionList)
        Me.GetCustomerGrid.Columns.Add("배차콜번호", "배차콜번호")
        Me.GetCustomerGrid.Columns.Add("상호", "상호")
        Me.GetCustomerGrid.Columns.Add("지역", "지역")
        Me.GetCustomerGrid.Columns.Add("주소", "주소")
        Me.GetCustomerGrid.Columns.Add("전화", "전화")
        Me.GetCustomerGrid.Columns.Add("법인콜사용", "법인콜사용")
        Me.GetCustomerGrid.Columns.Add("적요", "적요")
        Me.GetCustomerGrid.Columns.Add("횟수", "횟수")
        Me.GetCustomerGrid.Columns.Add("상점아이디", "상점아이디")
        Me.GetCustomerGrid.Columns.Add("상세주소", "상세주소")
        Me.GetCustomerGrid.Columns.Add("대리점동네", "대리점동네")
        Me.GetCustomerGrid.Columns.Add("GetCustomerGridColumn11", "GetCustomerGridColumn11")
        Me.GetCustomerGrid.Columns.Add("GetCustomerGridColumn12", "GetCustomerGridColumn12")
        Me.MainTabControl.TabPages.Add(Me.OrderTabPage)
        Me.MainTabControl.TabPages.Add(Me.GetDetailTab)
        Me.MainTabControl.TabPages.Add(Me.배달대행)
        Me.tab요금제선택.TabPages.Add(Me.Tab지정요금제)
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        Me.TabControl1.TabPages.Add(Me.TabPage6)
        Me.TabControl1.TabPages.Add(Me.TabPage7)
        Me.TabControl1.TabPages.Add(Me.TabPage8)
        Me.TabControl1.TabPages.Add(Me.TabPage9)
        Me.tbc_Input.TabPages.Add(Me.tbp_주문조건)
        Me.tbc_Input.TabPages.Add(Me.tbp_거래처정보)
        Me.tbc_Input.TabPages.Add(Me.tbp_배송주소)
        Me.tbc_Input.TabPages.Add(Me.tbp_BL_LOT현황)
        Me.tbc_Input.TabPages.Add(Me.tbp_품목정보)
        Me.tbc_Input.TabPages.Add(Me.tbp_carton정보)
        Me.tbc_Input.TabPages.Add(Me.tbp_Page8)
        Me.tbc_Input.TabPages.Add(Me.tbp_Page9)
        Me.tbc_Input.TabPages.Add(Me.tbp_HBL_LIST)
        AddHandler Me.ShowClosedCheckBox.CheckedChanged, AddressOf OnFirstOptionChanged
        AddHandler Me.SelectAllCheckBox.CheckedChanged, AddressOf OnSecondOptionChanged
        AddHandler Me.btn숫자1.Click, AddressOf AppendKeypadEntry1
        AddHandler Me.btn숫자2.Click, AddressOf AppendKeypadEntry2
        AddHandler Me.btn숫자3.Click, AddressOf AppendKeypadEntry3
        AddHandler Me.btn숫자4.Click, AddressOf AppendKeypadEntry4
        AddHandler Me.btn숫자5.Click, AddressOf AppendKeypadEntry5
        AddHandler Me.btn숫자6.Click, AddressOf AppendKeypadEntry6
        AddHandler Me.btn숫자7.Click, AddressOf AppendKeypadEntry7
        AddHandler Me.btn숫자8.Click, AddressOf AppendKeypadEntry8
        AddHandler Me.btn숫자9.Click, AddressOf AppendKeypadEntry9
        AddHandler Me.btn숫자0.Click, AddressOf AppendKeypadEntry10
        AddHandler Me.btn숫자bk.Click, AddressOf BackspaceKeypadEntry
        AddHandler Me.btn숫자m.Click, AddressOf AppendKeypadSymbol
        AddHandler Me.btn초기화면으로돌아가기2.Click, AddressOf OnDefaultScreenClick
        AddHandler Me.dbg상점.CellClick, AddressOf OnGridCellClick
        AddHandler Me.FormClosing, AddressOf HideOnClosing
        AddHandler Me.GetOrderGrid3.CellMouseClick, AddressOf OnGridCellMouseClick
        AddHandler Me.Load, AddressOf ResetAndShow
        AddHandler Me.Load, AddressOf OnFormLoad2
        AddHandler Me.btn다시검색.Click, AddressOf OnResetClicked
        AddHandler Me.FormClosed, AddressOf frm_4_대리점주문_201803_통합_FormClosed
        AddHandler Me.GetCustomerGrid.CellMouseDown, AddressOf OnDestinationGridCellMouseDown
        AddHandler Me.OrderGrid2.CellMouseDown, AddressOf OnCustomerGridCellMouseDown
        AddHandler Me.btn가.Click, AddressOf OnFavoriteGroup1Clicked
        AddHandler Me.btn나.Click, AddressOf OnFavoriteLoad2Click
        AddHandler Me.btn다.Click, AddressOf OnFavoriteLoad3Click
        AddHandler Me.btn라.Click, AddressOf OnFavoriteGroup4Clicked
        AddHandler Me.btn마.Click, AddressOf OnFavoriteGroup5Clicked
        AddHandler Me.btn바.Click, AddressOf OnFavoriteGroup6Clicked
        AddHandler Me.btn사.Click, AddressOf OnFavoriteGroup7Clicked
        AddHandler Me.btn아.Click, AddressOf OnFavoriteGroup8Clicked
        AddHandler Me.btn자.Click, AddressOf OnFavoriteGroup9Clicked
        AddHandler Me.btn차.Click, AddressOf OnFavoriteGroup10Clicked
        AddHandler Me.btn카.Click, AddressOf OnFavoriteGroup11Clicked
        AddHandler Me.btn타.Click, AddressOf OnFavoriteGroup12Clicked
        AddHandler Me.btn파.Click, AddressOf OnFavoriteGroup13Clicked
        AddHandler Me.btn하.Click, AddressOf OnFavoriteGroup14Clicked
        AddHandler Me.ExitButton.Click, AddressOf OnHideClicked
        AddHandler Me.btn지도검색2.Click, AddressOf OnMapSearchClick
        AddHandler Me.lab요금표시.Click, AddressOf OnShowCurrentRateClick
        AddHandler Me.includeTaxCheckBox.MouseUp, AddressOf OnCheckboxMutexDown
        AddHandler Me.allowDiscountCheckBox.MouseUp, AddressOf OnCheckboxMutexUp
        AddHandler Me.CustomerCodeBox.KeyPress, AddressOf OnInputKeyPress
        AddHandler Me.DealerComboBox.DropDown, AddressOf OnComboDropDown
        AddHandler Me.DealerComboBox.Leave, AddressOf OnDistrictLeave
        AddHandler Me.DBG_동선택후_지명.CellDoubleClick, AddressOf OnGridCellDoubleClick
        AddHandler Me.btn_통합_거리호출.Click, AddressOf OnGeneralCallClick
        AddHandler Me.btn_통합_거리카드호출.Click, AddressOf OnCardCallClick
        AddHandler Me.R지연즉시.Click, AddressOf OnDelay1Clicked
        AddHandler Me.R지연5.Click, AddressOf OnDelay5Clicked
        AddHandler Me.R지연10.Click, AddressOf OnDelay10Clicked
        AddHandler Me.R지연15.Click, AddressOf OnDelay15Clicked
        AddHandler Me.R지연20.Click, AddressOf OnDelay20Clicked
        AddHandler Me.R지연25.Click, AddressOf OnDelay25Clicked
        AddHandler Me.R지연30.Click, AddressOf OnDelay30Clicked
        AddHandler Me.R지연40.Click, AddressOf OnDelay40Clicked
        AddHandler Me.R지연50.Click, AddressOf OnDelay50Clicked
        AddHandler Me.DBG_2024_지명찾기.CellClick, AddressOf OnResultGridCellClick
        AddHandler Me.NoteTextBox.KeyDown, AddressOf OnSearchBoxKeyDown
        AddHandler Me.NoteTextBox.KeyUp, AddressOf OnSearchBoxKeyUp
        AddHandler Me.NoteTextBox.TextChanged, AddressOf OnSearchBoxTextChanged
        AddHandler Me.GetMainTabs.SelectedIndexChanged, AddressOf HandleSelectionChanged
        AddHandler Me.btnA_M.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_BK.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_7.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_8.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_9.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_4.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_5.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_6.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_1.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_2.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_3.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_0.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_COM.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_Dot.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_동.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_호.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_층.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_가.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_나.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_다.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_라.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_마.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_바.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_A.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_B.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_C.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_D.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_E.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_F.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_G.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_단독.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_주택.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_앞.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_왼쪽.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_가운데.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_오른쪽.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_뒤.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_첫집.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_끝집.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_지하.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_바깥쪽.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_두번째.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_공백.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_원.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_샵.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_별표.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA_세번째.Click, AddressOf OnKeyPadButtonClick
        AddHandler Me.btnA.Click, AddressOf OnKeyPadButtonClick
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frm_4_대리점주문_201803_통합"
        Me.Text = "frm_4_대리점주문_201803_통합"
        Me.AutoScroll = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace

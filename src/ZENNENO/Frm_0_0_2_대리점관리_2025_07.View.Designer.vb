' Designer code of Frm_0_0_2_대리점관리_2025_07: its files declare its controls but no InitializeComponent was kept, so
' this one creates each control that the code uses, sets the names the code reads, lays them out plainly on the
' form (it scrolls) and hooks the handlers that nothing else wires.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dbg대리점관리 = New System.Windows.Forms.DataGridView()
        Me.TV__총판지사_대리점 = New System.Windows.Forms.TreeView()
        Me.DBG_총판지사등록테이블 = New System.Windows.Forms.DataGridView()
        Me.btn검색 = New System.Windows.Forms.Button()
        Me.btn종료 = New System.Windows.Forms.Button()
        Me.but신규 = New System.Windows.Forms.Button()
        Me.btn변경저장 = New System.Windows.Forms.Button()
        Me.Btn_사업자번호_변경저장 = New System.Windows.Forms.Button()
        Me.btn_대리점명 = New System.Windows.Forms.Button()
        Me.btn_총판설정보기 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.구분 = New System.Windows.Forms.Button()
        Me.btn_부가세적립_적용 = New System.Windows.Forms.Button()
        Me.ExtraButton = New System.Windows.Forms.Button()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.txt검색내용 = New System.Windows.Forms.TextBox()
        Me.txt대표자 = New System.Windows.Forms.TextBox()
        Me.txt대리점명 = New System.Windows.Forms.TextBox()
        Me.TXT메모 = New System.Windows.Forms.TextBox()
        Me.txt지사명 = New System.Windows.Forms.TextBox()
        Me.txt지역 = New System.Windows.Forms.TextBox()
        Me.txt주소 = New System.Windows.Forms.TextBox()
        Me.txt전화번호 = New System.Windows.Forms.TextBox()
        Me.TXT_전화_FAX = New System.Windows.Forms.TextBox()
        Me.txt대달대행업체명 = New System.Windows.Forms.TextBox()
        Me.txt대리점코드 = New System.Windows.Forms.TextBox()
        Me.txt_A지역지사명 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ContactPhoneTextBox = New System.Windows.Forms.TextBox()
        Me.TaxInvoiceMemoTextBox = New System.Windows.Forms.TextBox()
        Me.BusinessRegistrationNumberTextBox = New System.Windows.Forms.TextBox()
        Me.BlockReasonTextBox = New System.Windows.Forms.TextBox()
        Me.ContactEmailBox = New System.Windows.Forms.TextBox()
        Me.CodeTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyTextBox = New System.Windows.Forms.TextBox()
        Me.DealerCodeBox = New System.Windows.Forms.TextBox()
        Me.DealerNameBox = New System.Windows.Forms.TextBox()
        Me.AdminPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.MailAddressTextBox = New System.Windows.Forms.TextBox()
        Me.ContractDateBox = New System.Windows.Forms.TextBox()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.NoteBox = New System.Windows.Forms.TextBox()
        Me.OwnerTextBox = New System.Windows.Forms.TextBox()
        Me.PersonTextBox = New System.Windows.Forms.TextBox()
        Me.PhoneNumberTextBox = New System.Windows.Forms.TextBox()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.RealBusinessNumberTextBox = New System.Windows.Forms.TextBox()
        Me.RemarkBox = New System.Windows.Forms.TextBox()
        Me.RemarksTextBox = New System.Windows.Forms.TextBox()
        Me.RepresentativeContactTextBox = New System.Windows.Forms.TextBox()
        Me.SearchTextBox2 = New System.Windows.Forms.TextBox()
        Me.TXT_BP_CODE = New System.Windows.Forms.TextBox()
        Me.BusinessItemTextBox = New System.Windows.Forms.TextBox()
        Me.PostalCodeTextBox = New System.Windows.Forms.TextBox()
        Me.BusinessTypeTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.RepresentativeNameTextBox = New System.Windows.Forms.TextBox()
        Me.ZipTextBox = New System.Windows.Forms.TextBox()
        Me.msk등록일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk계약종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.AmountInput2 = New NumberInputControl.NumberInput()
        Me.CommissionInput = New NumberInputControl.NumberInput()
        Me.DiscountInput = New NumberInputControl.NumberInput()
        Me.ReceivablesInput = New NumberInputControl.NumberInput()
        Me.PerformanceInput = New NumberInputControl.NumberInput()
        Me.FifthNumberInput = New NumberInputControl.NumberInput()
        Me.FirstNumberInput = New NumberInputControl.NumberInput()
        Me.FourthNumberInput = New NumberInputControl.NumberInput()
        Me.LimitInput = New NumberInputControl.NumberInput()
        Me.NinthNumberInput = New NumberInputControl.NumberInput()
        Me.NumberInput3 = New NumberInputControl.NumberInput()
        Me.PhoneNumberInput = New NumberInputControl.NumberInput()
        Me.BranchInChargeInput = New NumberInputControl.NumberInput()
        Me.BusinessNumberInput = New NumberInputControl.NumberInput()
        Me.RateInput = New NumberInputControl.NumberInput()
        Me.SecondNumberInput = New NumberInputControl.NumberInput()
        Me.OtherAmountInput = New NumberInputControl.NumberInput()
        Me.SixthNumberInput = New NumberInputControl.NumberInput()
        Me.SpecInput = New NumberInputControl.NumberInput()
        Me.StoreCountInput = New NumberInputControl.NumberInput()
        Me.ThirdNumberInput = New NumberInputControl.NumberInput()
        Me.WriterCodeInput = New NumberInputControl.NumberInput()
        Me.LimitAmountUpDown = New System.Windows.Forms.NumericUpDown()
        Me.LimitUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PriceUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PerCaseFeeUpDown = New System.Windows.Forms.NumericUpDown()
        Me.BranchComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.VatAccrualComboBox = New System.Windows.Forms.ComboBox()
        Me.DealerComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GradeComboBox = New System.Windows.Forms.ComboBox()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.RegionCombo = New System.Windows.Forms.ComboBox()
        Me.RegionComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.StatusCombo = New System.Windows.Forms.ComboBox()
        Me.MonthEndAmountComboBox = New System.Windows.Forms.ComboBox()
        Me.TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.TaxInvoiceCheck = New System.Windows.Forms.CheckBox()
        Me.AutoRenewCheckBox = New System.Windows.Forms.CheckBox()
        Me.CHK밴사용 = New System.Windows.Forms.CheckBox()
        Me.CHK사업자등록관리자비밀번호 = New System.Windows.Forms.CheckBox()
        Me.ConfirmCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DirectTradeCheckBox = New System.Windows.Forms.CheckBox()
        Me.CreditLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExemptCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstFlagCheckBox = New System.Windows.Forms.CheckBox()
        Me.MarkAsACheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.SupplyPriceCheckBox = New System.Windows.Forms.CheckBox()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BlockedLabel = New System.Windows.Forms.Label()
        Me.CodeLabel2 = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.InfoLabel1 = New System.Windows.Forms.Label()
        Me.InfoLabel11 = New System.Windows.Forms.Label()
        Me.InfoLabel13 = New System.Windows.Forms.Label()
        Me.InfoLabel14 = New System.Windows.Forms.Label()
        Me.InfoLabel15 = New System.Windows.Forms.Label()
        Me.InfoLabel17 = New System.Windows.Forms.Label()
        Me.InfoLabel2 = New System.Windows.Forms.Label()
        Me.InfoLabel3 = New System.Windows.Forms.Label()
        Me.InfoLabel4 = New System.Windows.Forms.Label()
        Me.InfoLabel5 = New System.Windows.Forms.Label()
        Me.InfoLabel7 = New System.Windows.Forms.Label()
        Me.InfoLabel9 = New System.Windows.Forms.Label()
        Me.LabelText24 = New System.Windows.Forms.Label()
        Me.LabelText25 = New System.Windows.Forms.Label()
        Me.LabelText26 = New System.Windows.Forms.Label()
        Me.LabelText27 = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.QuotaLabel = New System.Windows.Forms.Label()
        Me.StatusLabel5 = New System.Windows.Forms.Label()
        Me.TitleLabel4 = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BottomPanel2 = New System.Windows.Forms.Panel()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel10 = New System.Windows.Forms.Panel()
        Me.ContentPanel11 = New System.Windows.Forms.Panel()
        Me.ContentPanel12 = New System.Windows.Forms.Panel()
        Me.ContentPanel14 = New System.Windows.Forms.Panel()
        Me.ContentPanel15 = New System.Windows.Forms.Panel()
        Me.ContentPanel2 = New System.Windows.Forms.Panel()
        Me.ContentPanel22 = New System.Windows.Forms.Panel()
        Me.ContentPanel3 = New System.Windows.Forms.Panel()
        Me.ContentPanel4 = New System.Windows.Forms.Panel()
        Me.ContentPanel5 = New System.Windows.Forms.Panel()
        Me.ContentPanel7 = New System.Windows.Forms.Panel()
        Me.ContentPanel9 = New System.Windows.Forms.Panel()
        Me.DetailPanel2 = New System.Windows.Forms.Panel()
        Me.ExemptPanel = New System.Windows.Forms.Panel()
        Me.ExtraOptionsBox = New System.Windows.Forms.Panel()
        Me.FooterPanel2 = New System.Windows.Forms.Panel()
        Me.GridPanel = New System.Windows.Forms.Panel()
        Me.ListPanel = New System.Windows.Forms.Panel()
        Me.PanelSection2 = New System.Windows.Forms.Panel()
        Me.PanelSection3 = New System.Windows.Forms.Panel()
        Me.PanelSection4 = New System.Windows.Forms.Panel()
        Me.PanelSection5 = New System.Windows.Forms.Panel()
        Me.PanelSection6 = New System.Windows.Forms.Panel()
        Me.PanelSection7 = New System.Windows.Forms.Panel()
        Me.PanelSection8 = New System.Windows.Forms.Panel()
        Me.PanelSection9 = New System.Windows.Forms.Panel()
        Me.QuotaPanel = New System.Windows.Forms.Panel()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        ' dbg대리점관리
        '
        Me.dbg대리점관리.Location = New System.Drawing.Point(8, 8)
        Me.dbg대리점관리.Name = "dbg대리점관리"
        Me.dbg대리점관리.Size = New System.Drawing.Size(1360, 300)
        Me.Controls.Add(Me.dbg대리점관리)
        '
        ' TV__총판지사_대리점
        '
        Me.TV__총판지사_대리점.Location = New System.Drawing.Point(8, 316)
        Me.TV__총판지사_대리점.Name = "TV__총판지사_대리점"
        Me.TV__총판지사_대리점.Size = New System.Drawing.Size(300, 220)
        Me.Controls.Add(Me.TV__총판지사_대리점)
        '
        ' DBG_총판지사등록테이블
        '
        Me.DBG_총판지사등록테이블.Location = New System.Drawing.Point(316, 316)
        Me.DBG_총판지사등록테이블.Name = "DBG_총판지사등록테이블"
        Me.DBG_총판지사등록테이블.Size = New System.Drawing.Size(600, 220)
        Me.Controls.Add(Me.DBG_총판지사등록테이블)
        '
        ' btn검색
        '
        Me.btn검색.Location = New System.Drawing.Point(924, 316)
        Me.btn검색.Name = "btn검색"
        Me.btn검색.Size = New System.Drawing.Size(110, 28)
        Me.btn검색.Text = "btn검색"
        Me.Controls.Add(Me.btn검색)
        '
        ' btn종료
        '
        Me.btn종료.Location = New System.Drawing.Point(1042, 316)
        Me.btn종료.Name = "btn종료"
        Me.btn종료.Size = New System.Drawing.Size(110, 28)
        Me.btn종료.Text = "btn종료"
        Me.Controls.Add(Me.btn종료)
        '
        ' but신규
        '
        Me.but신규.Location = New System.Drawing.Point(1160, 316)
        Me.but신규.Name = "but신규"
        Me.but신규.Size = New System.Drawing.Size(110, 28)
        Me.but신규.Text = "but신규"
        Me.Controls.Add(Me.but신규)
        '
        ' btn변경저장
        '
        Me.btn변경저장.Location = New System.Drawing.Point(8, 544)
        Me.btn변경저장.Name = "btn변경저장"
        Me.btn변경저장.Size = New System.Drawing.Size(110, 28)
        Me.btn변경저장.Text = "btn변경저장"
        Me.Controls.Add(Me.btn변경저장)
        '
        ' Btn_사업자번호_변경저장
        '
        Me.Btn_사업자번호_변경저장.Location = New System.Drawing.Point(126, 544)
        Me.Btn_사업자번호_변경저장.Name = "Btn_사업자번호_변경저장"
        Me.Btn_사업자번호_변경저장.Size = New System.Drawing.Size(110, 28)
        Me.Btn_사업자번호_변경저장.Text = "Btn_사업자번호_변경저장"
        Me.Controls.Add(Me.Btn_사업자번호_변경저장)
        '
        ' btn_대리점명
        '
        Me.btn_대리점명.Location = New System.Drawing.Point(244, 544)
        Me.btn_대리점명.Name = "btn_대리점명"
        Me.btn_대리점명.Size = New System.Drawing.Size(110, 28)
        Me.btn_대리점명.Text = "btn_대리점명"
        Me.Controls.Add(Me.btn_대리점명)
        '
        ' btn_총판설정보기
        '
        Me.btn_총판설정보기.Location = New System.Drawing.Point(362, 544)
        Me.btn_총판설정보기.Name = "btn_총판설정보기"
        Me.btn_총판설정보기.Size = New System.Drawing.Size(110, 28)
        Me.btn_총판설정보기.Text = "btn_총판설정보기"
        Me.Controls.Add(Me.btn_총판설정보기)
        '
        ' Button1
        '
        Me.Button1.Location = New System.Drawing.Point(480, 544)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.Text = "Button1"
        Me.Controls.Add(Me.Button1)
        '
        ' Button2
        '
        Me.Button2.Location = New System.Drawing.Point(598, 544)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.Text = "Button2"
        Me.Controls.Add(Me.Button2)
        '
        ' Button5
        '
        Me.Button5.Location = New System.Drawing.Point(716, 544)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 28)
        Me.Button5.Text = "Button5"
        Me.Controls.Add(Me.Button5)
        '
        ' 구분
        '
        Me.구분.Location = New System.Drawing.Point(834, 544)
        Me.구분.Name = "구분"
        Me.구분.Size = New System.Drawing.Size(110, 28)
        Me.구분.Text = "구분"
        Me.Controls.Add(Me.구분)
        '
        ' btn_부가세적립_적용
        '
        Me.btn_부가세적립_적용.Location = New System.Drawing.Point(952, 544)
        Me.btn_부가세적립_적용.Name = "btn_부가세적립_적용"
        Me.btn_부가세적립_적용.Size = New System.Drawing.Size(110, 28)
        Me.btn_부가세적립_적용.Text = "btn_부가세적립_적용"
        Me.Controls.Add(Me.btn_부가세적립_적용)
        '
        ' ExtraButton
        '
        Me.ExtraButton.Location = New System.Drawing.Point(1070, 544)
        Me.ExtraButton.Name = "ExtraButton"
        Me.ExtraButton.Size = New System.Drawing.Size(110, 28)
        Me.ExtraButton.Text = "ExtraButton"
        Me.Controls.Add(Me.ExtraButton)
        '
        ' FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(1188, 544)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(110, 28)
        Me.FirstButton.Text = "FirstButton"
        Me.Controls.Add(Me.FirstButton)
        '
        ' txt검색내용
        '
        Me.txt검색내용.Location = New System.Drawing.Point(8, 580)
        Me.txt검색내용.Name = "txt검색내용"
        Me.txt검색내용.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt검색내용)
        '
        ' txt대표자
        '
        Me.txt대표자.Location = New System.Drawing.Point(166, 580)
        Me.txt대표자.Name = "txt대표자"
        Me.txt대표자.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt대표자)
        '
        ' txt대리점명
        '
        Me.txt대리점명.Location = New System.Drawing.Point(324, 580)
        Me.txt대리점명.Name = "txt대리점명"
        Me.txt대리점명.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt대리점명)
        '
        ' TXT메모
        '
        Me.TXT메모.Location = New System.Drawing.Point(482, 580)
        Me.TXT메모.Name = "TXT메모"
        Me.TXT메모.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TXT메모)
        '
        ' txt지사명
        '
        Me.txt지사명.Location = New System.Drawing.Point(640, 580)
        Me.txt지사명.Name = "txt지사명"
        Me.txt지사명.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt지사명)
        '
        ' txt지역
        '
        Me.txt지역.Location = New System.Drawing.Point(798, 580)
        Me.txt지역.Name = "txt지역"
        Me.txt지역.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt지역)
        '
        ' txt주소
        '
        Me.txt주소.Location = New System.Drawing.Point(956, 580)
        Me.txt주소.Name = "txt주소"
        Me.txt주소.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt주소)
        '
        ' txt전화번호
        '
        Me.txt전화번호.Location = New System.Drawing.Point(1114, 580)
        Me.txt전화번호.Name = "txt전화번호"
        Me.txt전화번호.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt전화번호)
        '
        ' TXT_전화_FAX
        '
        Me.TXT_전화_FAX.Location = New System.Drawing.Point(8, 610)
        Me.TXT_전화_FAX.Name = "TXT_전화_FAX"
        Me.TXT_전화_FAX.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TXT_전화_FAX)
        '
        ' txt대달대행업체명
        '
        Me.txt대달대행업체명.Location = New System.Drawing.Point(166, 610)
        Me.txt대달대행업체명.Name = "txt대달대행업체명"
        Me.txt대달대행업체명.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt대달대행업체명)
        '
        ' txt대리점코드
        '
        Me.txt대리점코드.Location = New System.Drawing.Point(324, 610)
        Me.txt대리점코드.Name = "txt대리점코드"
        Me.txt대리점코드.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt대리점코드)
        '
        ' txt_A지역지사명
        '
        Me.txt_A지역지사명.Location = New System.Drawing.Point(482, 610)
        Me.txt_A지역지사명.Name = "txt_A지역지사명"
        Me.txt_A지역지사명.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.txt_A지역지사명)
        '
        ' TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(640, 610)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox1)
        '
        ' TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(798, 610)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox2)
        '
        ' TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(956, 610)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox3)
        '
        ' TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(1114, 610)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox4)
        '
        ' ContactPhoneTextBox
        '
        Me.ContactPhoneTextBox.Location = New System.Drawing.Point(8, 640)
        Me.ContactPhoneTextBox.Name = "ContactPhoneTextBox"
        Me.ContactPhoneTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ContactPhoneTextBox)
        '
        ' TaxInvoiceMemoTextBox
        '
        Me.TaxInvoiceMemoTextBox.Location = New System.Drawing.Point(166, 640)
        Me.TaxInvoiceMemoTextBox.Name = "TaxInvoiceMemoTextBox"
        Me.TaxInvoiceMemoTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TaxInvoiceMemoTextBox)
        '
        ' BusinessRegistrationNumberTextBox
        '
        Me.BusinessRegistrationNumberTextBox.Location = New System.Drawing.Point(324, 640)
        Me.BusinessRegistrationNumberTextBox.Name = "BusinessRegistrationNumberTextBox"
        Me.BusinessRegistrationNumberTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.BusinessRegistrationNumberTextBox)
        '
        ' BlockReasonTextBox
        '
        Me.BlockReasonTextBox.Location = New System.Drawing.Point(482, 640)
        Me.BlockReasonTextBox.Name = "BlockReasonTextBox"
        Me.BlockReasonTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.BlockReasonTextBox)
        '
        ' ContactEmailBox
        '
        Me.ContactEmailBox.Location = New System.Drawing.Point(640, 640)
        Me.ContactEmailBox.Name = "ContactEmailBox"
        Me.ContactEmailBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ContactEmailBox)
        '
        ' CodeTextBox
        '
        Me.CodeTextBox.Location = New System.Drawing.Point(798, 640)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.CodeTextBox)
        '
        ' CompanyTextBox
        '
        Me.CompanyTextBox.Location = New System.Drawing.Point(956, 640)
        Me.CompanyTextBox.Name = "CompanyTextBox"
        Me.CompanyTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.CompanyTextBox)
        '
        ' DealerCodeBox
        '
        Me.DealerCodeBox.Location = New System.Drawing.Point(1114, 640)
        Me.DealerCodeBox.Name = "DealerCodeBox"
        Me.DealerCodeBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.DealerCodeBox)
        '
        ' DealerNameBox
        '
        Me.DealerNameBox.Location = New System.Drawing.Point(8, 670)
        Me.DealerNameBox.Name = "DealerNameBox"
        Me.DealerNameBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.DealerNameBox)
        '
        ' AdminPasswordTextBox
        '
        Me.AdminPasswordTextBox.Location = New System.Drawing.Point(166, 670)
        Me.AdminPasswordTextBox.Name = "AdminPasswordTextBox"
        Me.AdminPasswordTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.AdminPasswordTextBox)
        '
        ' MailAddressTextBox
        '
        Me.MailAddressTextBox.Location = New System.Drawing.Point(324, 670)
        Me.MailAddressTextBox.Name = "MailAddressTextBox"
        Me.MailAddressTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.MailAddressTextBox)
        '
        ' ContractDateBox
        '
        Me.ContractDateBox.Location = New System.Drawing.Point(482, 670)
        Me.ContractDateBox.Name = "ContractDateBox"
        Me.ContractDateBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ContractDateBox)
        '
        ' NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(640, 670)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.NameTextBox)
        '
        ' NoteBox
        '
        Me.NoteBox.Location = New System.Drawing.Point(798, 670)
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.NoteBox)
        '
        ' OwnerTextBox
        '
        Me.OwnerTextBox.Location = New System.Drawing.Point(956, 670)
        Me.OwnerTextBox.Name = "OwnerTextBox"
        Me.OwnerTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.OwnerTextBox)
        '
        ' PersonTextBox
        '
        Me.PersonTextBox.Location = New System.Drawing.Point(1114, 670)
        Me.PersonTextBox.Name = "PersonTextBox"
        Me.PersonTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PersonTextBox)
        '
        ' PhoneNumberTextBox
        '
        Me.PhoneNumberTextBox.Location = New System.Drawing.Point(8, 700)
        Me.PhoneNumberTextBox.Name = "PhoneNumberTextBox"
        Me.PhoneNumberTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PhoneNumberTextBox)
        '
        ' PhoneTextBox
        '
        Me.PhoneTextBox.Location = New System.Drawing.Point(166, 700)
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.PhoneTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PhoneTextBox)
        '
        ' RealBusinessNumberTextBox
        '
        Me.RealBusinessNumberTextBox.Location = New System.Drawing.Point(324, 700)
        Me.RealBusinessNumberTextBox.Name = "RealBusinessNumberTextBox"
        Me.RealBusinessNumberTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RealBusinessNumberTextBox)
        '
        ' RemarkBox
        '
        Me.RemarkBox.Location = New System.Drawing.Point(482, 700)
        Me.RemarkBox.Name = "RemarkBox"
        Me.RemarkBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RemarkBox)
        '
        ' RemarksTextBox
        '
        Me.RemarksTextBox.Location = New System.Drawing.Point(640, 700)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RemarksTextBox)
        '
        ' RepresentativeContactTextBox
        '
        Me.RepresentativeContactTextBox.Location = New System.Drawing.Point(798, 700)
        Me.RepresentativeContactTextBox.Name = "RepresentativeContactTextBox"
        Me.RepresentativeContactTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RepresentativeContactTextBox)
        '
        ' SearchTextBox2
        '
        Me.SearchTextBox2.Location = New System.Drawing.Point(956, 700)
        Me.SearchTextBox2.Name = "SearchTextBox2"
        Me.SearchTextBox2.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.SearchTextBox2)
        '
        ' TXT_BP_CODE
        '
        Me.TXT_BP_CODE.Location = New System.Drawing.Point(1114, 700)
        Me.TXT_BP_CODE.Name = "TXT_BP_CODE"
        Me.TXT_BP_CODE.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TXT_BP_CODE)
        '
        ' BusinessItemTextBox
        '
        Me.BusinessItemTextBox.Location = New System.Drawing.Point(8, 730)
        Me.BusinessItemTextBox.Name = "BusinessItemTextBox"
        Me.BusinessItemTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.BusinessItemTextBox)
        '
        ' PostalCodeTextBox
        '
        Me.PostalCodeTextBox.Location = New System.Drawing.Point(166, 730)
        Me.PostalCodeTextBox.Name = "PostalCodeTextBox"
        Me.PostalCodeTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PostalCodeTextBox)
        '
        ' BusinessTypeTextBox
        '
        Me.BusinessTypeTextBox.Location = New System.Drawing.Point(324, 730)
        Me.BusinessTypeTextBox.Name = "BusinessTypeTextBox"
        Me.BusinessTypeTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.BusinessTypeTextBox)
        '
        ' TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(482, 730)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox13)
        '
        ' TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(640, 730)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox14)
        '
        ' TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(798, 730)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox15)
        '
        ' TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(956, 730)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TextBox5)
        '
        ' RepresentativeNameTextBox
        '
        Me.RepresentativeNameTextBox.Location = New System.Drawing.Point(1114, 730)
        Me.RepresentativeNameTextBox.Name = "RepresentativeNameTextBox"
        Me.RepresentativeNameTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RepresentativeNameTextBox)
        '
        ' ZipTextBox
        '
        Me.ZipTextBox.Location = New System.Drawing.Point(8, 760)
        Me.ZipTextBox.Name = "ZipTextBox"
        Me.ZipTextBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ZipTextBox)
        '
        ' msk등록일자
        '
        Me.msk등록일자.Location = New System.Drawing.Point(166, 760)
        Me.msk등록일자.Name = "msk등록일자"
        Me.msk등록일자.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.msk등록일자)
        '
        ' msk계약종료일자
        '
        Me.msk계약종료일자.Location = New System.Drawing.Point(324, 760)
        Me.msk계약종료일자.Name = "msk계약종료일자"
        Me.msk계약종료일자.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.msk계약종료일자)
        '
        ' AmountInput
        '
        Me.AmountInput.Location = New System.Drawing.Point(482, 760)
        Me.AmountInput.Name = "AmountInput"
        Me.AmountInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.AmountInput)
        '
        ' AmountInput2
        '
        Me.AmountInput2.Location = New System.Drawing.Point(580, 760)
        Me.AmountInput2.Name = "AmountInput2"
        Me.AmountInput2.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.AmountInput2)
        '
        ' CommissionInput
        '
        Me.CommissionInput.Location = New System.Drawing.Point(678, 760)
        Me.CommissionInput.Name = "CommissionInput"
        Me.CommissionInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.CommissionInput)
        '
        ' DiscountInput
        '
        Me.DiscountInput.Location = New System.Drawing.Point(776, 760)
        Me.DiscountInput.Name = "DiscountInput"
        Me.DiscountInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.DiscountInput)
        '
        ' ReceivablesInput
        '
        Me.ReceivablesInput.Location = New System.Drawing.Point(874, 760)
        Me.ReceivablesInput.Name = "ReceivablesInput"
        Me.ReceivablesInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.ReceivablesInput)
        '
        ' PerformanceInput
        '
        Me.PerformanceInput.Location = New System.Drawing.Point(972, 760)
        Me.PerformanceInput.Name = "PerformanceInput"
        Me.PerformanceInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.PerformanceInput)
        '
        ' FifthNumberInput
        '
        Me.FifthNumberInput.Location = New System.Drawing.Point(1070, 760)
        Me.FifthNumberInput.Name = "FifthNumberInput"
        Me.FifthNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.FifthNumberInput)
        '
        ' FirstNumberInput
        '
        Me.FirstNumberInput.Location = New System.Drawing.Point(1168, 760)
        Me.FirstNumberInput.Name = "FirstNumberInput"
        Me.FirstNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.FirstNumberInput)
        '
        ' FourthNumberInput
        '
        Me.FourthNumberInput.Location = New System.Drawing.Point(1266, 760)
        Me.FourthNumberInput.Name = "FourthNumberInput"
        Me.FourthNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.FourthNumberInput)
        '
        ' LimitInput
        '
        Me.LimitInput.Location = New System.Drawing.Point(8, 790)
        Me.LimitInput.Name = "LimitInput"
        Me.LimitInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.LimitInput)
        '
        ' NinthNumberInput
        '
        Me.NinthNumberInput.Location = New System.Drawing.Point(106, 790)
        Me.NinthNumberInput.Name = "NinthNumberInput"
        Me.NinthNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.NinthNumberInput)
        '
        ' NumberInput3
        '
        Me.NumberInput3.Location = New System.Drawing.Point(204, 790)
        Me.NumberInput3.Name = "NumberInput3"
        Me.NumberInput3.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.NumberInput3)
        '
        ' PhoneNumberInput
        '
        Me.PhoneNumberInput.Location = New System.Drawing.Point(302, 790)
        Me.PhoneNumberInput.Name = "PhoneNumberInput"
        Me.PhoneNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.PhoneNumberInput)
        '
        ' BranchInChargeInput
        '
        Me.BranchInChargeInput.Location = New System.Drawing.Point(400, 790)
        Me.BranchInChargeInput.Name = "BranchInChargeInput"
        Me.BranchInChargeInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.BranchInChargeInput)
        '
        ' BusinessNumberInput
        '
        Me.BusinessNumberInput.Location = New System.Drawing.Point(498, 790)
        Me.BusinessNumberInput.Name = "BusinessNumberInput"
        Me.BusinessNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.BusinessNumberInput)
        '
        ' RateInput
        '
        Me.RateInput.Location = New System.Drawing.Point(596, 790)
        Me.RateInput.Name = "RateInput"
        Me.RateInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.RateInput)
        '
        ' SecondNumberInput
        '
        Me.SecondNumberInput.Location = New System.Drawing.Point(694, 790)
        Me.SecondNumberInput.Name = "SecondNumberInput"
        Me.SecondNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.SecondNumberInput)
        '
        ' OtherAmountInput
        '
        Me.OtherAmountInput.Location = New System.Drawing.Point(792, 790)
        Me.OtherAmountInput.Name = "OtherAmountInput"
        Me.OtherAmountInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.OtherAmountInput)
        '
        ' SixthNumberInput
        '
        Me.SixthNumberInput.Location = New System.Drawing.Point(890, 790)
        Me.SixthNumberInput.Name = "SixthNumberInput"
        Me.SixthNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.SixthNumberInput)
        '
        ' SpecInput
        '
        Me.SpecInput.Location = New System.Drawing.Point(988, 790)
        Me.SpecInput.Name = "SpecInput"
        Me.SpecInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.SpecInput)
        '
        ' StoreCountInput
        '
        Me.StoreCountInput.Location = New System.Drawing.Point(1086, 790)
        Me.StoreCountInput.Name = "StoreCountInput"
        Me.StoreCountInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.StoreCountInput)
        '
        ' ThirdNumberInput
        '
        Me.ThirdNumberInput.Location = New System.Drawing.Point(1184, 790)
        Me.ThirdNumberInput.Name = "ThirdNumberInput"
        Me.ThirdNumberInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.ThirdNumberInput)
        '
        ' WriterCodeInput
        '
        Me.WriterCodeInput.Location = New System.Drawing.Point(1282, 790)
        Me.WriterCodeInput.Name = "WriterCodeInput"
        Me.WriterCodeInput.Size = New System.Drawing.Size(90, 22)
        Me.Controls.Add(Me.WriterCodeInput)
        '
        ' LimitAmountUpDown
        '
        Me.LimitAmountUpDown.Location = New System.Drawing.Point(8, 820)
        Me.LimitAmountUpDown.Name = "LimitAmountUpDown"
        Me.LimitAmountUpDown.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.LimitAmountUpDown)
        '
        ' LimitUpDown
        '
        Me.LimitUpDown.Location = New System.Drawing.Point(166, 820)
        Me.LimitUpDown.Name = "LimitUpDown"
        Me.LimitUpDown.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.LimitUpDown)
        '
        ' PriceUpDown
        '
        Me.PriceUpDown.Location = New System.Drawing.Point(324, 820)
        Me.PriceUpDown.Name = "PriceUpDown"
        Me.PriceUpDown.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PriceUpDown)
        '
        ' PerCaseFeeUpDown
        '
        Me.PerCaseFeeUpDown.Location = New System.Drawing.Point(482, 820)
        Me.PerCaseFeeUpDown.Name = "PerCaseFeeUpDown"
        Me.PerCaseFeeUpDown.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PerCaseFeeUpDown)
        '
        ' BranchComboBox
        '
        Me.BranchComboBox.Location = New System.Drawing.Point(640, 820)
        Me.BranchComboBox.Name = "BranchComboBox"
        Me.BranchComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.BranchComboBox)
        '
        ' CategoryComboBox
        '
        Me.CategoryComboBox.Location = New System.Drawing.Point(798, 820)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.CategoryComboBox)
        '
        ' ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(956, 820)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ComboBox1)
        '
        ' ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(1114, 820)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ComboBox2)
        '
        ' ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(8, 850)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.ComboBox3)
        '
        ' VatAccrualComboBox
        '
        Me.VatAccrualComboBox.Location = New System.Drawing.Point(166, 850)
        Me.VatAccrualComboBox.Name = "VatAccrualComboBox"
        Me.VatAccrualComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.VatAccrualComboBox)
        '
        ' DealerComboBox2
        '
        Me.DealerComboBox2.Location = New System.Drawing.Point(324, 850)
        Me.DealerComboBox2.Name = "DealerComboBox2"
        Me.DealerComboBox2.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.DealerComboBox2)
        '
        ' GradeComboBox
        '
        Me.GradeComboBox.Location = New System.Drawing.Point(482, 850)
        Me.GradeComboBox.Name = "GradeComboBox"
        Me.GradeComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.GradeComboBox)
        '
        ' PeriodComboBox
        '
        Me.PeriodComboBox.Location = New System.Drawing.Point(640, 850)
        Me.PeriodComboBox.Name = "PeriodComboBox"
        Me.PeriodComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.PeriodComboBox)
        '
        ' RegionCombo
        '
        Me.RegionCombo.Location = New System.Drawing.Point(798, 850)
        Me.RegionCombo.Name = "RegionCombo"
        Me.RegionCombo.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RegionCombo)
        '
        ' RegionComboBox
        '
        Me.RegionComboBox.Location = New System.Drawing.Point(956, 850)
        Me.RegionComboBox.Name = "RegionComboBox"
        Me.RegionComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.RegionComboBox)
        '
        ' SecondComboBox
        '
        Me.SecondComboBox.Location = New System.Drawing.Point(1114, 850)
        Me.SecondComboBox.Name = "SecondComboBox"
        Me.SecondComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.SecondComboBox)
        '
        ' StatusCombo
        '
        Me.StatusCombo.Location = New System.Drawing.Point(8, 880)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.StatusCombo)
        '
        ' MonthEndAmountComboBox
        '
        Me.MonthEndAmountComboBox.Location = New System.Drawing.Point(166, 880)
        Me.MonthEndAmountComboBox.Name = "MonthEndAmountComboBox"
        Me.MonthEndAmountComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.MonthEndAmountComboBox)
        '
        ' TypeComboBox
        '
        Me.TypeComboBox.Location = New System.Drawing.Point(324, 880)
        Me.TypeComboBox.Name = "TypeComboBox"
        Me.TypeComboBox.Size = New System.Drawing.Size(150, 22)
        Me.Controls.Add(Me.TypeComboBox)
        '
        ' ActiveCheckBox
        '
        Me.ActiveCheckBox.Location = New System.Drawing.Point(482, 880)
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.ActiveCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.ActiveCheckBox.Text = "ActiveCheckBox"
        Me.Controls.Add(Me.ActiveCheckBox)
        '
        ' TaxInvoiceCheck
        '
        Me.TaxInvoiceCheck.Location = New System.Drawing.Point(660, 880)
        Me.TaxInvoiceCheck.Name = "TaxInvoiceCheck"
        Me.TaxInvoiceCheck.Size = New System.Drawing.Size(170, 22)
        Me.TaxInvoiceCheck.Text = "AutoCheck"
        Me.Controls.Add(Me.TaxInvoiceCheck)
        '
        ' AutoRenewCheckBox
        '
        Me.AutoRenewCheckBox.Location = New System.Drawing.Point(838, 880)
        Me.AutoRenewCheckBox.Name = "AutoRenewCheckBox"
        Me.AutoRenewCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.AutoRenewCheckBox.Text = "AutoRenewCheckBox"
        Me.Controls.Add(Me.AutoRenewCheckBox)
        '
        ' CHK밴사용
        '
        Me.CHK밴사용.Location = New System.Drawing.Point(1016, 880)
        Me.CHK밴사용.Name = "CHK밴사용"
        Me.CHK밴사용.Size = New System.Drawing.Size(170, 22)
        Me.CHK밴사용.Text = "CHK밴사용"
        Me.Controls.Add(Me.CHK밴사용)
        '
        ' CHK사업자등록관리자비밀번호
        '
        Me.CHK사업자등록관리자비밀번호.Location = New System.Drawing.Point(1194, 880)
        Me.CHK사업자등록관리자비밀번호.Name = "CHK사업자등록관리자비밀번호"
        Me.CHK사업자등록관리자비밀번호.Size = New System.Drawing.Size(170, 22)
        Me.CHK사업자등록관리자비밀번호.Text = "CHK사업자등록관리자비밀번호"
        Me.Controls.Add(Me.CHK사업자등록관리자비밀번호)
        '
        ' ConfirmCheckBox1
        '
        Me.ConfirmCheckBox1.Location = New System.Drawing.Point(8, 910)
        Me.ConfirmCheckBox1.Name = "ConfirmCheckBox1"
        Me.ConfirmCheckBox1.Size = New System.Drawing.Size(170, 22)
        Me.ConfirmCheckBox1.Text = "ConfirmCheckBox1"
        Me.Controls.Add(Me.ConfirmCheckBox1)
        '
        ' DirectTradeCheckBox
        '
        Me.DirectTradeCheckBox.Location = New System.Drawing.Point(186, 910)
        Me.DirectTradeCheckBox.Name = "DirectTradeCheckBox"
        Me.DirectTradeCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.DirectTradeCheckBox.Text = "ConfirmCheckBox2"
        Me.Controls.Add(Me.DirectTradeCheckBox)
        '
        ' CreditLimitCheckBox
        '
        Me.CreditLimitCheckBox.Location = New System.Drawing.Point(364, 910)
        Me.CreditLimitCheckBox.Name = "CreditLimitCheckBox"
        Me.CreditLimitCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.CreditLimitCheckBox.Text = "CreditLimitCheckBox"
        Me.Controls.Add(Me.CreditLimitCheckBox)
        '
        ' ExemptCheckBox
        '
        Me.ExemptCheckBox.Location = New System.Drawing.Point(542, 910)
        Me.ExemptCheckBox.Name = "ExemptCheckBox"
        Me.ExemptCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.ExemptCheckBox.Text = "ExemptCheckBox"
        Me.Controls.Add(Me.ExemptCheckBox)
        '
        ' FirstCheckBox
        '
        Me.FirstCheckBox.Location = New System.Drawing.Point(720, 910)
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.FirstCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.FirstCheckBox.Text = "FirstCheckBox"
        Me.Controls.Add(Me.FirstCheckBox)
        '
        ' FirstFlagCheckBox
        '
        Me.FirstFlagCheckBox.Location = New System.Drawing.Point(898, 910)
        Me.FirstFlagCheckBox.Name = "FirstFlagCheckBox"
        Me.FirstFlagCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.FirstFlagCheckBox.Text = "FirstFlagCheckBox"
        Me.Controls.Add(Me.FirstFlagCheckBox)
        '
        ' MarkAsACheckBox
        '
        Me.MarkAsACheckBox.Location = New System.Drawing.Point(1076, 910)
        Me.MarkAsACheckBox.Name = "MarkAsACheckBox"
        Me.MarkAsACheckBox.Size = New System.Drawing.Size(170, 22)
        Me.MarkAsACheckBox.Text = "MarkAsACheckBox"
        Me.Controls.Add(Me.MarkAsACheckBox)
        '
        ' SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(8, 940)
        Me.SecondCheckBox.Name = "SecondCheckBox"
        Me.SecondCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.SecondCheckBox.Text = "SecondCheckBox"
        Me.Controls.Add(Me.SecondCheckBox)
        '
        ' SupplyPriceCheckBox
        '
        Me.SupplyPriceCheckBox.Location = New System.Drawing.Point(186, 940)
        Me.SupplyPriceCheckBox.Name = "SupplyPriceCheckBox"
        Me.SupplyPriceCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.SupplyPriceCheckBox.Text = "SupplyPriceCheckBox"
        Me.Controls.Add(Me.SupplyPriceCheckBox)
        '
        ' VisibleCheckBox
        '
        Me.VisibleCheckBox.Location = New System.Drawing.Point(364, 940)
        Me.VisibleCheckBox.Name = "VisibleCheckBox"
        Me.VisibleCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.VisibleCheckBox.Text = "VisibleCheckBox"
        Me.Controls.Add(Me.VisibleCheckBox)
        '
        ' Label4
        '
        Me.Label4.Location = New System.Drawing.Point(542, 940)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 20)
        Me.Label4.Text = "Label4"
        Me.Controls.Add(Me.Label4)
        '
        ' Label6
        '
        Me.Label6.Location = New System.Drawing.Point(720, 940)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 20)
        Me.Label6.Text = "Label6"
        Me.Controls.Add(Me.Label6)
        '
        ' Label7
        '
        Me.Label7.Location = New System.Drawing.Point(898, 940)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 20)
        Me.Label7.Text = "Label7"
        Me.Controls.Add(Me.Label7)
        '
        ' BlockedLabel
        '
        Me.BlockedLabel.Location = New System.Drawing.Point(1076, 940)
        Me.BlockedLabel.Name = "BlockedLabel"
        Me.BlockedLabel.Size = New System.Drawing.Size(170, 20)
        Me.BlockedLabel.Text = "BlockedLabel"
        Me.Controls.Add(Me.BlockedLabel)
        '
        ' CodeLabel2
        '
        Me.CodeLabel2.Location = New System.Drawing.Point(8, 970)
        Me.CodeLabel2.Name = "CodeLabel2"
        Me.CodeLabel2.Size = New System.Drawing.Size(170, 20)
        Me.CodeLabel2.Text = "CodeLabel2"
        Me.Controls.Add(Me.CodeLabel2)
        '
        ' DateLabel
        '
        Me.DateLabel.Location = New System.Drawing.Point(186, 970)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(170, 20)
        Me.DateLabel.Text = "DateLabel"
        Me.Controls.Add(Me.DateLabel)
        '
        ' EleventhLabel
        '
        Me.EleventhLabel.Location = New System.Drawing.Point(364, 970)
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.EleventhLabel.Size = New System.Drawing.Size(170, 20)
        Me.EleventhLabel.Text = "EleventhLabel"
        Me.Controls.Add(Me.EleventhLabel)
        '
        ' FooterLabel
        '
        Me.FooterLabel.Location = New System.Drawing.Point(542, 970)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(170, 20)
        Me.FooterLabel.Text = "FooterLabel"
        Me.Controls.Add(Me.FooterLabel)
        '
        ' FooterLabel2
        '
        Me.FooterLabel2.Location = New System.Drawing.Point(720, 970)
        Me.FooterLabel2.Name = "FooterLabel2"
        Me.FooterLabel2.Size = New System.Drawing.Size(170, 20)
        Me.FooterLabel2.Text = "FooterLabel2"
        Me.Controls.Add(Me.FooterLabel2)
        '
        ' InfoLabel1
        '
        Me.InfoLabel1.Location = New System.Drawing.Point(898, 970)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel1.Text = "InfoLabel1"
        Me.Controls.Add(Me.InfoLabel1)
        '
        ' InfoLabel11
        '
        Me.InfoLabel11.Location = New System.Drawing.Point(1076, 970)
        Me.InfoLabel11.Name = "InfoLabel11"
        Me.InfoLabel11.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel11.Text = "InfoLabel11"
        Me.Controls.Add(Me.InfoLabel11)
        '
        ' InfoLabel13
        '
        Me.InfoLabel13.Location = New System.Drawing.Point(8, 998)
        Me.InfoLabel13.Name = "InfoLabel13"
        Me.InfoLabel13.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel13.Text = "InfoLabel13"
        Me.Controls.Add(Me.InfoLabel13)
        '
        ' InfoLabel14
        '
        Me.InfoLabel14.Location = New System.Drawing.Point(186, 998)
        Me.InfoLabel14.Name = "InfoLabel14"
        Me.InfoLabel14.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel14.Text = "InfoLabel14"
        Me.Controls.Add(Me.InfoLabel14)
        '
        ' InfoLabel15
        '
        Me.InfoLabel15.Location = New System.Drawing.Point(364, 998)
        Me.InfoLabel15.Name = "InfoLabel15"
        Me.InfoLabel15.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel15.Text = "InfoLabel15"
        Me.Controls.Add(Me.InfoLabel15)
        '
        ' InfoLabel17
        '
        Me.InfoLabel17.Location = New System.Drawing.Point(542, 998)
        Me.InfoLabel17.Name = "InfoLabel17"
        Me.InfoLabel17.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel17.Text = "InfoLabel17"
        Me.Controls.Add(Me.InfoLabel17)
        '
        ' InfoLabel2
        '
        Me.InfoLabel2.Location = New System.Drawing.Point(720, 998)
        Me.InfoLabel2.Name = "InfoLabel2"
        Me.InfoLabel2.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel2.Text = "InfoLabel2"
        Me.Controls.Add(Me.InfoLabel2)
        '
        ' InfoLabel3
        '
        Me.InfoLabel3.Location = New System.Drawing.Point(898, 998)
        Me.InfoLabel3.Name = "InfoLabel3"
        Me.InfoLabel3.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel3.Text = "InfoLabel3"
        Me.Controls.Add(Me.InfoLabel3)
        '
        ' InfoLabel4
        '
        Me.InfoLabel4.Location = New System.Drawing.Point(1076, 998)
        Me.InfoLabel4.Name = "InfoLabel4"
        Me.InfoLabel4.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel4.Text = "InfoLabel4"
        Me.Controls.Add(Me.InfoLabel4)
        '
        ' InfoLabel5
        '
        Me.InfoLabel5.Location = New System.Drawing.Point(8, 1026)
        Me.InfoLabel5.Name = "InfoLabel5"
        Me.InfoLabel5.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel5.Text = "InfoLabel5"
        Me.Controls.Add(Me.InfoLabel5)
        '
        ' InfoLabel7
        '
        Me.InfoLabel7.Location = New System.Drawing.Point(186, 1026)
        Me.InfoLabel7.Name = "InfoLabel7"
        Me.InfoLabel7.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel7.Text = "InfoLabel7"
        Me.Controls.Add(Me.InfoLabel7)
        '
        ' InfoLabel9
        '
        Me.InfoLabel9.Location = New System.Drawing.Point(364, 1026)
        Me.InfoLabel9.Name = "InfoLabel9"
        Me.InfoLabel9.Size = New System.Drawing.Size(170, 20)
        Me.InfoLabel9.Text = "InfoLabel9"
        Me.Controls.Add(Me.InfoLabel9)
        '
        ' LabelText24
        '
        Me.LabelText24.Location = New System.Drawing.Point(542, 1026)
        Me.LabelText24.Name = "LabelText24"
        Me.LabelText24.Size = New System.Drawing.Size(170, 20)
        Me.LabelText24.Text = "LabelText24"
        Me.Controls.Add(Me.LabelText24)
        '
        ' LabelText25
        '
        Me.LabelText25.Location = New System.Drawing.Point(720, 1026)
        Me.LabelText25.Name = "LabelText25"
        Me.LabelText25.Size = New System.Drawing.Size(170, 20)
        Me.LabelText25.Text = "LabelText25"
        Me.Controls.Add(Me.LabelText25)
        '
        ' LabelText26
        '
        Me.LabelText26.Location = New System.Drawing.Point(898, 1026)
        Me.LabelText26.Name = "LabelText26"
        Me.LabelText26.Size = New System.Drawing.Size(170, 20)
        Me.LabelText26.Text = "LabelText26"
        Me.Controls.Add(Me.LabelText26)
        '
        ' LabelText27
        '
        Me.LabelText27.Location = New System.Drawing.Point(1076, 1026)
        Me.LabelText27.Name = "LabelText27"
        Me.LabelText27.Size = New System.Drawing.Size(170, 20)
        Me.LabelText27.Text = "LabelText27"
        Me.Controls.Add(Me.LabelText27)
        '
        ' NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(8, 1054)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(170, 20)
        Me.NoteLabel.Text = "NoteLabel"
        Me.Controls.Add(Me.NoteLabel)
        '
        ' QuotaLabel
        '
        Me.QuotaLabel.Location = New System.Drawing.Point(186, 1054)
        Me.QuotaLabel.Name = "QuotaLabel"
        Me.QuotaLabel.Size = New System.Drawing.Size(170, 20)
        Me.QuotaLabel.Text = "QuotaLabel"
        Me.Controls.Add(Me.QuotaLabel)
        '
        ' StatusLabel5
        '
        Me.StatusLabel5.Location = New System.Drawing.Point(364, 1054)
        Me.StatusLabel5.Name = "StatusLabel5"
        Me.StatusLabel5.Size = New System.Drawing.Size(170, 20)
        Me.StatusLabel5.Text = "StatusLabel5"
        Me.Controls.Add(Me.StatusLabel5)
        '
        ' TitleLabel4
        '
        Me.TitleLabel4.Location = New System.Drawing.Point(542, 1054)
        Me.TitleLabel4.Name = "TitleLabel4"
        Me.TitleLabel4.Size = New System.Drawing.Size(170, 20)
        Me.TitleLabel4.Text = "TitleLabel4"
        Me.Controls.Add(Me.TitleLabel4)
        '
        ' TotalLabel
        '
        Me.TotalLabel.Location = New System.Drawing.Point(720, 1054)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(170, 20)
        Me.TotalLabel.Text = "TotalLabel"
        Me.Controls.Add(Me.TotalLabel)
        '
        ' ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(898, 1054)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(170, 20)
        Me.ValueLabel.Text = "ValueLabel"
        Me.Controls.Add(Me.ValueLabel)
        '
        ' Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(1076, 1054)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 40)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel2)
        '
        ' BottomPanel2
        '
        Me.BottomPanel2.Location = New System.Drawing.Point(8, 1102)
        Me.BottomPanel2.Name = "BottomPanel2"
        Me.BottomPanel2.Size = New System.Drawing.Size(160, 40)
        Me.BottomPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.BottomPanel2)
        '
        ' ButtonPanel
        '
        Me.ButtonPanel.Location = New System.Drawing.Point(176, 1102)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(160, 40)
        Me.ButtonPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ButtonPanel)
        '
        ' ContentPanel10
        '
        Me.ContentPanel10.Location = New System.Drawing.Point(344, 1102)
        Me.ContentPanel10.Name = "ContentPanel10"
        Me.ContentPanel10.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel10)
        '
        ' ContentPanel11
        '
        Me.ContentPanel11.Location = New System.Drawing.Point(512, 1102)
        Me.ContentPanel11.Name = "ContentPanel11"
        Me.ContentPanel11.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel11)
        '
        ' ContentPanel12
        '
        Me.ContentPanel12.Location = New System.Drawing.Point(680, 1102)
        Me.ContentPanel12.Name = "ContentPanel12"
        Me.ContentPanel12.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel12)
        '
        ' ContentPanel14
        '
        Me.ContentPanel14.Location = New System.Drawing.Point(848, 1102)
        Me.ContentPanel14.Name = "ContentPanel14"
        Me.ContentPanel14.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel14)
        '
        ' ContentPanel15
        '
        Me.ContentPanel15.Location = New System.Drawing.Point(1016, 1102)
        Me.ContentPanel15.Name = "ContentPanel15"
        Me.ContentPanel15.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel15)
        '
        ' ContentPanel2
        '
        Me.ContentPanel2.Location = New System.Drawing.Point(1184, 1102)
        Me.ContentPanel2.Name = "ContentPanel2"
        Me.ContentPanel2.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel2)
        '
        ' ContentPanel22
        '
        Me.ContentPanel22.Location = New System.Drawing.Point(8, 1150)
        Me.ContentPanel22.Name = "ContentPanel22"
        Me.ContentPanel22.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel22)
        '
        ' ContentPanel3
        '
        Me.ContentPanel3.Location = New System.Drawing.Point(176, 1150)
        Me.ContentPanel3.Name = "ContentPanel3"
        Me.ContentPanel3.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel3)
        '
        ' ContentPanel4
        '
        Me.ContentPanel4.Location = New System.Drawing.Point(344, 1150)
        Me.ContentPanel4.Name = "ContentPanel4"
        Me.ContentPanel4.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel4)
        '
        ' ContentPanel5
        '
        Me.ContentPanel5.Location = New System.Drawing.Point(512, 1150)
        Me.ContentPanel5.Name = "ContentPanel5"
        Me.ContentPanel5.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel5)
        '
        ' ContentPanel7
        '
        Me.ContentPanel7.Location = New System.Drawing.Point(680, 1150)
        Me.ContentPanel7.Name = "ContentPanel7"
        Me.ContentPanel7.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel7)
        '
        ' ContentPanel9
        '
        Me.ContentPanel9.Location = New System.Drawing.Point(848, 1150)
        Me.ContentPanel9.Name = "ContentPanel9"
        Me.ContentPanel9.Size = New System.Drawing.Size(160, 40)
        Me.ContentPanel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ContentPanel9)
        '
        ' DetailPanel2
        '
        Me.DetailPanel2.Location = New System.Drawing.Point(1016, 1150)
        Me.DetailPanel2.Name = "DetailPanel2"
        Me.DetailPanel2.Size = New System.Drawing.Size(160, 40)
        Me.DetailPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.DetailPanel2)
        '
        ' ExemptPanel
        '
        Me.ExemptPanel.Location = New System.Drawing.Point(1184, 1150)
        Me.ExemptPanel.Name = "ExemptPanel"
        Me.ExemptPanel.Size = New System.Drawing.Size(160, 40)
        Me.ExemptPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ExemptPanel)
        '
        ' ExtraOptionsBox
        '
        Me.ExtraOptionsBox.Location = New System.Drawing.Point(8, 1198)
        Me.ExtraOptionsBox.Name = "ExtraOptionsBox"
        Me.ExtraOptionsBox.Size = New System.Drawing.Size(160, 40)
        Me.ExtraOptionsBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ExtraOptionsBox)
        '
        ' FooterPanel2
        '
        Me.FooterPanel2.Location = New System.Drawing.Point(176, 1198)
        Me.FooterPanel2.Name = "FooterPanel2"
        Me.FooterPanel2.Size = New System.Drawing.Size(160, 40)
        Me.FooterPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.FooterPanel2)
        '
        ' GridPanel
        '
        Me.GridPanel.Location = New System.Drawing.Point(344, 1198)
        Me.GridPanel.Name = "GridPanel"
        Me.GridPanel.Size = New System.Drawing.Size(160, 40)
        Me.GridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.GridPanel)
        '
        ' ListPanel
        '
        Me.ListPanel.Location = New System.Drawing.Point(512, 1198)
        Me.ListPanel.Name = "ListPanel"
        Me.ListPanel.Size = New System.Drawing.Size(160, 40)
        Me.ListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ListPanel)
        '
        ' PanelSection2
        '
        Me.PanelSection2.Location = New System.Drawing.Point(680, 1198)
        Me.PanelSection2.Name = "PanelSection2"
        Me.PanelSection2.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection2)
        '
        ' PanelSection3
        '
        Me.PanelSection3.Location = New System.Drawing.Point(848, 1198)
        Me.PanelSection3.Name = "PanelSection3"
        Me.PanelSection3.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection3)
        '
        ' PanelSection4
        '
        Me.PanelSection4.Location = New System.Drawing.Point(1016, 1198)
        Me.PanelSection4.Name = "PanelSection4"
        Me.PanelSection4.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection4)
        '
        ' PanelSection5
        '
        Me.PanelSection5.Location = New System.Drawing.Point(1184, 1198)
        Me.PanelSection5.Name = "PanelSection5"
        Me.PanelSection5.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection5)
        '
        ' PanelSection6
        '
        Me.PanelSection6.Location = New System.Drawing.Point(8, 1246)
        Me.PanelSection6.Name = "PanelSection6"
        Me.PanelSection6.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection6)
        '
        ' PanelSection7
        '
        Me.PanelSection7.Location = New System.Drawing.Point(176, 1246)
        Me.PanelSection7.Name = "PanelSection7"
        Me.PanelSection7.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection7)
        '
        ' PanelSection8
        '
        Me.PanelSection8.Location = New System.Drawing.Point(344, 1246)
        Me.PanelSection8.Name = "PanelSection8"
        Me.PanelSection8.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection8)
        '
        ' PanelSection9
        '
        Me.PanelSection9.Location = New System.Drawing.Point(512, 1246)
        Me.PanelSection9.Name = "PanelSection9"
        Me.PanelSection9.Size = New System.Drawing.Size(160, 40)
        Me.PanelSection9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelSection9)
        '
        ' QuotaPanel
        '
        Me.QuotaPanel.Location = New System.Drawing.Point(680, 1246)
        Me.QuotaPanel.Name = "QuotaPanel"
        Me.QuotaPanel.Size = New System.Drawing.Size(160, 40)
        Me.QuotaPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.QuotaPanel)
        '
        ' RightPanel
        '
        Me.RightPanel.Location = New System.Drawing.Point(848, 1246)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(160, 40)
        Me.RightPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.RightPanel)
        '
        ' TopPanel
        '
        Me.TopPanel.Location = New System.Drawing.Point(1016, 1246)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(160, 40)
        Me.TopPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.TopPanel)
        '
        ' Frm_0_0_2_대리점관리_2025_07
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1380, 900)
        Me.Name = "Frm_0_0_2_대리점관리_2025_07"
        Me.Text = "대리점관리"
        '
        ' The handlers its files hold for these controls
        '
        AddHandler Me.Load, AddressOf OnLoadRequested
        AddHandler dbg대리점관리.CellMouseClick, AddressOf OnGridCellClick
        AddHandler dbg대리점관리.CellPainting, AddressOf OnGridCellPainting
        AddHandler dbg대리점관리.ColumnWidthChanged, AddressOf OnColumnWidthChanged
        AddHandler txt검색내용.KeyDown, AddressOf OnSearchKeyDown
        AddHandler btn검색.Click, AddressOf OnLoadButtonClick
        AddHandler msk계약종료일자.Enter, AddressOf OnFirstMaskedBoxEnter
        AddHandler msk계약종료일자.MaskInputRejected, AddressOf OnFirstMaskRejected
        AddHandler msk등록일자.Enter, AddressOf OnSecondMaskedBoxEnter
        AddHandler msk등록일자.MaskInputRejected, AddressOf OnSecondMaskRejected
        AddHandler PeriodComboBox.TextChanged, AddressOf UpdateControlVisibility
        AddHandler RateInput.KeyDown, AddressOf OnAmountKeyDown
        AddHandler TV__총판지사_대리점.AfterSelect, AddressOf OnTreeNodeSelected
        AddHandler DBG_총판지사등록테이블.CellContentClick, AddressOf Grid_CellContentClick
        AddHandler DBG_총판지사등록테이블.CellValueChanged, AddressOf OnGridCellValueChanged
        AddHandler btn종료.Click, AddressOf OnCloseClick
        AddHandler but신규.Click, AddressOf OnClearInputClick
        AddHandler btn_대리점명.Click, AddressOf RenameDealer
        AddHandler Btn_사업자번호_변경저장.Click, AddressOf OnSaveClick
        AddHandler btn변경저장.Click, AddressOf RestoreDealerSelection
        AddHandler DBG_총판지사등록테이블.CellClick, AddressOf OnDealerGridCellClick
        AddHandler TextBox1.KeyDown, AddressOf OnPartOneKeyDown
        AddHandler TextBox2.KeyDown, AddressOf OnPartTwoKeyDown
        AddHandler TextBox3.KeyDown, AddressOf OnPartThreeKeyDown
        AddHandler TextBox5.KeyDown, AddressOf OnPartFourKeyDown
        AddHandler TextBox4.KeyDown, AddressOf OnPartFiveKeyDown
        AddHandler CHK밴사용.Click, AddressOf OnFirstFlagToggled
        AddHandler DirectTradeCheckBox.Click, AddressOf OnSecondFlagToggled
        AddHandler OtherAmountInput.KeyUp, AddressOf OnAmountKeyUp
        AddHandler ReceivablesInput.KeyUp, AddressOf OnDiscountKeyUp
        AddHandler PerformanceInput.KeyUp, AddressOf OnQuantityKeyUp
        AddHandler SecondComboBox.TextChanged, AddressOf OnOptionChanged
        AddHandler ActiveCheckBox.Click, AddressOf ConfirmVirtualAccountUncheck
        AddHandler btn_부가세적립_적용.Click, AddressOf OnVatAccrualRequested
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace

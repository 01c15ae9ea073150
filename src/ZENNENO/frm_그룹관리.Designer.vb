Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_그룹관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MemoTextBox = New System.Windows.Forms.TextBox()
        Me.GroupDataGrid = New System.Windows.Forms.DataGridView()
        Me.MobileTextBox = New System.Windows.Forms.TextBox()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.GroupNameTextBox = New System.Windows.Forms.TextBox()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.AgencyComboBox = New System.Windows.Forms.ComboBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.RegistrationDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DefaultAgencyComboBox = New System.Windows.Forms.ComboBox()
        Me.DealerButton = New System.Windows.Forms.Button()
        Me.GroupNameCaptionLabel = New System.Windows.Forms.Label()
        Me.MobileCaptionLabel = New System.Windows.Forms.Label()
        Me.PhoneCaptionLabel = New System.Windows.Forms.Label()
        Me.IdCaptionLabel = New System.Windows.Forms.Label()
        Me.PasswordCaptionLabel = New System.Windows.Forms.Label()
        Me.RegistrationDateCaptionLabel = New System.Windows.Forms.Label()
        Me.MemoCaptionLabel = New System.Windows.Forms.Label()
        Me.AdminInfoCaptionLabel = New System.Windows.Forms.Label()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.SaveChangesButton = New System.Windows.Forms.Button()
        Me.ExcelExportButton = New System.Windows.Forms.Button()
        Me.NewEntryButton = New System.Windows.Forms.Button()
        Me.LookupItemComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.AgencyGroupComboBox = New System.Windows.Forms.ComboBox()
        Me.FortySeventhCaptionLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        CType(Me.GroupDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MemoTextBox
        '
        Me.MemoTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MemoTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MemoTextBox.Location = New System.Drawing.Point(71, 91)
        Me.MemoTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoTextBox.Name = "txt메모"
        Me.MemoTextBox.Size = New System.Drawing.Size(606, 23)
        Me.MemoTextBox.TabIndex = 10
        '
        'GroupDataGrid
        '
        Me.GroupDataGrid.AllowDrop = True
        Me.GroupDataGrid.AllowUserToAddRows = False
        Me.GroupDataGrid.AllowUserToOrderColumns = True
        Me.GroupDataGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GroupDataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GroupDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupDataGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GroupDataGrid.ColumnHeadersHeight = 28
        Me.GroupDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GroupDataGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.GroupDataGrid.GridColor = System.Drawing.Color.LightGray
        Me.GroupDataGrid.Location = New System.Drawing.Point(3, 242)
        Me.GroupDataGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupDataGrid.Name = "dbg그룹관리"
        Me.GroupDataGrid.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupDataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GroupDataGrid.RowHeadersVisible = False
        Me.GroupDataGrid.RowTemplate.Height = 23
        Me.GroupDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GroupDataGrid.Size = New System.Drawing.Size(887, 361)
        Me.GroupDataGrid.TabIndex = 167
        '
        'MobileTextBox
        '
        Me.MobileTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MobileTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MobileTextBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.MobileTextBox.Location = New System.Drawing.Point(535, 34)
        Me.MobileTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MobileTextBox.Name = "txt휴대전화"
        Me.MobileTextBox.Size = New System.Drawing.Size(142, 23)
        Me.MobileTextBox.TabIndex = 2
        '
        'PhoneTextBox
        '
        Me.PhoneTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PhoneTextBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.PhoneTextBox.Location = New System.Drawing.Point(878, 520)
        Me.PhoneTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PhoneTextBox.Name = "txt전화"
        Me.PhoneTextBox.Size = New System.Drawing.Size(124, 23)
        Me.PhoneTextBox.TabIndex = 3
        Me.PhoneTextBox.Visible = False
        '
        'GroupNameTextBox
        '
        Me.GroupNameTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GroupNameTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupNameTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GroupNameTextBox.Location = New System.Drawing.Point(303, 34)
        Me.GroupNameTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupNameTextBox.Name = "txt_그룹성명"
        Me.GroupNameTextBox.Size = New System.Drawing.Size(149, 23)
        Me.GroupNameTextBox.TabIndex = 1
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.White
        Me.ConfirmButton.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ConfirmButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(687, 582)
        Me.ConfirmButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ConfirmButton.Name = "Button9"
        Me.ConfirmButton.Size = New System.Drawing.Size(68, 25)
        Me.ConfirmButton.TabIndex = 163
        Me.ConfirmButton.Text = "시작META"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        Me.ConfirmButton.Visible = False
        '
        'IdTextBox
        '
        Me.IdTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.IdTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IdTextBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.IdTextBox.Location = New System.Drawing.Point(71, 63)
        Me.IdTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IdTextBox.Name = "txtID"
        Me.IdTextBox.Size = New System.Drawing.Size(149, 23)
        Me.IdTextBox.TabIndex = 4
        '
        'AgencyComboBox
        '
        Me.AgencyComboBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyComboBox.FormattingEnabled = True
        Me.AgencyComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.AgencyComboBox.Location = New System.Drawing.Point(753, 586)
        Me.AgencyComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AgencyComboBox.Name = "cmb대리점"
        Me.AgencyComboBox.Size = New System.Drawing.Size(137, 21)
        Me.AgencyComboBox.TabIndex = 6
        Me.AgencyComboBox.Visible = False
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PasswordTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PasswordTextBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.PasswordTextBox.Location = New System.Drawing.Point(303, 63)
        Me.PasswordTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PasswordTextBox.Name = "txt비밀번호"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(149, 23)
        Me.PasswordTextBox.TabIndex = 5
        '
        'RegistrationDateBox
        '
        Me.RegistrationDateBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RegistrationDateBox.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.RegistrationDateBox.Location = New System.Drawing.Point(535, 63)
        Me.RegistrationDateBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RegistrationDateBox.Mask = "0000-00-00"
        Me.RegistrationDateBox.Name = "msk등록일자"
        Me.RegistrationDateBox.Size = New System.Drawing.Size(142, 23)
        Me.RegistrationDateBox.TabIndex = 6
        '
        'DefaultAgencyComboBox
        '
        Me.DefaultAgencyComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DefaultAgencyComboBox.Enabled = False
        Me.DefaultAgencyComboBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DefaultAgencyComboBox.FormattingEnabled = True
        Me.DefaultAgencyComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DefaultAgencyComboBox.Location = New System.Drawing.Point(236, 7)
        Me.DefaultAgencyComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DefaultAgencyComboBox.Name = "cmb기본대리점명"
        Me.DefaultAgencyComboBox.Size = New System.Drawing.Size(441, 21)
        Me.DefaultAgencyComboBox.TabIndex = 213
        '
        'DealerButton
        '
        Me.DealerButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DealerButton.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DealerButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DealerButton.Location = New System.Drawing.Point(2, 5)
        Me.DealerButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DealerButton.Name = "Button16"
        Me.DealerButton.Size = New System.Drawing.Size(218, 25)
        Me.DealerButton.TabIndex = 214
        Me.DealerButton.Text = "대리점"
        Me.DealerButton.UseVisualStyleBackColor = False
        '
        'GroupNameCaptionLabel
        '
        Me.GroupNameCaptionLabel.BackColor = System.Drawing.Color.White
        Me.GroupNameCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupNameCaptionLabel.Location = New System.Drawing.Point(236, 34)
        Me.GroupNameCaptionLabel.Name = "Label1"
        Me.GroupNameCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.GroupNameCaptionLabel.TabIndex = 217
        Me.GroupNameCaptionLabel.Text = "그룹성명"
        Me.GroupNameCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MobileCaptionLabel
        '
        Me.MobileCaptionLabel.BackColor = System.Drawing.Color.White
        Me.MobileCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MobileCaptionLabel.Location = New System.Drawing.Point(468, 34)
        Me.MobileCaptionLabel.Name = "Label2"
        Me.MobileCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.MobileCaptionLabel.TabIndex = 217
        Me.MobileCaptionLabel.Text = "휴대전화"
        Me.MobileCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhoneCaptionLabel
        '
        Me.PhoneCaptionLabel.BackColor = System.Drawing.Color.White
        Me.PhoneCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PhoneCaptionLabel.Location = New System.Drawing.Point(811, 520)
        Me.PhoneCaptionLabel.Name = "Label3"
        Me.PhoneCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.PhoneCaptionLabel.TabIndex = 217
        Me.PhoneCaptionLabel.Text = "전화"
        Me.PhoneCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PhoneCaptionLabel.Visible = False
        '
        'IdCaptionLabel
        '
        Me.IdCaptionLabel.BackColor = System.Drawing.Color.White
        Me.IdCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IdCaptionLabel.Location = New System.Drawing.Point(4, 63)
        Me.IdCaptionLabel.Name = "Label4"
        Me.IdCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.IdCaptionLabel.TabIndex = 217
        Me.IdCaptionLabel.Text = "ID"
        Me.IdCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PasswordCaptionLabel
        '
        Me.PasswordCaptionLabel.BackColor = System.Drawing.Color.White
        Me.PasswordCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PasswordCaptionLabel.Location = New System.Drawing.Point(236, 63)
        Me.PasswordCaptionLabel.Name = "Label5"
        Me.PasswordCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.PasswordCaptionLabel.TabIndex = 217
        Me.PasswordCaptionLabel.Text = "비밀번호"
        Me.PasswordCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RegistrationDateCaptionLabel
        '
        Me.RegistrationDateCaptionLabel.BackColor = System.Drawing.Color.White
        Me.RegistrationDateCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RegistrationDateCaptionLabel.Location = New System.Drawing.Point(468, 63)
        Me.RegistrationDateCaptionLabel.Name = "Label6"
        Me.RegistrationDateCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.RegistrationDateCaptionLabel.TabIndex = 217
        Me.RegistrationDateCaptionLabel.Text = "등록일자"
        Me.RegistrationDateCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MemoCaptionLabel
        '
        Me.MemoCaptionLabel.BackColor = System.Drawing.Color.White
        Me.MemoCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MemoCaptionLabel.Location = New System.Drawing.Point(4, 91)
        Me.MemoCaptionLabel.Name = "Label10"
        Me.MemoCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.MemoCaptionLabel.TabIndex = 217
        Me.MemoCaptionLabel.Text = "메모"
        Me.MemoCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AdminInfoCaptionLabel
        '
        Me.AdminInfoCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AdminInfoCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AdminInfoCaptionLabel.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AdminInfoCaptionLabel.Location = New System.Drawing.Point(3, 78)
        Me.AdminInfoCaptionLabel.Name = "Label19"
        Me.AdminInfoCaptionLabel.Size = New System.Drawing.Size(887, 32)
        Me.AdminInfoCaptionLabel.TabIndex = 351
        Me.AdminInfoCaptionLabel.Text = "관리자 정보"
        Me.AdminInfoCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.Transparent
        Me.DeleteButton.BackgroundImage = My.Resources.Resources.삭제하기4
        Me.DeleteButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DeleteButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!)
        Me.DeleteButton.Location = New System.Drawing.Point(181, 4)
        Me.DeleteButton.Name = "btn삭제"
        Me.DeleteButton.Size = New System.Drawing.Size(78, 70)
        Me.DeleteButton.TabIndex = 356
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = "삭제"
        Me.DeleteButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DeleteButton.UseCompatibleTextRendering = True
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'SaveChangesButton
        '
        Me.SaveChangesButton.BackColor = System.Drawing.Color.Transparent
        Me.SaveChangesButton.BackgroundImage = My.Resources.Resources.저장하기
        Me.SaveChangesButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SaveChangesButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!)
        Me.SaveChangesButton.Location = New System.Drawing.Point(92, 4)
        Me.SaveChangesButton.Name = "btn변경저장"
        Me.SaveChangesButton.Size = New System.Drawing.Size(78, 70)
        Me.SaveChangesButton.TabIndex = 353
        Me.SaveChangesButton.TabStop = False
        Me.SaveChangesButton.Text = "저장"
        Me.SaveChangesButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveChangesButton.UseCompatibleTextRendering = True
        Me.SaveChangesButton.UseVisualStyleBackColor = False
        '
        'ExcelExportButton
        '
        Me.ExcelExportButton.BackColor = System.Drawing.Color.Transparent
        Me.ExcelExportButton.BackgroundImage = My.Resources.Resources.엑셀전송
        Me.ExcelExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExcelExportButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!)
        Me.ExcelExportButton.Location = New System.Drawing.Point(270, 4)
        Me.ExcelExportButton.Name = "btnexcel"
        Me.ExcelExportButton.Size = New System.Drawing.Size(78, 70)
        Me.ExcelExportButton.TabIndex = 357
        Me.ExcelExportButton.TabStop = False
        Me.ExcelExportButton.Text = "엑셀출력"
        Me.ExcelExportButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExcelExportButton.UseCompatibleTextRendering = True
        Me.ExcelExportButton.UseVisualStyleBackColor = False
        '
        'NewEntryButton
        '
        Me.NewEntryButton.BackColor = System.Drawing.Color.Transparent
        Me.NewEntryButton.BackgroundImage = My.Resources.Resources.신규입력1
        Me.NewEntryButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.NewEntryButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NewEntryButton.Location = New System.Drawing.Point(3, 4)
        Me.NewEntryButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NewEntryButton.Name = "but신규"
        Me.NewEntryButton.Size = New System.Drawing.Size(78, 70)
        Me.NewEntryButton.TabIndex = 354
        Me.NewEntryButton.TabStop = False
        Me.NewEntryButton.Text = "신규"
        Me.NewEntryButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.NewEntryButton.UseCompatibleTextRendering = True
        Me.NewEntryButton.UseVisualStyleBackColor = False
        '
        'LookupItemComboBox
        '
        Me.LookupItemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LookupItemComboBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LookupItemComboBox.FormattingEnabled = True
        Me.LookupItemComboBox.Location = New System.Drawing.Point(446, 27)
        Me.LookupItemComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookupItemComboBox.Name = "조회항목"
        Me.LookupItemComboBox.Size = New System.Drawing.Size(125, 23)
        Me.LookupItemComboBox.TabIndex = 358
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(786, 23)
        Me.SearchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchButton.Name = "btn검색"
        Me.SearchButton.Size = New System.Drawing.Size(81, 29)
        Me.SearchButton.TabIndex = 359
        Me.SearchButton.Text = "검색(엔터)"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.SearchTextBox.Location = New System.Drawing.Point(575, 27)
        Me.SearchTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchTextBox.Name = "txt검색내용"
        Me.SearchTextBox.Size = New System.Drawing.Size(203, 22)
        Me.SearchTextBox.TabIndex = 360
        '
        'DetailPanel
        '
        Me.DetailPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DetailPanel.Controls.Add(Me.AgencyGroupComboBox)
        Me.DetailPanel.Controls.Add(Me.FortySeventhCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.GroupNameTextBox)
        Me.DetailPanel.Controls.Add(Me.IdTextBox)
        Me.DetailPanel.Controls.Add(Me.PasswordTextBox)
        Me.DetailPanel.Controls.Add(Me.MobileTextBox)
        Me.DetailPanel.Controls.Add(Me.MemoTextBox)
        Me.DetailPanel.Controls.Add(Me.RegistrationDateBox)
        Me.DetailPanel.Controls.Add(Me.DealerButton)
        Me.DetailPanel.Controls.Add(Me.DefaultAgencyComboBox)
        Me.DetailPanel.Controls.Add(Me.GroupNameCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.IdCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.MemoCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.MobileCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.PasswordCaptionLabel)
        Me.DetailPanel.Controls.Add(Me.RegistrationDateCaptionLabel)
        Me.DetailPanel.Location = New System.Drawing.Point(4, 109)
        Me.DetailPanel.Name = "Panel1"
        Me.DetailPanel.Size = New System.Drawing.Size(886, 126)
        Me.DetailPanel.TabIndex = 361
        '
        'AgencyGroupComboBox
        '
        Me.AgencyGroupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgencyGroupComboBox.FormattingEnabled = True
        Me.AgencyGroupComboBox.Items.AddRange(New Object() {"", "", "", "", ""})
        Me.AgencyGroupComboBox.Location = New System.Drawing.Point(72, 37)
        Me.AgencyGroupComboBox.Name = "cmb_대리점_그룹"
        Me.AgencyGroupComboBox.Size = New System.Drawing.Size(148, 20)
        Me.AgencyGroupComboBox.TabIndex = 344
        '
        'FortySeventhCaptionLabel
        '
        Me.FortySeventhCaptionLabel.BackColor = System.Drawing.Color.White
        Me.FortySeventhCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FortySeventhCaptionLabel.Location = New System.Drawing.Point(4, 35)
        Me.FortySeventhCaptionLabel.Name = "Label47"
        Me.FortySeventhCaptionLabel.Size = New System.Drawing.Size(67, 23)
        Me.FortySeventhCaptionLabel.TabIndex = 345
        Me.FortySeventhCaptionLabel.Text = ""
        Me.FortySeventhCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.Transparent
        Me.ExitButton.BackgroundImage = My.Resources.Resources.종료1
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!)
        Me.ExitButton.Location = New System.Drawing.Point(359, 4)
        Me.ExitButton.Name = "btn종료"
        Me.ExitButton.Size = New System.Drawing.Size(78, 70)
        Me.ExitButton.TabIndex = 363
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "종료"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitButton.UseCompatibleTextRendering = True
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'frm_그룹관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(895, 607)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.LookupItemComboBox)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.SearchTextBox)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SaveChangesButton)
        Me.Controls.Add(Me.ExcelExportButton)
        Me.Controls.Add(Me.NewEntryButton)
        Me.Controls.Add(Me.AdminInfoCaptionLabel)
        Me.Controls.Add(Me.PhoneCaptionLabel)
        Me.Controls.Add(Me.AgencyComboBox)
        Me.Controls.Add(Me.GroupDataGrid)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.PhoneTextBox)
        Me.Controls.Add(Me.DetailPanel)
        Me.KeyPreview = True
        Me.Name = "frm_그룹관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_그룹관리"
        CType(Me.GroupDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegistrationDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DefaultAgencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DealerButton As System.Windows.Forms.Button
    Friend WithEvents GroupNameCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents MobileCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents IdCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents RegistrationDateCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents MemoCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents AdminInfoCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents SaveChangesButton As System.Windows.Forms.Button
    Friend WithEvents ExcelExportButton As System.Windows.Forms.Button
    Friend WithEvents NewEntryButton As System.Windows.Forms.Button
    Friend WithEvents LookupItemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AgencyGroupComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FortySeventhCaptionLabel As System.Windows.Forms.Label
End Class
End Namespace

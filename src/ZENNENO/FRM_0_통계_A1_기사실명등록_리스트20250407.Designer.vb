Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_통계_A1_기사실명등록_리스트20250407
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.AgencyGrid = New System.Windows.Forms.DataGridView()
        Me.ServerGrid = New System.Windows.Forms.DataGridView()
        Me.ServerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SavingsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.AgencyTotalExcelButton = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DateRangeLabel = New System.Windows.Forms.Label()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DriverTotalExcelButton = New System.Windows.Forms.Button()
        Me.SearchAllButton = New System.Windows.Forms.Button()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.StatisticsTab = New System.Windows.Forms.TabPage()
        Me.DriverDeliveryGrid = New System.Windows.Forms.DataGridView()
        Me.DriverDetailGrid = New System.Windows.Forms.DataGridView()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.DriverTab = New System.Windows.Forms.TabPage()
        Me.AllServersButton = New System.Windows.Forms.Button()
        Me.CourierStatsGrid = New System.Windows.Forms.DataGridView()
        Me.DriverDetailExportButton = New System.Windows.Forms.Button()
        Me.DriverDetailSearchButton = New System.Windows.Forms.Button()
        Me.DailyCountTab = New System.Windows.Forms.TabPage()
        Me.DailyCountButton = New System.Windows.Forms.Button()
        Me.DailyCountGrid = New System.Windows.Forms.DataGridView()
        Me.InsuranceTab = New System.Windows.Forms.TabPage()
        Me.BaseRangeInput = New NumberInputControl.NumberInput()
        Me.BaseRangeLabel = New System.Windows.Forms.Label()
        Me.RunSearchButton = New System.Windows.Forms.Button()
        Me.FullListExcelButton = New System.Windows.Forms.Button()
        Me.InsuranceListGrid = New System.Windows.Forms.DataGridView()
        Me.TabIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.DriverDeliveryExcelButton = New System.Windows.Forms.Button()
        Me.DriverDeliveryAllExcelButton = New System.Windows.Forms.Button()
        CType(Me.AgencyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.StatisticsTab.SuspendLayout()
        CType(Me.DriverDeliveryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DriverTab.SuspendLayout()
        CType(Me.CourierStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DailyCountTab.SuspendLayout()
        CType(Me.DailyCountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InsuranceTab.SuspendLayout()
        CType(Me.InsuranceListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AgencyGrid
        '
        Me.AgencyGrid.AllowUserToAddRows = False
        Me.AgencyGrid.AllowUserToResizeColumns = False
        Me.AgencyGrid.AllowUserToResizeRows = False
        Me.AgencyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AgencyGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AgencyGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AgencyGrid.ColumnHeadersHeight = 32
        Me.AgencyGrid.Location = New System.Drawing.Point(253, 40)
        Me.AgencyGrid.MultiSelect = False
        Me.AgencyGrid.Name = "DBG_대리점명"
        Me.AgencyGrid.ReadOnly = True
        Me.AgencyGrid.RowHeadersVisible = False
        Me.AgencyGrid.RowTemplate.Height = 23
        Me.AgencyGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AgencyGrid.Size = New System.Drawing.Size(326, 806)
        Me.AgencyGrid.TabIndex = 428
        '
        'ServerGrid
        '
        Me.ServerGrid.AllowUserToAddRows = False
        Me.ServerGrid.AllowUserToResizeColumns = False
        Me.ServerGrid.AllowUserToResizeRows = False
        Me.ServerGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ServerGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ServerGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ServerGrid.ColumnHeadersHeight = 32
        Me.ServerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServerNameColumn, Me.SavingsColumn})
        Me.ServerGrid.Location = New System.Drawing.Point(8, 40)
        Me.ServerGrid.MultiSelect = False
        Me.ServerGrid.Name = "DBG_서버명"
        Me.ServerGrid.ReadOnly = True
        Me.ServerGrid.RowHeadersVisible = False
        Me.ServerGrid.RowTemplate.Height = 23
        Me.ServerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ServerGrid.Size = New System.Drawing.Size(239, 807)
        Me.ServerGrid.TabIndex = 427
        '
        'ServerNameColumn
        '
        Me.ServerNameColumn.HeaderText = "서버명"
        Me.ServerNameColumn.Name = "서버명"
        Me.ServerNameColumn.ReadOnly = True
        Me.ServerNameColumn.Width = 130
        '
        'SavingsColumn
        '
        Me.SavingsColumn.HeaderText = "금액"
        Me.SavingsColumn.Name = "S_적립금액"
        Me.SavingsColumn.ReadOnly = True
        '
        'TitleLabel
        '
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(9, 9)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(83, 26)
        Me.TitleLabel.TabIndex = 441
        Me.TitleLabel.Text = "대리점별"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyTotalExcelButton
        '
        Me.AgencyTotalExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyTotalExcelButton.Location = New System.Drawing.Point(708, 10)
        Me.AgencyTotalExcelButton.Name = "Btn_대리점합계액셀"
        Me.AgencyTotalExcelButton.Size = New System.Drawing.Size(126, 24)
        Me.AgencyTotalExcelButton.TabIndex = 440
        Me.AgencyTotalExcelButton.Text = "전체_리스트 엑셀"
        Me.AgencyTotalExcelButton.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(196, 8)
        Me.SearchButton.Name = "Btn_검색"
        Me.SearchButton.Size = New System.Drawing.Size(90, 27)
        Me.SearchButton.TabIndex = 439
        Me.SearchButton.Text = "서버별 검색"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'StartDateBox
        '
        Me.StartDateBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateBox.Location = New System.Drawing.Point(95, 9)
        Me.StartDateBox.Mask = "####/##/##"
        Me.StartDateBox.Name = "msk검색시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateBox.TabIndex = 436
        '
        'DateRangeLabel
        '
        Me.DateRangeLabel.AutoSize = True
        Me.DateRangeLabel.Location = New System.Drawing.Point(119, 156)
        Me.DateRangeLabel.Name = "Label7"
        Me.DateRangeLabel.Size = New System.Drawing.Size(29, 12)
        Me.DateRangeLabel.TabIndex = 438
        Me.DateRangeLabel.Text = "금액"
        Me.DateRangeLabel.Visible = False
        '
        'EndDateBox
        '
        Me.EndDateBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateBox.Location = New System.Drawing.Point(151, 150)
        Me.EndDateBox.Mask = "####/##/##"
        Me.EndDateBox.Name = "msk검색종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateBox.TabIndex = 437
        Me.EndDateBox.Visible = False
        '
        'DriverTotalExcelButton
        '
        Me.DriverTotalExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverTotalExcelButton.Location = New System.Drawing.Point(841, 9)
        Me.DriverTotalExcelButton.Name = "Btn_기사합계액셀"
        Me.DriverTotalExcelButton.Size = New System.Drawing.Size(126, 24)
        Me.DriverTotalExcelButton.TabIndex = 440
        Me.DriverTotalExcelButton.Text = "전체 기사_리스트"
        Me.DriverTotalExcelButton.UseVisualStyleBackColor = False
        '
        'SearchAllButton
        '
        Me.SearchAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.SearchAllButton.Location = New System.Drawing.Point(586, 8)
        Me.SearchAllButton.Name = "Btn_전체검색"
        Me.SearchAllButton.Size = New System.Drawing.Size(116, 27)
        Me.SearchAllButton.TabIndex = 439
        Me.SearchAllButton.Text = "전체 실행 검색"
        Me.SearchAllButton.UseVisualStyleBackColor = False
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.StatisticsTab)
        Me.MainTabs.Controls.Add(Me.DriverTab)
        Me.MainTabs.Controls.Add(Me.DailyCountTab)
        Me.MainTabs.Controls.Add(Me.InsuranceTab)
        Me.MainTabs.ImageList = Me.TabIcons
        Me.MainTabs.Location = New System.Drawing.Point(583, 40)
        Me.MainTabs.Name = "TAB_기사별_내역보기"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(919, 816)
        Me.MainTabs.TabIndex = 445
        '
        'StatisticsTab
        '
        Me.StatisticsTab.Controls.Add(Me.DateRangeLabel)
        Me.StatisticsTab.Controls.Add(Me.EndDateBox)
        Me.StatisticsTab.Controls.Add(Me.DriverDeliveryGrid)
        Me.StatisticsTab.Controls.Add(Me.DriverDetailGrid)
        Me.StatisticsTab.Controls.Add(Me.DriverGrid)
        Me.StatisticsTab.Location = New System.Drawing.Point(4, 39)
        Me.StatisticsTab.Name = "TabPage1"
        Me.StatisticsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.StatisticsTab.Size = New System.Drawing.Size(911, 773)
        Me.StatisticsTab.TabIndex = 0
        Me.StatisticsTab.Text = "통계조회"
        Me.StatisticsTab.UseVisualStyleBackColor = True
        '
        'DriverDeliveryGrid
        '
        Me.DriverDeliveryGrid.AllowUserToAddRows = False
        Me.DriverDeliveryGrid.AllowUserToDeleteRows = False
        Me.DriverDeliveryGrid.AllowUserToResizeRows = False
        Me.DriverDeliveryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverDeliveryGrid.BackgroundColor = System.Drawing.Color.White
        Me.DriverDeliveryGrid.ColumnHeadersHeight = 28
        Me.DriverDeliveryGrid.Location = New System.Drawing.Point(8, 563)
        Me.DriverDeliveryGrid.Name = "DBG_기사배달내역보기"
        Me.DriverDeliveryGrid.ReadOnly = True
        Me.DriverDeliveryGrid.RowHeadersVisible = False
        Me.DriverDeliveryGrid.RowTemplate.Height = 23
        Me.DriverDeliveryGrid.Size = New System.Drawing.Size(896, 204)
        Me.DriverDeliveryGrid.TabIndex = 447
        '
        'DriverDetailGrid
        '
        Me.DriverDetailGrid.AllowUserToAddRows = False
        Me.DriverDetailGrid.AllowUserToDeleteRows = False
        Me.DriverDetailGrid.AllowUserToResizeRows = False
        Me.DriverDetailGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverDetailGrid.BackgroundColor = System.Drawing.Color.White
        Me.DriverDetailGrid.ColumnHeadersHeight = 28
        Me.DriverDetailGrid.Location = New System.Drawing.Point(8, 373)
        Me.DriverDetailGrid.Name = "DBG_기사_상세내역"
        Me.DriverDetailGrid.ReadOnly = True
        Me.DriverDetailGrid.RowHeadersVisible = False
        Me.DriverDetailGrid.RowTemplate.Height = 23
        Me.DriverDetailGrid.Size = New System.Drawing.Size(896, 184)
        Me.DriverDetailGrid.TabIndex = 447
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToDeleteRows = False
        Me.DriverGrid.AllowUserToResizeRows = False
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        Me.DriverGrid.ColumnHeadersHeight = 28
        Me.DriverGrid.Location = New System.Drawing.Point(7, 7)
        Me.DriverGrid.Name = "DBG_기사리스트"
        Me.DriverGrid.ReadOnly = True
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(898, 363)
        Me.DriverGrid.TabIndex = 444
        '
        'DriverTab
        '
        Me.DriverTab.Controls.Add(Me.AllServersButton)
        Me.DriverTab.Controls.Add(Me.CourierStatsGrid)
        Me.DriverTab.Controls.Add(Me.DriverDetailExportButton)
        Me.DriverTab.Controls.Add(Me.DriverDetailSearchButton)
        Me.DriverTab.Location = New System.Drawing.Point(4, 39)
        Me.DriverTab.Name = "TabPage2"
        Me.DriverTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DriverTab.Size = New System.Drawing.Size(911, 773)
        Me.DriverTab.TabIndex = 1
        Me.DriverTab.Text = "배달건수"
        Me.DriverTab.UseVisualStyleBackColor = True
        '
        'AllServersButton
        '
        Me.AllServersButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AllServersButton.Location = New System.Drawing.Point(266, 8)
        Me.AllServersButton.Name = "Btn_서버전체내역"
        Me.AllServersButton.Size = New System.Drawing.Size(114, 34)
        Me.AllServersButton.TabIndex = 430
        Me.AllServersButton.Text = "서버_전체내역"
        Me.AllServersButton.UseVisualStyleBackColor = False
        '
        'CourierStatsGrid
        '
        Me.CourierStatsGrid.AllowUserToAddRows = False
        Me.CourierStatsGrid.AllowUserToResizeRows = False
        Me.CourierStatsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CourierStatsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CourierStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.CourierStatsGrid.ColumnHeadersHeight = 32
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CourierStatsGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.CourierStatsGrid.Location = New System.Drawing.Point(5, 48)
        Me.CourierStatsGrid.MultiSelect = False
        Me.CourierStatsGrid.Name = "DBG_배달원_통계"
        Me.CourierStatsGrid.ReadOnly = True
        Me.CourierStatsGrid.RowHeadersVisible = False
        Me.CourierStatsGrid.RowTemplate.Height = 23
        Me.CourierStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CourierStatsGrid.Size = New System.Drawing.Size(900, 719)
        Me.CourierStatsGrid.TabIndex = 429
        '
        'DriverDetailExportButton
        '
        Me.DriverDetailExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DriverDetailExportButton.Location = New System.Drawing.Point(522, 9)
        Me.DriverDetailExportButton.Name = "Btn_기사내역엑셀전송"
        Me.DriverDetailExportButton.Size = New System.Drawing.Size(113, 31)
        Me.DriverDetailExportButton.TabIndex = 1
        Me.DriverDetailExportButton.Text = "기사내역_엑셀전송"
        Me.DriverDetailExportButton.UseVisualStyleBackColor = False
        '
        'DriverDetailSearchButton
        '
        Me.DriverDetailSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverDetailSearchButton.Location = New System.Drawing.Point(9, 6)
        Me.DriverDetailSearchButton.Name = "색Btn_기사내역검"
        Me.DriverDetailSearchButton.Size = New System.Drawing.Size(114, 34)
        Me.DriverDetailSearchButton.TabIndex = 0
        Me.DriverDetailSearchButton.Text = ""
        Me.DriverDetailSearchButton.UseVisualStyleBackColor = False
        '
        'DailyCountTab
        '
        Me.DailyCountTab.Controls.Add(Me.DailyCountButton)
        Me.DailyCountTab.Controls.Add(Me.DailyCountGrid)
        Me.DailyCountTab.Location = New System.Drawing.Point(4, 39)
        Me.DailyCountTab.Name = "TabPage3"
        Me.DailyCountTab.Size = New System.Drawing.Size(911, 773)
        Me.DailyCountTab.TabIndex = 2
        Me.DailyCountTab.Text = "일별건수"
        Me.DailyCountTab.UseVisualStyleBackColor = True
        '
        'DailyCountButton
        '
        Me.DailyCountButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DailyCountButton.Location = New System.Drawing.Point(525, 11)
        Me.DailyCountButton.Name = "Btn_일별건수보기"
        Me.DailyCountButton.Size = New System.Drawing.Size(113, 31)
        Me.DailyCountButton.TabIndex = 431
        Me.DailyCountButton.Text = "선택기사 일별건수"
        Me.DailyCountButton.UseVisualStyleBackColor = False
        '
        'DailyCountGrid
        '
        Me.DailyCountGrid.AllowUserToAddRows = False
        Me.DailyCountGrid.AllowUserToResizeColumns = False
        Me.DailyCountGrid.AllowUserToResizeRows = False
        Me.DailyCountGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DailyCountGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DailyCountGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DailyCountGrid.ColumnHeadersHeight = 32
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DailyCountGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.DailyCountGrid.Location = New System.Drawing.Point(3, 48)
        Me.DailyCountGrid.MultiSelect = False
        Me.DailyCountGrid.Name = "DBG_배달원_일별건수"
        Me.DailyCountGrid.ReadOnly = True
        Me.DailyCountGrid.RowHeadersVisible = False
        Me.DailyCountGrid.RowTemplate.Height = 23
        Me.DailyCountGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DailyCountGrid.Size = New System.Drawing.Size(900, 719)
        Me.DailyCountGrid.TabIndex = 430
        '
        'InsuranceTab
        '
        Me.InsuranceTab.Controls.Add(Me.BaseRangeInput)
        Me.InsuranceTab.Controls.Add(Me.BaseRangeLabel)
        Me.InsuranceTab.Controls.Add(Me.RunSearchButton)
        Me.InsuranceTab.Controls.Add(Me.FullListExcelButton)
        Me.InsuranceTab.Controls.Add(Me.InsuranceListGrid)
        Me.InsuranceTab.Location = New System.Drawing.Point(4, 39)
        Me.InsuranceTab.Name = "TabPage4"
        Me.InsuranceTab.Size = New System.Drawing.Size(911, 773)
        Me.InsuranceTab.TabIndex = 3
        Me.InsuranceTab.Text = "고용보험전체리스트"
        Me.InsuranceTab.UseVisualStyleBackColor = True
        '
        'BaseRangeInput
        '
        Me.BaseRangeInput.AcceptsReturn = True
        Me.BaseRangeInput.AcceptsTab = True
        Me.BaseRangeInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BaseRangeInput.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BaseRangeInput.Location = New System.Drawing.Point(473, 14)
        Me.BaseRangeInput.MaxLength = 12
        Me.BaseRangeInput.Name = "txt_기본구간"
        Me.BaseRangeInput.Size = New System.Drawing.Size(78, 25)
        Me.BaseRangeInput.TabIndex = 435
        Me.BaseRangeInput.Text = "0"
        Me.BaseRangeInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BaseRangeInput.TextNoComma = ""
        Me.BaseRangeInput.Use1000Comma = True
        Me.BaseRangeInput.UseEnterKey = False
        Me.BaseRangeInput.UseFloatBelowZeroSize = 2
        Me.BaseRangeInput.UseFloatInput = False
        Me.BaseRangeInput.UseMinusInput = True
        '
        'BaseRangeLabel
        '
        Me.BaseRangeLabel.AutoSize = True
        Me.BaseRangeLabel.Location = New System.Drawing.Point(414, 20)
        Me.BaseRangeLabel.Name = "Label3"
        Me.BaseRangeLabel.Size = New System.Drawing.Size(53, 12)
        Me.BaseRangeLabel.TabIndex = 434
        Me.BaseRangeLabel.Text = "기본구간"
        '
        'RunSearchButton
        '
        Me.RunSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RunSearchButton.Location = New System.Drawing.Point(3, 10)
        Me.RunSearchButton.Name = "Btn_검색실행"
        Me.RunSearchButton.Size = New System.Drawing.Size(114, 34)
        Me.RunSearchButton.TabIndex = 433
        Me.RunSearchButton.Text = "검색 실행"
        Me.RunSearchButton.UseVisualStyleBackColor = False
        '
        'FullListExcelButton
        '
        Me.FullListExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FullListExcelButton.Location = New System.Drawing.Point(790, 12)
        Me.FullListExcelButton.Name = "Btn_전체리스트엑셀"
        Me.FullListExcelButton.Size = New System.Drawing.Size(113, 31)
        Me.FullListExcelButton.TabIndex = 432
        Me.FullListExcelButton.Text = "전체리스트 엑셀"
        Me.FullListExcelButton.UseVisualStyleBackColor = False
        '
        'InsuranceListGrid
        '
        Me.InsuranceListGrid.AllowUserToAddRows = False
        Me.InsuranceListGrid.AllowUserToResizeRows = False
        Me.InsuranceListGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsuranceListGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InsuranceListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.InsuranceListGrid.ColumnHeadersHeight = 32
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InsuranceListGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.InsuranceListGrid.Location = New System.Drawing.Point(3, 49)
        Me.InsuranceListGrid.MultiSelect = False
        Me.InsuranceListGrid.Name = "DBG_고용보험전체리스트보기"
        Me.InsuranceListGrid.ReadOnly = True
        Me.InsuranceListGrid.RowHeadersVisible = False
        Me.InsuranceListGrid.RowTemplate.Height = 23
        Me.InsuranceListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InsuranceListGrid.Size = New System.Drawing.Size(900, 719)
        Me.InsuranceListGrid.TabIndex = 430
        '
        'TabIcons
        '
        Me.TabIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.TabIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.TabIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.Red
        Me.SubtitleLabel.Location = New System.Drawing.Point(292, 6)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(171, 31)
        Me.SubtitleLabel.TabIndex = 446
        Me.SubtitleLabel.Text = "건수는 클릭후에 검색가능"
        '
        'DriverDeliveryExcelButton
        '
        Me.DriverDeliveryExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverDeliveryExcelButton.Location = New System.Drawing.Point(974, 9)
        Me.DriverDeliveryExcelButton.Name = "Btn_기사배달내역액셀"
        Me.DriverDeliveryExcelButton.Size = New System.Drawing.Size(126, 24)
        Me.DriverDeliveryExcelButton.TabIndex = 440
        Me.DriverDeliveryExcelButton.Text = "기사별 내역_액셀"
        Me.DriverDeliveryExcelButton.UseVisualStyleBackColor = False
        '
        'DriverDeliveryAllExcelButton
        '
        Me.DriverDeliveryAllExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverDeliveryAllExcelButton.Location = New System.Drawing.Point(1106, 9)
        Me.DriverDeliveryAllExcelButton.Name = "Btn_기사배달내역전체액셀"
        Me.DriverDeliveryAllExcelButton.Size = New System.Drawing.Size(126, 24)
        Me.DriverDeliveryAllExcelButton.TabIndex = 440
        Me.DriverDeliveryAllExcelButton.Text = "기사내역_전체"
        Me.DriverDeliveryAllExcelButton.UseVisualStyleBackColor = False
        '
        'FRM_0_통계_A1_기사실명등록_리스트20250407
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1505, 859)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DriverDeliveryAllExcelButton)
        Me.Controls.Add(Me.DriverDeliveryExcelButton)
        Me.Controls.Add(Me.DriverTotalExcelButton)
        Me.Controls.Add(Me.AgencyTotalExcelButton)
        Me.Controls.Add(Me.SearchAllButton)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.AgencyGrid)
        Me.Controls.Add(Me.ServerGrid)
        Me.Name = "FRM_0_통계_A1_기사실명등록_리스트20250407"
        Me.Text = "딜러급여 지급"
        CType(Me.AgencyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.StatisticsTab.ResumeLayout(False)
        Me.StatisticsTab.PerformLayout()
        CType(Me.DriverDeliveryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverDetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DriverTab.ResumeLayout(False)
        CType(Me.CourierStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DailyCountTab.ResumeLayout(False)
        CType(Me.DailyCountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InsuranceTab.ResumeLayout(False)
        Me.InsuranceTab.PerformLayout()
        CType(Me.InsuranceListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ServerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyTotalExcelButton As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DateRangeLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ServerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SavingsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverTotalExcelButton As System.Windows.Forms.Button
    Friend WithEvents SearchAllButton As System.Windows.Forms.Button
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents StatisticsTab As System.Windows.Forms.TabPage
    Friend WithEvents DriverTab As System.Windows.Forms.TabPage
    Friend WithEvents TabIcons As System.Windows.Forms.ImageList
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CourierStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverDetailExportButton As System.Windows.Forms.Button
    Friend WithEvents DriverDetailSearchButton As System.Windows.Forms.Button
    Friend WithEvents AllServersButton As System.Windows.Forms.Button
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents DailyCountTab As System.Windows.Forms.TabPage
    Friend WithEvents DailyCountButton As System.Windows.Forms.Button
    Friend WithEvents DailyCountGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverDeliveryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverDeliveryExcelButton As System.Windows.Forms.Button
    Friend WithEvents DriverDeliveryAllExcelButton As System.Windows.Forms.Button
    Friend WithEvents InsuranceTab As TabPage
    Friend WithEvents InsuranceListGrid As DataGridView
    Friend WithEvents RunSearchButton As Button
    Friend WithEvents FullListExcelButton As Button
    Friend WithEvents BaseRangeLabel As Label
    Friend WithEvents BaseRangeInput As NumberInputControl.NumberInput
End Class
End Namespace

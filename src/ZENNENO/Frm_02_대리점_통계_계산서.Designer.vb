Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_02_대리점_통계_계산서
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
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.RangeSeparatorLabel = New System.Windows.Forms.Label()
        Me.DealerStatsGrid1 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid2 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid3 = New System.Windows.Forms.DataGridView()
        Me.ExcelButton = New System.Windows.Forms.Button()
        Me.DealerStatsGrid4 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid5 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid6 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid1 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid2 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid3 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid4 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid5 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid6 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid7 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid7 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGridD1 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGridD1 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid9 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid9 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGrid8 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid8 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGridDaldenex1 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGridDaldenex1 = New System.Windows.Forms.DataGridView()
        Me.DealerStatsGridDaldenex2 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGridDaldenex2 = New System.Windows.Forms.DataGridView()
        Me.CheckStatsButton = New System.Windows.Forms.Button()
        Me.DealerStatsGrid10 = New System.Windows.Forms.DataGridView()
        Me.CallAmountGrid10 = New System.Windows.Forms.DataGridView()
        Me.DealerStatisticsGrid = New System.Windows.Forms.DataGridView()
        Me.WarningPanel = New System.Windows.Forms.Panel()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.BranchAdminPanel = New System.Windows.Forms.Panel()
        Me.BranchNameButton = New System.Windows.Forms.Button()
        Me.DefaultDealerComboBox = New System.Windows.Forms.ComboBox()
        CType(Me.DealerStatsGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGridD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGridD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGridDaldenex1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGridDaldenex1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGridDaldenex2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGridDaldenex2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatsGrid10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallAmountGrid10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerStatisticsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WarningPanel.SuspendLayout()
        Me.BranchAdminPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(6, 8)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 77
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(103, 8)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 76
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(1139, 6)
        Me.CloseButton.Name = "btn종료"
        Me.CloseButton.Size = New System.Drawing.Size(60, 24)
        Me.CloseButton.TabIndex = 79
        Me.CloseButton.Text = "종료"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'RangeSeparatorLabel
        '
        Me.RangeSeparatorLabel.AutoSize = True
        Me.RangeSeparatorLabel.Location = New System.Drawing.Point(76, 11)
        Me.RangeSeparatorLabel.Name = "Label1"
        Me.RangeSeparatorLabel.Size = New System.Drawing.Size(29, 12)
        Me.RangeSeparatorLabel.TabIndex = 78
        Me.RangeSeparatorLabel.Text = "~ ~"
        '
        'DealerStatsGrid1
        '
        Me.DealerStatsGrid1.AllowUserToAddRows = False
        Me.DealerStatsGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid1.Location = New System.Drawing.Point(802, 152)
        Me.DealerStatsGrid1.Name = "dbg대리점통계서버1"
        Me.DealerStatsGrid1.RowTemplate.Height = 23
        Me.DealerStatsGrid1.Size = New System.Drawing.Size(147, 21)
        Me.DealerStatsGrid1.TabIndex = 88
        Me.DealerStatsGrid1.Visible = False
        '
        'DealerStatsGrid2
        '
        Me.DealerStatsGrid2.AllowUserToAddRows = False
        Me.DealerStatsGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid2.Location = New System.Drawing.Point(802, 179)
        Me.DealerStatsGrid2.Name = "dbg대리점통계서버2"
        Me.DealerStatsGrid2.RowTemplate.Height = 23
        Me.DealerStatsGrid2.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid2.TabIndex = 87
        Me.DealerStatsGrid2.Visible = False
        '
        'DealerStatsGrid3
        '
        Me.DealerStatsGrid3.AllowUserToAddRows = False
        Me.DealerStatsGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid3.Location = New System.Drawing.Point(803, 213)
        Me.DealerStatsGrid3.Name = "dbg대리점통계서버3"
        Me.DealerStatsGrid3.RowTemplate.Height = 23
        Me.DealerStatsGrid3.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid3.TabIndex = 115
        Me.DealerStatsGrid3.Visible = False
        '
        'ExcelButton
        '
        Me.ExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExcelButton.Location = New System.Drawing.Point(942, 4)
        Me.ExcelButton.Name = "btn엑셀"
        Me.ExcelButton.Size = New System.Drawing.Size(110, 28)
        Me.ExcelButton.TabIndex = 79
        Me.ExcelButton.Text = "엑셀 파일로 만들기"
        Me.ExcelButton.UseVisualStyleBackColor = False
        '
        'DealerStatsGrid4
        '
        Me.DealerStatsGrid4.AllowUserToAddRows = False
        Me.DealerStatsGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid4.Location = New System.Drawing.Point(803, 275)
        Me.DealerStatsGrid4.Name = "dbg대리점통계서버4"
        Me.DealerStatsGrid4.RowTemplate.Height = 23
        Me.DealerStatsGrid4.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid4.TabIndex = 119
        Me.DealerStatsGrid4.Visible = False
        '
        'DealerStatsGrid5
        '
        Me.DealerStatsGrid5.AllowUserToAddRows = False
        Me.DealerStatsGrid5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid5.Location = New System.Drawing.Point(803, 317)
        Me.DealerStatsGrid5.Name = "dbg대리점통계서버5"
        Me.DealerStatsGrid5.RowTemplate.Height = 23
        Me.DealerStatsGrid5.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid5.TabIndex = 119
        Me.DealerStatsGrid5.Visible = False
        '
        'DealerStatsGrid6
        '
        Me.DealerStatsGrid6.AllowUserToAddRows = False
        Me.DealerStatsGrid6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid6.Location = New System.Drawing.Point(798, 357)
        Me.DealerStatsGrid6.Name = "dbg대리점통계서버6"
        Me.DealerStatsGrid6.RowTemplate.Height = 23
        Me.DealerStatsGrid6.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid6.TabIndex = 128
        Me.DealerStatsGrid6.Visible = False
        '
        'CallAmountGrid1
        '
        Me.CallAmountGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid1.Location = New System.Drawing.Point(668, 147)
        Me.CallAmountGrid1.Name = "DBG콜당금액_서버1"
        Me.CallAmountGrid1.RowTemplate.Height = 23
        Me.CallAmountGrid1.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid1.TabIndex = 129
        Me.CallAmountGrid1.Visible = False
        '
        'CallAmountGrid2
        '
        Me.CallAmountGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid2.Location = New System.Drawing.Point(668, 179)
        Me.CallAmountGrid2.Name = "DBG콜당금액_서버2"
        Me.CallAmountGrid2.RowTemplate.Height = 23
        Me.CallAmountGrid2.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid2.TabIndex = 129
        Me.CallAmountGrid2.Visible = False
        '
        'CallAmountGrid3
        '
        Me.CallAmountGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid3.Location = New System.Drawing.Point(669, 211)
        Me.CallAmountGrid3.Name = "DBG콜당금액_서버3"
        Me.CallAmountGrid3.RowTemplate.Height = 23
        Me.CallAmountGrid3.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid3.TabIndex = 129
        Me.CallAmountGrid3.Visible = False
        '
        'CallAmountGrid4
        '
        Me.CallAmountGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid4.Location = New System.Drawing.Point(669, 275)
        Me.CallAmountGrid4.Name = "DBG콜당금액_서버4"
        Me.CallAmountGrid4.RowTemplate.Height = 23
        Me.CallAmountGrid4.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid4.TabIndex = 129
        Me.CallAmountGrid4.Visible = False
        '
        'CallAmountGrid5
        '
        Me.CallAmountGrid5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid5.Location = New System.Drawing.Point(668, 315)
        Me.CallAmountGrid5.Name = "DBG콜당금액_서버5"
        Me.CallAmountGrid5.RowTemplate.Height = 23
        Me.CallAmountGrid5.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid5.TabIndex = 129
        Me.CallAmountGrid5.Visible = False
        '
        'CallAmountGrid6
        '
        Me.CallAmountGrid6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid6.Location = New System.Drawing.Point(669, 357)
        Me.CallAmountGrid6.Name = "DBG콜당금액_서버6"
        Me.CallAmountGrid6.RowTemplate.Height = 23
        Me.CallAmountGrid6.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid6.TabIndex = 129
        Me.CallAmountGrid6.Visible = False
        '
        'CallAmountGrid7
        '
        Me.CallAmountGrid7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid7.Location = New System.Drawing.Point(668, 389)
        Me.CallAmountGrid7.Name = "DBG콜당금액_서버7"
        Me.CallAmountGrid7.RowTemplate.Height = 23
        Me.CallAmountGrid7.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid7.TabIndex = 131
        Me.CallAmountGrid7.Visible = False
        '
        'DealerStatsGrid7
        '
        Me.DealerStatsGrid7.AllowUserToAddRows = False
        Me.DealerStatsGrid7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid7.Location = New System.Drawing.Point(803, 391)
        Me.DealerStatsGrid7.Name = "dbg대리점통계서버7"
        Me.DealerStatsGrid7.RowTemplate.Height = 23
        Me.DealerStatsGrid7.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid7.TabIndex = 130
        Me.DealerStatsGrid7.Visible = False
        '
        'DealerStatsGridD1
        '
        Me.DealerStatsGridD1.AllowUserToAddRows = False
        Me.DealerStatsGridD1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerStatsGridD1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGridD1.Location = New System.Drawing.Point(810, 585)
        Me.DealerStatsGridD1.Name = "dbg대리점통계서버d1"
        Me.DealerStatsGridD1.RowTemplate.Height = 23
        Me.DealerStatsGridD1.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGridD1.TabIndex = 130
        Me.DealerStatsGridD1.Visible = False
        '
        'CallAmountGridD1
        '
        Me.CallAmountGridD1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CallAmountGridD1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGridD1.Location = New System.Drawing.Point(675, 583)
        Me.CallAmountGridD1.Name = "DBG콜당금액_서버d1"
        Me.CallAmountGridD1.RowTemplate.Height = 23
        Me.CallAmountGridD1.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGridD1.TabIndex = 131
        Me.CallAmountGridD1.Visible = False
        '
        'DealerStatsGrid9
        '
        Me.DealerStatsGrid9.AllowUserToAddRows = False
        Me.DealerStatsGrid9.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerStatsGrid9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid9.Location = New System.Drawing.Point(825, 453)
        Me.DealerStatsGrid9.Name = "dbg대리점통계서버9"
        Me.DealerStatsGrid9.RowTemplate.Height = 23
        Me.DealerStatsGrid9.Size = New System.Drawing.Size(138, 26)
        Me.DealerStatsGrid9.TabIndex = 130
        Me.DealerStatsGrid9.Visible = False
        '
        'CallAmountGrid9
        '
        Me.CallAmountGrid9.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CallAmountGrid9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid9.Location = New System.Drawing.Point(669, 453)
        Me.CallAmountGrid9.Name = "DBG콜당금액_서버9"
        Me.CallAmountGrid9.RowTemplate.Height = 23
        Me.CallAmountGrid9.Size = New System.Drawing.Size(138, 26)
        Me.CallAmountGrid9.TabIndex = 131
        Me.CallAmountGrid9.Visible = False
        '
        'DealerStatsGrid8
        '
        Me.DealerStatsGrid8.AllowUserToAddRows = False
        Me.DealerStatsGrid8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid8.Location = New System.Drawing.Point(803, 423)
        Me.DealerStatsGrid8.Name = "dbg대리점통계서버8"
        Me.DealerStatsGrid8.RowTemplate.Height = 23
        Me.DealerStatsGrid8.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGrid8.TabIndex = 130
        Me.DealerStatsGrid8.Visible = False
        '
        'CallAmountGrid8
        '
        Me.CallAmountGrid8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid8.Location = New System.Drawing.Point(668, 421)
        Me.CallAmountGrid8.Name = "DBG콜당금액_서버8"
        Me.CallAmountGrid8.RowTemplate.Height = 23
        Me.CallAmountGrid8.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGrid8.TabIndex = 131
        Me.CallAmountGrid8.Visible = False
        '
        'DealerStatsGridDaldenex1
        '
        Me.DealerStatsGridDaldenex1.AllowUserToAddRows = False
        Me.DealerStatsGridDaldenex1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DealerStatsGridDaldenex1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGridDaldenex1.Location = New System.Drawing.Point(803, 507)
        Me.DealerStatsGridDaldenex1.Name = "dbg대리점통계서버Hanaro1"
        Me.DealerStatsGridDaldenex1.RowTemplate.Height = 23
        Me.DealerStatsGridDaldenex1.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGridDaldenex1.TabIndex = 130
        Me.DealerStatsGridDaldenex1.Visible = False
        '
        'CallAmountGridDaldenex1
        '
        Me.CallAmountGridDaldenex1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CallAmountGridDaldenex1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGridDaldenex1.Location = New System.Drawing.Point(668, 505)
        Me.CallAmountGridDaldenex1.Name = "DBG콜당금액_서버Hanaro1"
        Me.CallAmountGridDaldenex1.RowTemplate.Height = 23
        Me.CallAmountGridDaldenex1.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGridDaldenex1.TabIndex = 131
        Me.CallAmountGridDaldenex1.Visible = False
        '
        'DealerStatsGridDaldenex2
        '
        Me.DealerStatsGridDaldenex2.AllowUserToAddRows = False
        Me.DealerStatsGridDaldenex2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DealerStatsGridDaldenex2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGridDaldenex2.Location = New System.Drawing.Point(803, 539)
        Me.DealerStatsGridDaldenex2.Name = "dbg대리점통계서버Hanaro2"
        Me.DealerStatsGridDaldenex2.RowTemplate.Height = 23
        Me.DealerStatsGridDaldenex2.Size = New System.Drawing.Size(162, 24)
        Me.DealerStatsGridDaldenex2.TabIndex = 130
        Me.DealerStatsGridDaldenex2.Visible = False
        '
        'CallAmountGridDaldenex2
        '
        Me.CallAmountGridDaldenex2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CallAmountGridDaldenex2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGridDaldenex2.Location = New System.Drawing.Point(668, 537)
        Me.CallAmountGridDaldenex2.Name = "DBG콜당금액_서버Hanaro2"
        Me.CallAmountGridDaldenex2.RowTemplate.Height = 23
        Me.CallAmountGridDaldenex2.Size = New System.Drawing.Size(128, 26)
        Me.CallAmountGridDaldenex2.TabIndex = 131
        Me.CallAmountGridDaldenex2.Visible = False
        '
        'CheckStatsButton
        '
        Me.CheckStatsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckStatsButton.Location = New System.Drawing.Point(183, 4)
        Me.CheckStatsButton.Name = "Btn_통계확인"
        Me.CheckStatsButton.Size = New System.Drawing.Size(104, 29)
        Me.CheckStatsButton.TabIndex = 89
        Me.CheckStatsButton.Text = "통계확인(&P)"
        Me.CheckStatsButton.UseVisualStyleBackColor = False
        '
        'DealerStatsGrid10
        '
        Me.DealerStatsGrid10.AllowUserToAddRows = False
        Me.DealerStatsGrid10.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerStatsGrid10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerStatsGrid10.Location = New System.Drawing.Point(825, 475)
        Me.DealerStatsGrid10.Name = "dbg대리점통계서버10"
        Me.DealerStatsGrid10.RowTemplate.Height = 23
        Me.DealerStatsGrid10.Size = New System.Drawing.Size(138, 26)
        Me.DealerStatsGrid10.TabIndex = 130
        Me.DealerStatsGrid10.Visible = False
        '
        'CallAmountGrid10
        '
        Me.CallAmountGrid10.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CallAmountGrid10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CallAmountGrid10.Location = New System.Drawing.Point(669, 475)
        Me.CallAmountGrid10.Name = "DBG콜당금액_서버10"
        Me.CallAmountGrid10.RowTemplate.Height = 23
        Me.CallAmountGrid10.Size = New System.Drawing.Size(138, 26)
        Me.CallAmountGrid10.TabIndex = 131
        Me.CallAmountGrid10.Visible = False
        '
        'DealerStatisticsGrid
        '
        Me.DealerStatisticsGrid.AllowUserToAddRows = False
        Me.DealerStatisticsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DealerStatisticsGrid.BackgroundColor = System.Drawing.Color.White
        Me.DealerStatisticsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DealerStatisticsGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.DealerStatisticsGrid.Location = New System.Drawing.Point(6, 37)
        Me.DealerStatisticsGrid.Name = "dbg_대리점통계"
        Me.DealerStatisticsGrid.RowHeadersVisible = False
        Me.DealerStatisticsGrid.RowTemplate.Height = 23
        Me.DealerStatisticsGrid.Size = New System.Drawing.Size(1458, 847)
        Me.DealerStatisticsGrid.TabIndex = 132
        '
        'WarningPanel
        '
        Me.WarningPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WarningPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WarningPanel.Controls.Add(Me.ProgressLabel)
        Me.WarningPanel.Location = New System.Drawing.Point(165, 201)
        Me.WarningPanel.Name = "P_경고"
        Me.WarningPanel.Size = New System.Drawing.Size(354, 179)
        Me.WarningPanel.TabIndex = 133
        Me.WarningPanel.Visible = False
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ProgressLabel.Location = New System.Drawing.Point(42, 44)
        Me.ProgressLabel.Name = "lab_진행"
        Me.ProgressLabel.Size = New System.Drawing.Size(274, 104)
        Me.ProgressLabel.TabIndex = 0
        Me.ProgressLabel.Text = "통계 데이타 산출중입니다. 잠시만 기다려주십시오."
        '
        'BranchAdminPanel
        '
        Me.BranchAdminPanel.Controls.Add(Me.BranchNameButton)
        Me.BranchAdminPanel.Controls.Add(Me.DefaultDealerComboBox)
        Me.BranchAdminPanel.Location = New System.Drawing.Point(528, 1)
        Me.BranchAdminPanel.Name = "P_지사관리자_대리점선택"
        Me.BranchAdminPanel.Size = New System.Drawing.Size(338, 34)
        Me.BranchAdminPanel.TabIndex = 825
        Me.BranchAdminPanel.Visible = False
        '
        'BranchNameButton
        '
        Me.BranchNameButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BranchNameButton.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchNameButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BranchNameButton.Location = New System.Drawing.Point(3, 4)
        Me.BranchNameButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BranchNameButton.Name = "btn_상점_상점소속지사명"
        Me.BranchNameButton.Size = New System.Drawing.Size(97, 25)
        Me.BranchNameButton.TabIndex = 384
        Me.BranchNameButton.Text = "대리점 선택"
        Me.BranchNameButton.UseVisualStyleBackColor = False
        '
        'DefaultDealerComboBox
        '
        Me.DefaultDealerComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DefaultDealerComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DefaultDealerComboBox.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DefaultDealerComboBox.FormattingEnabled = True
        Me.DefaultDealerComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DefaultDealerComboBox.Location = New System.Drawing.Point(101, 6)
        Me.DefaultDealerComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DefaultDealerComboBox.Name = "cmb_상점_기본대리점명"
        Me.DefaultDealerComboBox.Size = New System.Drawing.Size(225, 21)
        Me.DefaultDealerComboBox.TabIndex = 377
        '
        'Frm_02_대리점_통계_계산서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1476, 888)
        Me.Controls.Add(Me.BranchAdminPanel)
        Me.Controls.Add(Me.WarningPanel)
        Me.Controls.Add(Me.CallAmountGrid8)
        Me.Controls.Add(Me.CallAmountGridD1)
        Me.Controls.Add(Me.DealerStatsGrid8)
        Me.Controls.Add(Me.DealerStatsGridD1)
        Me.Controls.Add(Me.CallAmountGridDaldenex2)
        Me.Controls.Add(Me.DealerStatsGridDaldenex2)
        Me.Controls.Add(Me.CallAmountGridDaldenex1)
        Me.Controls.Add(Me.DealerStatsGridDaldenex1)
        Me.Controls.Add(Me.CallAmountGrid10)
        Me.Controls.Add(Me.CallAmountGrid9)
        Me.Controls.Add(Me.DealerStatsGrid10)
        Me.Controls.Add(Me.DealerStatsGrid9)
        Me.Controls.Add(Me.CallAmountGrid7)
        Me.Controls.Add(Me.DealerStatsGrid7)
        Me.Controls.Add(Me.CallAmountGrid6)
        Me.Controls.Add(Me.CallAmountGrid5)
        Me.Controls.Add(Me.CallAmountGrid4)
        Me.Controls.Add(Me.CallAmountGrid3)
        Me.Controls.Add(Me.CallAmountGrid2)
        Me.Controls.Add(Me.CallAmountGrid1)
        Me.Controls.Add(Me.DealerStatsGrid6)
        Me.Controls.Add(Me.DealerStatsGrid5)
        Me.Controls.Add(Me.DealerStatsGrid4)
        Me.Controls.Add(Me.DealerStatsGrid3)
        Me.Controls.Add(Me.DealerStatsGrid1)
        Me.Controls.Add(Me.DealerStatsGrid2)
        Me.Controls.Add(Me.CheckStatsButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.ExcelButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RangeSeparatorLabel)
        Me.Controls.Add(Me.DealerStatisticsGrid)
        Me.Name = "Frm_02_대리점_통계_계산서"
        Me.Text = "대리점 통계 내역서"
        CType(Me.DealerStatsGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGridD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGridD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGridDaldenex1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGridDaldenex1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGridDaldenex2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGridDaldenex2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatsGrid10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallAmountGrid10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerStatisticsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WarningPanel.ResumeLayout(False)
        Me.BranchAdminPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents RangeSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents DealerStatsGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
    Friend WithEvents DealerStatsGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid5 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid6 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid5 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid6 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid7 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid7 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGridD1 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGridD1 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid9 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid9 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGrid8 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid8 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGridDaldenex1 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGridDaldenex1 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatsGridDaldenex2 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGridDaldenex2 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckStatsButton As System.Windows.Forms.Button
    Friend WithEvents DealerStatsGrid10 As System.Windows.Forms.DataGridView
    Friend WithEvents CallAmountGrid10 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerStatisticsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents WarningPanel As System.Windows.Forms.Panel
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents BranchAdminPanel As System.Windows.Forms.Panel
    Friend WithEvents BranchNameButton As System.Windows.Forms.Button
    Friend WithEvents DefaultDealerComboBox As System.Windows.Forms.ComboBox
End Class
End Namespace

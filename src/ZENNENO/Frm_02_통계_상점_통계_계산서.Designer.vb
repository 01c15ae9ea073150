Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_02_통계_상점_통계_계산서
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
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StartDateMask = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateMask = New System.Windows.Forms.MaskedTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.RangeSeparatorLabel = New System.Windows.Forms.Label()
        Me.AgencyGridServer1 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer2 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer3 = New System.Windows.Forms.DataGridView()
        Me.ExcelButton = New System.Windows.Forms.Button()
        Me.AgencyGridServer4 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer5 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer6 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer1 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer2 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer3 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer4 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer5 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer6 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer7 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer7 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer9 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer9 = New System.Windows.Forms.DataGridView()
        Me.AgencyGridServer8 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer8 = New System.Windows.Forms.DataGridView()
        Me.CheckStatsButton = New System.Windows.Forms.Button()
        Me.AgencyGridServer10 = New System.Windows.Forms.DataGridView()
        Me.PgGridServer10 = New System.Windows.Forms.DataGridView()
        Me.AgencyStatsGrid = New System.Windows.Forms.DataGridView()
        Me.WarningPanel = New System.Windows.Forms.Panel()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        CType(Me.AgencyGridServer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGridServer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PgGridServer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WarningPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartDateMask
        '
        Me.StartDateMask.Location = New System.Drawing.Point(6, 8)
        Me.StartDateMask.Mask = "0000-00-00"
        Me.StartDateMask.Name = "msk시작일자"
        Me.StartDateMask.Size = New System.Drawing.Size(70, 21)
        Me.StartDateMask.TabIndex = 77
        '
        'EndDateMask
        '
        Me.EndDateMask.Location = New System.Drawing.Point(103, 8)
        Me.EndDateMask.Mask = "0000-00-00"
        Me.EndDateMask.Name = "msk종료일자"
        Me.EndDateMask.Size = New System.Drawing.Size(73, 21)
        Me.EndDateMask.TabIndex = 76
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
        Me.RangeSeparatorLabel.Text = "~ "
        '
        'AgencyGridServer1
        '
        Me.AgencyGridServer1.AllowUserToAddRows = False
        Me.AgencyGridServer1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer1.Location = New System.Drawing.Point(802, 152)
        Me.AgencyGridServer1.Name = "dbg대리점통계서버1"
        Me.AgencyGridServer1.RowTemplate.Height = 23
        Me.AgencyGridServer1.Size = New System.Drawing.Size(147, 21)
        Me.AgencyGridServer1.TabIndex = 88
        Me.AgencyGridServer1.Visible = False
        '
        'AgencyGridServer2
        '
        Me.AgencyGridServer2.AllowUserToAddRows = False
        Me.AgencyGridServer2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer2.Location = New System.Drawing.Point(802, 179)
        Me.AgencyGridServer2.Name = "dbg대리점통계서버2"
        Me.AgencyGridServer2.RowTemplate.Height = 23
        Me.AgencyGridServer2.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer2.TabIndex = 87
        Me.AgencyGridServer2.Visible = False
        '
        'AgencyGridServer3
        '
        Me.AgencyGridServer3.AllowUserToAddRows = False
        Me.AgencyGridServer3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer3.Location = New System.Drawing.Point(803, 213)
        Me.AgencyGridServer3.Name = "dbg대리점통계서버3"
        Me.AgencyGridServer3.RowTemplate.Height = 23
        Me.AgencyGridServer3.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer3.TabIndex = 115
        Me.AgencyGridServer3.Visible = False
        '
        'ExcelButton
        '
        Me.ExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExcelButton.Location = New System.Drawing.Point(942, 4)
        Me.ExcelButton.Name = "btn엑셀"
        Me.ExcelButton.Size = New System.Drawing.Size(110, 28)
        Me.ExcelButton.TabIndex = 79
        Me.ExcelButton.Text = "엑셀"
        Me.ExcelButton.UseVisualStyleBackColor = False
        '
        'AgencyGridServer4
        '
        Me.AgencyGridServer4.AllowUserToAddRows = False
        Me.AgencyGridServer4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer4.Location = New System.Drawing.Point(803, 275)
        Me.AgencyGridServer4.Name = "dbg대리점통계서버4"
        Me.AgencyGridServer4.RowTemplate.Height = 23
        Me.AgencyGridServer4.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer4.TabIndex = 119
        Me.AgencyGridServer4.Visible = False
        '
        'AgencyGridServer5
        '
        Me.AgencyGridServer5.AllowUserToAddRows = False
        Me.AgencyGridServer5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer5.Location = New System.Drawing.Point(803, 317)
        Me.AgencyGridServer5.Name = "dbg대리점통계서버5"
        Me.AgencyGridServer5.RowTemplate.Height = 23
        Me.AgencyGridServer5.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer5.TabIndex = 119
        Me.AgencyGridServer5.Visible = False
        '
        'AgencyGridServer6
        '
        Me.AgencyGridServer6.AllowUserToAddRows = False
        Me.AgencyGridServer6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer6.Location = New System.Drawing.Point(798, 357)
        Me.AgencyGridServer6.Name = "dbg대리점통계서버6"
        Me.AgencyGridServer6.RowTemplate.Height = 23
        Me.AgencyGridServer6.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer6.TabIndex = 128
        Me.AgencyGridServer6.Visible = False
        '
        'PgGridServer1
        '
        Me.PgGridServer1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer1.Location = New System.Drawing.Point(668, 147)
        Me.PgGridServer1.Name = "DBG_PG_서버1"
        Me.PgGridServer1.RowTemplate.Height = 23
        Me.PgGridServer1.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer1.TabIndex = 129
        Me.PgGridServer1.Visible = False
        '
        'PgGridServer2
        '
        Me.PgGridServer2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer2.Location = New System.Drawing.Point(668, 179)
        Me.PgGridServer2.Name = "DBG_PG_서버2"
        Me.PgGridServer2.RowTemplate.Height = 23
        Me.PgGridServer2.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer2.TabIndex = 129
        Me.PgGridServer2.Visible = False
        '
        'PgGridServer3
        '
        Me.PgGridServer3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer3.Location = New System.Drawing.Point(669, 211)
        Me.PgGridServer3.Name = "DBG_PG_서버3"
        Me.PgGridServer3.RowTemplate.Height = 23
        Me.PgGridServer3.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer3.TabIndex = 129
        Me.PgGridServer3.Visible = False
        '
        'PgGridServer4
        '
        Me.PgGridServer4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer4.Location = New System.Drawing.Point(669, 275)
        Me.PgGridServer4.Name = "DBG_PG_서버4"
        Me.PgGridServer4.RowTemplate.Height = 23
        Me.PgGridServer4.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer4.TabIndex = 129
        Me.PgGridServer4.Visible = False
        '
        'PgGridServer5
        '
        Me.PgGridServer5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer5.Location = New System.Drawing.Point(668, 315)
        Me.PgGridServer5.Name = "DBG_PG_서버5"
        Me.PgGridServer5.RowTemplate.Height = 23
        Me.PgGridServer5.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer5.TabIndex = 129
        Me.PgGridServer5.Visible = False
        '
        'PgGridServer6
        '
        Me.PgGridServer6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer6.Location = New System.Drawing.Point(669, 357)
        Me.PgGridServer6.Name = "DBG_PG_서버6"
        Me.PgGridServer6.RowTemplate.Height = 23
        Me.PgGridServer6.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer6.TabIndex = 129
        Me.PgGridServer6.Visible = False
        '
        'PgGridServer7
        '
        Me.PgGridServer7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer7.Location = New System.Drawing.Point(668, 389)
        Me.PgGridServer7.Name = "DBG_PG_서버7"
        Me.PgGridServer7.RowTemplate.Height = 23
        Me.PgGridServer7.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer7.TabIndex = 131
        Me.PgGridServer7.Visible = False
        '
        'AgencyGridServer7
        '
        Me.AgencyGridServer7.AllowUserToAddRows = False
        Me.AgencyGridServer7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer7.Location = New System.Drawing.Point(803, 391)
        Me.AgencyGridServer7.Name = "dbg대리점통계서버7"
        Me.AgencyGridServer7.RowTemplate.Height = 23
        Me.AgencyGridServer7.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer7.TabIndex = 130
        Me.AgencyGridServer7.Visible = False
        '
        'AgencyGridServer9
        '
        Me.AgencyGridServer9.AllowUserToAddRows = False
        Me.AgencyGridServer9.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyGridServer9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer9.Location = New System.Drawing.Point(825, 453)
        Me.AgencyGridServer9.Name = "dbg대리점통계서버9"
        Me.AgencyGridServer9.RowTemplate.Height = 23
        Me.AgencyGridServer9.Size = New System.Drawing.Size(138, 26)
        Me.AgencyGridServer9.TabIndex = 130
        Me.AgencyGridServer9.Visible = False
        '
        'PgGridServer9
        '
        Me.PgGridServer9.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PgGridServer9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer9.Location = New System.Drawing.Point(669, 453)
        Me.PgGridServer9.Name = "DBG_PG_서버9"
        Me.PgGridServer9.RowTemplate.Height = 23
        Me.PgGridServer9.Size = New System.Drawing.Size(138, 26)
        Me.PgGridServer9.TabIndex = 131
        Me.PgGridServer9.Visible = False
        '
        'AgencyGridServer8
        '
        Me.AgencyGridServer8.AllowUserToAddRows = False
        Me.AgencyGridServer8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer8.Location = New System.Drawing.Point(803, 423)
        Me.AgencyGridServer8.Name = "dbg대리점통계서버8"
        Me.AgencyGridServer8.RowTemplate.Height = 23
        Me.AgencyGridServer8.Size = New System.Drawing.Size(162, 24)
        Me.AgencyGridServer8.TabIndex = 130
        Me.AgencyGridServer8.Visible = False
        '
        'PgGridServer8
        '
        Me.PgGridServer8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer8.Location = New System.Drawing.Point(668, 421)
        Me.PgGridServer8.Name = "DBG_PG_서버8"
        Me.PgGridServer8.RowTemplate.Height = 23
        Me.PgGridServer8.Size = New System.Drawing.Size(128, 26)
        Me.PgGridServer8.TabIndex = 131
        Me.PgGridServer8.Visible = False
        '
        'CheckStatsButton
        '
        Me.CheckStatsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckStatsButton.Location = New System.Drawing.Point(183, 4)
        Me.CheckStatsButton.Name = "Btn_통계확인"
        Me.CheckStatsButton.Size = New System.Drawing.Size(104, 29)
        Me.CheckStatsButton.TabIndex = 89
        Me.CheckStatsButton.Text = "통계확인"
        Me.CheckStatsButton.UseVisualStyleBackColor = False
        '
        'AgencyGridServer10
        '
        Me.AgencyGridServer10.AllowUserToAddRows = False
        Me.AgencyGridServer10.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyGridServer10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGridServer10.Location = New System.Drawing.Point(825, 475)
        Me.AgencyGridServer10.Name = "dbg대리점통계서버10"
        Me.AgencyGridServer10.RowTemplate.Height = 23
        Me.AgencyGridServer10.Size = New System.Drawing.Size(138, 26)
        Me.AgencyGridServer10.TabIndex = 130
        Me.AgencyGridServer10.Visible = False
        '
        'PgGridServer10
        '
        Me.PgGridServer10.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PgGridServer10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PgGridServer10.Location = New System.Drawing.Point(669, 475)
        Me.PgGridServer10.Name = "DBG_PG_서버10"
        Me.PgGridServer10.RowTemplate.Height = 23
        Me.PgGridServer10.Size = New System.Drawing.Size(138, 26)
        Me.PgGridServer10.TabIndex = 131
        Me.PgGridServer10.Visible = False
        '
        'AgencyStatsGrid
        '
        Me.AgencyStatsGrid.AllowUserToAddRows = False
        Me.AgencyStatsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AgencyStatsGrid.BackgroundColor = System.Drawing.Color.White
        Me.AgencyStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AgencyStatsGrid.DefaultCellStyle = DataGridViewCellStyle23
        Me.AgencyStatsGrid.Location = New System.Drawing.Point(6, 37)
        Me.AgencyStatsGrid.Name = "dbg_대리점통계"
        Me.AgencyStatsGrid.RowHeadersVisible = False
        Me.AgencyStatsGrid.RowTemplate.Height = 23
        Me.AgencyStatsGrid.Size = New System.Drawing.Size(1458, 847)
        Me.AgencyStatsGrid.TabIndex = 132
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
        Me.ProgressLabel.Text = "자료 취합중입니다."
        '
        'Frm_02_통계_상점_통계_계산서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1476, 888)
        Me.Controls.Add(Me.WarningPanel)
        Me.Controls.Add(Me.PgGridServer8)
        Me.Controls.Add(Me.AgencyGridServer8)
        Me.Controls.Add(Me.PgGridServer10)
        Me.Controls.Add(Me.PgGridServer9)
        Me.Controls.Add(Me.AgencyGridServer10)
        Me.Controls.Add(Me.AgencyGridServer9)
        Me.Controls.Add(Me.PgGridServer7)
        Me.Controls.Add(Me.AgencyGridServer7)
        Me.Controls.Add(Me.PgGridServer6)
        Me.Controls.Add(Me.PgGridServer5)
        Me.Controls.Add(Me.PgGridServer4)
        Me.Controls.Add(Me.PgGridServer3)
        Me.Controls.Add(Me.PgGridServer2)
        Me.Controls.Add(Me.PgGridServer1)
        Me.Controls.Add(Me.AgencyGridServer6)
        Me.Controls.Add(Me.AgencyGridServer5)
        Me.Controls.Add(Me.AgencyGridServer4)
        Me.Controls.Add(Me.AgencyGridServer3)
        Me.Controls.Add(Me.AgencyGridServer1)
        Me.Controls.Add(Me.AgencyGridServer2)
        Me.Controls.Add(Me.CheckStatsButton)
        Me.Controls.Add(Me.StartDateMask)
        Me.Controls.Add(Me.EndDateMask)
        Me.Controls.Add(Me.ExcelButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RangeSeparatorLabel)
        Me.Controls.Add(Me.AgencyStatsGrid)
        Me.Name = "Frm_02_통계_상점_통계_계산서"
        Me.Text = "Form1"
        CType(Me.AgencyGridServer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGridServer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PgGridServer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WarningPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartDateMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents RangeSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyGridServer1 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer2 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer3 As System.Windows.Forms.DataGridView
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
    Friend WithEvents AgencyGridServer4 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer5 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer6 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer1 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer2 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer3 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer4 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer5 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer6 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer7 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer7 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer9 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer9 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyGridServer8 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer8 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckStatsButton As System.Windows.Forms.Button
    Friend WithEvents AgencyGridServer10 As System.Windows.Forms.DataGridView
    Friend WithEvents PgGridServer10 As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents WarningPanel As System.Windows.Forms.Panel
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
End Class
End Namespace

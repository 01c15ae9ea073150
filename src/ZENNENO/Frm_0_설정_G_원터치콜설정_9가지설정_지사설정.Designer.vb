Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_G_원터치콜설정_9가지설정_지사설정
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SelectionPanel = New System.Windows.Forms.Panel()
        Me.DeductionViewPermissionButton = New System.Windows.Forms.Button()
        Me.ShopCommissionSumButton = New System.Windows.Forms.Button()
        Me.DriverDeductionViewButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.OriginalGrid = New System.Windows.Forms.DataGridView()
        Me.OrderAutoScreenBanButton = New System.Windows.Forms.Button()
        Me.SharedRefusalButton = New System.Windows.Forms.Button()
        Me.OrderAutoScreenButton = New System.Windows.Forms.Button()
        Me.PhoneCheckBanButton = New System.Windows.Forms.Button()
        Me.DriverAppPhoneCheckButton = New System.Windows.Forms.Button()
        Me.OneTouchLockButton = New System.Windows.Forms.Button()
        Me.OneTouchCallButton = New System.Windows.Forms.Button()
        Me.BranchGrid = New System.Windows.Forms.DataGridView()
        Me.AgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OneTouchCallColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OneTouchLockColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverAppPhoneCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PhoneNumberEditBanColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverAppTabAutoMoveColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OrderUseBanColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SharedRefusalColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverDeductionColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverCommissionSumColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DeductionPermissionColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SelectionPanel.SuspendLayout()
        CType(Me.OriginalGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectionPanel
        '
        Me.SelectionPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectionPanel.BackColor = System.Drawing.Color.Honeydew
        Me.SelectionPanel.Controls.Add(Me.DeductionViewPermissionButton)
        Me.SelectionPanel.Controls.Add(Me.ShopCommissionSumButton)
        Me.SelectionPanel.Controls.Add(Me.DriverDeductionViewButton)
        Me.SelectionPanel.Controls.Add(Me.SaveButton)
        Me.SelectionPanel.Controls.Add(Me.OriginalGrid)
        Me.SelectionPanel.Controls.Add(Me.OrderAutoScreenBanButton)
        Me.SelectionPanel.Controls.Add(Me.SharedRefusalButton)
        Me.SelectionPanel.Controls.Add(Me.OrderAutoScreenButton)
        Me.SelectionPanel.Controls.Add(Me.PhoneCheckBanButton)
        Me.SelectionPanel.Controls.Add(Me.DriverAppPhoneCheckButton)
        Me.SelectionPanel.Controls.Add(Me.OneTouchLockButton)
        Me.SelectionPanel.Controls.Add(Me.OneTouchCallButton)
        Me.SelectionPanel.Controls.Add(Me.BranchGrid)
        Me.SelectionPanel.Controls.Add(Me.CloseButton)
        Me.SelectionPanel.Location = New System.Drawing.Point(0, 3)
        Me.SelectionPanel.Name = "P센터표시선택대리점"
        Me.SelectionPanel.Size = New System.Drawing.Size(1159, 643)
        Me.SelectionPanel.TabIndex = 218
        '
        'DeductionViewPermissionButton
        '
        Me.DeductionViewPermissionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeductionViewPermissionButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeductionViewPermissionButton.Location = New System.Drawing.Point(1048, 7)
        Me.DeductionViewPermissionButton.Name = "Btn_차감보기권한"
        Me.DeductionViewPermissionButton.Size = New System.Drawing.Size(92, 38)
        Me.DeductionViewPermissionButton.TabIndex = 10
        Me.DeductionViewPermissionButton.Text = "총차감보기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "권한"
        Me.DeductionViewPermissionButton.UseVisualStyleBackColor = False
        '
        'ShopCommissionSumButton
        '
        Me.ShopCommissionSumButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopCommissionSumButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopCommissionSumButton.Location = New System.Drawing.Point(948, 6)
        Me.ShopCommissionSumButton.Name = "Btn_상점수수료합산보기"
        Me.ShopCommissionSumButton.Size = New System.Drawing.Size(95, 38)
        Me.ShopCommissionSumButton.TabIndex = 10
        Me.ShopCommissionSumButton.Text = "상점수수료 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "단가보기"
        Me.ShopCommissionSumButton.UseVisualStyleBackColor = False
        '
        'DriverDeductionViewButton
        '
        Me.DriverDeductionViewButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverDeductionViewButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverDeductionViewButton.Location = New System.Drawing.Point(850, 6)
        Me.DriverDeductionViewButton.Name = "Btn_기사수수료차감보기"
        Me.DriverDeductionViewButton.Size = New System.Drawing.Size(92, 38)
        Me.DriverDeductionViewButton.TabIndex = 10
        Me.DriverDeductionViewButton.Text = "기사수수료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "총금액합산 보기"
        Me.DriverDeductionViewButton.UseVisualStyleBackColor = False
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.Location = New System.Drawing.Point(839, 607)
        Me.SaveButton.Name = "Btn_대리점_보기설정_저장"
        Me.SaveButton.Size = New System.Drawing.Size(120, 29)
        Me.SaveButton.TabIndex = 1
        Me.SaveButton.Text = "보기설정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'OriginalGrid
        '
        Me.OriginalGrid.AllowUserToAddRows = False
        Me.OriginalGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OriginalGrid.Location = New System.Drawing.Point(28, 341)
        Me.OriginalGrid.Name = "DBG_대리점보기_ORG"
        Me.OriginalGrid.RowTemplate.Height = 23
        Me.OriginalGrid.Size = New System.Drawing.Size(198, 95)
        Me.OriginalGrid.TabIndex = 9
        Me.OriginalGrid.Visible = False
        '
        'OrderAutoScreenBanButton
        '
        Me.OrderAutoScreenBanButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderAutoScreenBanButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OrderAutoScreenBanButton.Location = New System.Drawing.Point(646, 7)
        Me.OrderAutoScreenBanButton.Name = "btn_오더진행자동화면사용금"
        Me.OrderAutoScreenBanButton.Size = New System.Drawing.Size(98, 38)
        Me.OrderAutoScreenBanButton.TabIndex = 7
        Me.OrderAutoScreenBanButton.Text = "오더진행" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자동화면사용금"
        Me.OrderAutoScreenBanButton.UseVisualStyleBackColor = False
        '
        'SharedRefusalButton
        '
        Me.SharedRefusalButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SharedRefusalButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SharedRefusalButton.Location = New System.Drawing.Point(745, 7)
        Me.SharedRefusalButton.Name = "Btn_공유대리점_거부콜설정권한"
        Me.SharedRefusalButton.Size = New System.Drawing.Size(103, 38)
        Me.SharedRefusalButton.TabIndex = 7
        Me.SharedRefusalButton.Text = "공유대리점" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기사거부콜설정"
        Me.SharedRefusalButton.UseVisualStyleBackColor = False
        '
        'OrderAutoScreenButton
        '
        Me.OrderAutoScreenButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderAutoScreenButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OrderAutoScreenButton.Location = New System.Drawing.Point(653, 607)
        Me.OrderAutoScreenButton.Name = "Btn_오더진행자동화면"
        Me.OrderAutoScreenButton.Size = New System.Drawing.Size(98, 38)
        Me.OrderAutoScreenButton.TabIndex = 7
        Me.OrderAutoScreenButton.Text = "오더진행" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자동화면"
        Me.OrderAutoScreenButton.UseVisualStyleBackColor = False
        Me.OrderAutoScreenButton.Visible = False
        '
        'PhoneCheckBanButton
        '
        Me.PhoneCheckBanButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PhoneCheckBanButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PhoneCheckBanButton.Location = New System.Drawing.Point(547, 6)
        Me.PhoneCheckBanButton.Name = "Btn_전화번호검사대리점사용금지"
        Me.PhoneCheckBanButton.Size = New System.Drawing.Size(98, 38)
        Me.PhoneCheckBanButton.TabIndex = 7
        Me.PhoneCheckBanButton.Text = "전화번호검사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "대리점사용금지"
        Me.PhoneCheckBanButton.UseVisualStyleBackColor = False
        '
        'DriverAppPhoneCheckButton
        '
        Me.DriverAppPhoneCheckButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverAppPhoneCheckButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverAppPhoneCheckButton.Location = New System.Drawing.Point(445, 6)
        Me.DriverAppPhoneCheckButton.Name = "Btn_기사앱접속전화번호검사"
        Me.DriverAppPhoneCheckButton.Size = New System.Drawing.Size(98, 38)
        Me.DriverAppPhoneCheckButton.TabIndex = 7
        Me.DriverAppPhoneCheckButton.Text = "기사앱접속" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전화번호검사"
        Me.DriverAppPhoneCheckButton.UseVisualStyleBackColor = False
        '
        'OneTouchLockButton
        '
        Me.OneTouchLockButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OneTouchLockButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OneTouchLockButton.Location = New System.Drawing.Point(346, 6)
        Me.OneTouchLockButton.Name = "btn_원터치설정금지"
        Me.OneTouchLockButton.Size = New System.Drawing.Size(98, 38)
        Me.OneTouchLockButton.TabIndex = 7
        Me.OneTouchLockButton.Text = "원터치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설정금지"
        Me.OneTouchLockButton.UseVisualStyleBackColor = False
        '
        'OneTouchCallButton
        '
        Me.OneTouchCallButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OneTouchCallButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OneTouchCallButton.Location = New System.Drawing.Point(258, 6)
        Me.OneTouchCallButton.Name = "Btn_원터치콜잡기"
        Me.OneTouchCallButton.Size = New System.Drawing.Size(88, 38)
        Me.OneTouchCallButton.TabIndex = 7
        Me.OneTouchCallButton.Text = "원터치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "콜잡기"
        Me.OneTouchCallButton.UseVisualStyleBackColor = False
        '
        'BranchGrid
        '
        Me.BranchGrid.AllowUserToAddRows = False
        Me.BranchGrid.AllowUserToResizeRows = False
        Me.BranchGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BranchGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BranchGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.BranchGrid.ColumnHeadersHeight = 40
        Me.BranchGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.BranchGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AgencyNameColumn, Me.OneTouchCallColumn, Me.OneTouchLockColumn, Me.DriverAppPhoneCheckColumn, Me.PhoneNumberEditBanColumn, Me.DriverAppTabAutoMoveColumn, Me.OrderUseBanColumn, Me.SharedRefusalColumn, Me.DriverDeductionColumn, Me.DriverCommissionSumColumn, Me.DeductionPermissionColumn})
        Me.BranchGrid.Location = New System.Drawing.Point(3, 4)
        Me.BranchGrid.Name = "DBG_대리점_보기선택"
        Me.BranchGrid.RowHeadersVisible = False
        Me.BranchGrid.RowTemplate.Height = 23
        Me.BranchGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.BranchGrid.Size = New System.Drawing.Size(1153, 597)
        Me.BranchGrid.TabIndex = 4
        '
        'AgencyNameColumn
        '
        Me.AgencyNameColumn.HeaderText = "대리점명"
        Me.AgencyNameColumn.Name = "V_대리점명"
        Me.AgencyNameColumn.Width = 250
        '
        'OneTouchCallColumn
        '
        Me.OneTouchCallColumn.HeaderText = "원터치콜잡기"
        Me.OneTouchCallColumn.Name = "V_원터치콜잡기"
        Me.OneTouchCallColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OneTouchCallColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.OneTouchCallColumn.Width = 90
        '
        'OneTouchLockColumn
        '
        Me.OneTouchLockColumn.HeaderText = "원터치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설정금지"
        Me.OneTouchLockColumn.Name = "V_원터치설정금지"
        Me.OneTouchLockColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DriverAppPhoneCheckColumn
        '
        Me.DriverAppPhoneCheckColumn.HeaderText = "기사앱접속" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전화번호검사"
        Me.DriverAppPhoneCheckColumn.Name = "V_기사앱접속전화번호검사"
        Me.DriverAppPhoneCheckColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverAppPhoneCheckColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PhoneNumberEditBanColumn
        '
        Me.PhoneNumberEditBanColumn.HeaderText = "전화번호" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "수정금지"
        Me.PhoneNumberEditBanColumn.Name = "V_전화번호수정금지"
        Me.PhoneNumberEditBanColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DriverAppTabAutoMoveColumn
        '
        Me.DriverAppTabAutoMoveColumn.HeaderText = "기사앱전환" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사용허용"
        Me.DriverAppTabAutoMoveColumn.Name = "V_기사앱탭자동이동사용허용"
        Me.DriverAppTabAutoMoveColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverAppTabAutoMoveColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DriverAppTabAutoMoveColumn.Visible = False
        '
        'OrderUseBanColumn
        '
        Me.OrderUseBanColumn.HeaderText = "오더사용" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "금지"
        Me.OrderUseBanColumn.Name = "V_오더사용금지"
        Me.OrderUseBanColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'SharedRefusalColumn
        '
        Me.SharedRefusalColumn.HeaderText = "공유대리점기사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "거부콜설정권한"
        Me.SharedRefusalColumn.Name = "V_공유대리점기사거부콜설정권한"
        Me.SharedRefusalColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SharedRefusalColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DriverDeductionColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle2.NullValue = False
        Me.DriverDeductionColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DriverDeductionColumn.HeaderText = "총금액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "합산보기"
        Me.DriverDeductionColumn.Name = "V_기사수수료차감보기"
        '
        'DriverCommissionSumColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle5.NullValue = False
        Me.DriverCommissionSumColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DriverCommissionSumColumn.HeaderText = "단가보기"
        Me.DriverCommissionSumColumn.Name = "V_기사수수료합산보기"
        Me.DriverCommissionSumColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverCommissionSumColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DeductionPermissionColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle6.NullValue = False
        Me.DeductionPermissionColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DeductionPermissionColumn.HeaderText = "총차감" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "보기"
        Me.DeductionPermissionColumn.Name = "V_차감보기권한"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(3, 607)
        Me.CloseButton.Name = "Btn_대리점보기_닫기"
        Me.CloseButton.Size = New System.Drawing.Size(99, 29)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "닫   기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'Frm_0_설정_G_원터치콜설정_9가지설정_지사설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1162, 649)
        Me.Controls.Add(Me.SelectionPanel)
        Me.Name = "Frm_0_설정_G_원터치콜설정_9가지설정_지사설정"
        Me.Text = "TEST"
        Me.SelectionPanel.ResumeLayout(False)
        CType(Me.OriginalGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SelectionPanel As System.Windows.Forms.Panel
    Friend WithEvents OneTouchCallButton As System.Windows.Forms.Button
    Friend WithEvents BranchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents OriginalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PhoneCheckBanButton As System.Windows.Forms.Button
    Friend WithEvents DriverAppPhoneCheckButton As System.Windows.Forms.Button
    Friend WithEvents OneTouchLockButton As System.Windows.Forms.Button
    Friend WithEvents OrderAutoScreenBanButton As System.Windows.Forms.Button
    Friend WithEvents OrderAutoScreenButton As System.Windows.Forms.Button
    Friend WithEvents SharedRefusalButton As System.Windows.Forms.Button
    Friend WithEvents DeductionViewPermissionButton As System.Windows.Forms.Button
    Friend WithEvents DriverDeductionViewButton As System.Windows.Forms.Button
    Friend WithEvents ShopCommissionSumButton As System.Windows.Forms.Button
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OneTouchCallColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OneTouchLockColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverAppPhoneCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PhoneNumberEditBanColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverAppTabAutoMoveColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OrderUseBanColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SharedRefusalColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverDeductionColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverCommissionSumColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DeductionPermissionColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
End Namespace

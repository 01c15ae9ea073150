Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_거리요금재추가설정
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DeliveryAreaGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategorySettingColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LatitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LongitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DongColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EtcColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MapBrowser = New System.Windows.Forms.WebBrowser()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.AddChangeButton = New System.Windows.Forms.Button()
        Me.DestinationNameLabel = New System.Windows.Forms.Label()
        Me.DestinationNameBox = New System.Windows.Forms.TextBox()
        Me.AddressSearchBox = New System.Windows.Forms.TextBox()
        Me.AddressSearchButton = New System.Windows.Forms.Button()
        Me.DistrictLabel = New System.Windows.Forms.Label()
        Me.AddPanel = New System.Windows.Forms.Panel()
        Me.CategorySelectCombo = New System.Windows.Forms.ComboBox()
        Me.LatitudeLabel = New System.Windows.Forms.Label()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.LongitudeLabel = New System.Windows.Forms.Label()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.AddHintLabel = New System.Windows.Forms.Label()
        Me.ShadowGrid = New System.Windows.Forms.DataGridView()
        Me.CategoryBulkButton = New System.Windows.Forms.Button()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.SelectAllButton = New System.Windows.Forms.Button()
        CType(Me.DeliveryAreaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPanel.SuspendLayout()
        CType(Me.ShadowGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DeliveryAreaGrid
        '
        Me.DeliveryAreaGrid.AllowUserToAddRows = False
        Me.DeliveryAreaGrid.AllowUserToResizeColumns = False
        Me.DeliveryAreaGrid.AllowUserToResizeRows = False
        Me.DeliveryAreaGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeliveryAreaGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("나눔고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeliveryAreaGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DeliveryAreaGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DeliveryAreaGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.AgencyNameColumn, Me.NameColumn, Me.CategorySettingColumn, Me.LatitudeColumn, Me.LongitudeColumn, Me.CityColumn, Me.DongColumn, Me.EtcColumn, Me.IdColumn})
        Me.DeliveryAreaGrid.Location = New System.Drawing.Point(6, 40)
        Me.DeliveryAreaGrid.Name = "dbg배달지역"
        Me.DeliveryAreaGrid.ReadOnly = True
        Me.DeliveryAreaGrid.RowHeadersVisible = False
        Me.DeliveryAreaGrid.RowTemplate.Height = 23
        Me.DeliveryAreaGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DeliveryAreaGrid.Size = New System.Drawing.Size(325, 528)
        Me.DeliveryAreaGrid.TabIndex = 0
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = "선택"
        Me.SelectColumn.Name = "선택"
        Me.SelectColumn.ReadOnly = True
        Me.SelectColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SelectColumn.Width = 60
        '
        'AgencyNameColumn
        '
        Me.AgencyNameColumn.HeaderText = "대리점명"
        Me.AgencyNameColumn.Name = "대리점명"
        Me.AgencyNameColumn.ReadOnly = True
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = "지명"
        Me.NameColumn.Name = "지명"
        Me.NameColumn.ReadOnly = True
        '
        'CategorySettingColumn
        '
        Me.CategorySettingColumn.HeaderText = "구분"
        Me.CategorySettingColumn.Name = "카테고리설정"
        Me.CategorySettingColumn.ReadOnly = True
        Me.CategorySettingColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CategorySettingColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LatitudeColumn
        '
        Me.LatitudeColumn.HeaderText = "좌표위도"
        Me.LatitudeColumn.Name = "좌표위도"
        Me.LatitudeColumn.ReadOnly = True
        '
        'LongitudeColumn
        '
        Me.LongitudeColumn.HeaderText = "좌표경도"
        Me.LongitudeColumn.Name = "좌표경도"
        Me.LongitudeColumn.ReadOnly = True
        '
        'CityColumn
        '
        Me.CityColumn.HeaderText = "도시"
        Me.CityColumn.Name = "도시명"
        Me.CityColumn.ReadOnly = True
        '
        'DongColumn
        '
        Me.DongColumn.HeaderText = "동"
        Me.DongColumn.Name = "동명"
        Me.DongColumn.ReadOnly = True
        '
        'EtcColumn
        '
        Me.EtcColumn.HeaderText = "읍면"
        Me.EtcColumn.Name = "기타1"
        Me.EtcColumn.ReadOnly = True
        '
        'IdColumn
        '
        Me.IdColumn.HeaderText = "Name ID"
        Me.IdColumn.Name = "Nid"
        Me.IdColumn.ReadOnly = True
        '
        'MapBrowser
        '
        Me.MapBrowser.AllowWebBrowserDrop = False
        Me.MapBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapBrowser.IsWebBrowserContextMenuEnabled = False
        Me.MapBrowser.Location = New System.Drawing.Point(336, 7)
        Me.MapBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.MapBrowser.Name = "wwwMap"
        Me.MapBrowser.ScriptErrorsSuppressed = True
        Me.MapBrowser.ScrollBarsEnabled = False
        Me.MapBrowser.Size = New System.Drawing.Size(662, 561)
        Me.MapBrowser.TabIndex = 158
        Me.MapBrowser.WebBrowserShortcutsEnabled = False
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeleteButton.Location = New System.Drawing.Point(6, 602)
        Me.DeleteButton.Name = "btn해당삭제"
        Me.DeleteButton.Size = New System.Drawing.Size(122, 30)
        Me.DeleteButton.TabIndex = 159
        Me.DeleteButton.Text = "선택항목 삭제"
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'AddChangeButton
        '
        Me.AddChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddChangeButton.Location = New System.Drawing.Point(166, 603)
        Me.AddChangeButton.Name = "btn추가변경"
        Me.AddChangeButton.Size = New System.Drawing.Size(164, 29)
        Me.AddChangeButton.TabIndex = 160
        Me.AddChangeButton.Text = "변경,추가 목록 데이터 저장"
        Me.AddChangeButton.UseVisualStyleBackColor = False
        '
        'DestinationNameLabel
        '
        Me.DestinationNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinationNameLabel.Location = New System.Drawing.Point(286, 33)
        Me.DestinationNameLabel.Name = "LAB목적지명"
        Me.DestinationNameLabel.Size = New System.Drawing.Size(63, 21)
        Me.DestinationNameLabel.TabIndex = 161
        Me.DestinationNameLabel.Text = "이름:"
        Me.DestinationNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DestinationNameBox
        '
        Me.DestinationNameBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DestinationNameBox.Location = New System.Drawing.Point(351, 32)
        Me.DestinationNameBox.Name = "txt목적지명"
        Me.DestinationNameBox.Size = New System.Drawing.Size(219, 21)
        Me.DestinationNameBox.TabIndex = 162
        '
        'AddressSearchBox
        '
        Me.AddressSearchBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.AddressSearchBox.Location = New System.Drawing.Point(5, 32)
        Me.AddressSearchBox.Name = "txt주소검색"
        Me.AddressSearchBox.Size = New System.Drawing.Size(188, 21)
        Me.AddressSearchBox.TabIndex = 162
        '
        'AddressSearchButton
        '
        Me.AddressSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddressSearchButton.Location = New System.Drawing.Point(193, 32)
        Me.AddressSearchButton.Name = "btn해당주소검색"
        Me.AddressSearchButton.Size = New System.Drawing.Size(88, 25)
        Me.AddressSearchButton.TabIndex = 160
        Me.AddressSearchButton.Text = "주소검색"
        Me.AddressSearchButton.UseVisualStyleBackColor = False
        '
        'DistrictLabel
        '
        Me.DistrictLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DistrictLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DistrictLabel.Location = New System.Drawing.Point(7, 6)
        Me.DistrictLabel.Name = "lab해당동"
        Me.DistrictLabel.Size = New System.Drawing.Size(323, 31)
        Me.DistrictLabel.TabIndex = 164
        Me.DistrictLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddPanel
        '
        Me.AddPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddPanel.Controls.Add(Me.CategorySelectCombo)
        Me.AddPanel.Controls.Add(Me.LatitudeLabel)
        Me.AddPanel.Controls.Add(Me.AddButton)
        Me.AddPanel.Controls.Add(Me.LongitudeLabel)
        Me.AddPanel.Controls.Add(Me.AddressSearchButton)
        Me.AddPanel.Controls.Add(Me.CategoryLabel)
        Me.AddPanel.Controls.Add(Me.DestinationNameLabel)
        Me.AddPanel.Controls.Add(Me.AddressSearchBox)
        Me.AddPanel.Controls.Add(Me.DestinationNameBox)
        Me.AddPanel.Location = New System.Drawing.Point(336, 574)
        Me.AddPanel.Name = "pnl추가하기"
        Me.AddPanel.Size = New System.Drawing.Size(662, 60)
        Me.AddPanel.TabIndex = 166
        Me.AddPanel.Visible = False
        '
        'CategorySelectCombo
        '
        Me.CategorySelectCombo.FormattingEnabled = True
        Me.CategorySelectCombo.Items.AddRange(New Object() {"", "직영점", "전산시스템에 기입", "거점지", "대리점", "서브", "본사주문공장", "지정도착지"})
        Me.CategorySelectCombo.Location = New System.Drawing.Point(512, 6)
        Me.CategorySelectCombo.Name = "cmb카테고리선택"
        Me.CategorySelectCombo.Size = New System.Drawing.Size(147, 20)
        Me.CategorySelectCombo.TabIndex = 169
        Me.CategorySelectCombo.Text = "카테고리 선택"
        '
        'LatitudeLabel
        '
        Me.LatitudeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LatitudeLabel.Location = New System.Drawing.Point(199, 5)
        Me.LatitudeLabel.Name = "lab좌표지정위도"
        Me.LatitudeLabel.Size = New System.Drawing.Size(192, 22)
        Me.LatitudeLabel.TabIndex = 168
        Me.LatitudeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddButton.Location = New System.Drawing.Point(571, 32)
        Me.AddButton.Name = "btn추가"
        Me.AddButton.Size = New System.Drawing.Size(88, 24)
        Me.AddButton.TabIndex = 163
        Me.AddButton.Text = "추가하기"
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'LongitudeLabel
        '
        Me.LongitudeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LongitudeLabel.Location = New System.Drawing.Point(5, 5)
        Me.LongitudeLabel.Name = "lab좌표지정경도"
        Me.LongitudeLabel.Size = New System.Drawing.Size(188, 22)
        Me.LongitudeLabel.TabIndex = 168
        Me.LongitudeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CategoryLabel
        '
        Me.CategoryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryLabel.Location = New System.Drawing.Point(440, 6)
        Me.CategoryLabel.Name = "Label1"
        Me.CategoryLabel.Size = New System.Drawing.Size(70, 21)
        Me.CategoryLabel.TabIndex = 161
        Me.CategoryLabel.Text = "좌표경도"
        Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddHintLabel
        '
        Me.AddHintLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddHintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddHintLabel.Location = New System.Drawing.Point(346, 605)
        Me.AddHintLabel.Name = "lab_추가할목적지내용알림"
        Me.AddHintLabel.Size = New System.Drawing.Size(652, 25)
        Me.AddHintLabel.TabIndex = 167
        Me.AddHintLabel.Text = "좌표위도"
        Me.AddHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShadowGrid
        '
        Me.ShadowGrid.AllowUserToAddRows = False
        Me.ShadowGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ShadowGrid.Location = New System.Drawing.Point(348, 533)
        Me.ShadowGrid.Name = "dbg배달지역BK"
        Me.ShadowGrid.RowTemplate.Height = 23
        Me.ShadowGrid.Size = New System.Drawing.Size(288, 34)
        Me.ShadowGrid.TabIndex = 168
        Me.ShadowGrid.Visible = False
        '
        'CategoryBulkButton
        '
        Me.CategoryBulkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CategoryBulkButton.Location = New System.Drawing.Point(6, 574)
        Me.CategoryBulkButton.Name = "btn카테고리일괄면경"
        Me.CategoryBulkButton.Size = New System.Drawing.Size(122, 26)
        Me.CategoryBulkButton.TabIndex = 169
        Me.CategoryBulkButton.Text = "카테고리 일괄변경"
        Me.CategoryBulkButton.UseVisualStyleBackColor = True
        '
        'CategoryCombo
        '
        Me.CategoryCombo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Items.AddRange(New Object() {"", "직영점", "전산시스템에 기입", "거점지", "대리점", "서브", "본사주문공장", "지정도착지"})
        Me.CategoryCombo.Location = New System.Drawing.Point(131, 576)
        Me.CategoryCombo.Name = "cmb카테고리"
        Me.CategoryCombo.Size = New System.Drawing.Size(130, 20)
        Me.CategoryCombo.TabIndex = 170
        Me.CategoryCombo.Visible = False
        '
        'ChangeButton
        '
        Me.ChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChangeButton.Location = New System.Drawing.Point(263, 576)
        Me.ChangeButton.Name = "btn변경"
        Me.ChangeButton.Size = New System.Drawing.Size(67, 21)
        Me.ChangeButton.TabIndex = 171
        Me.ChangeButton.Text = "변경"
        Me.ChangeButton.UseVisualStyleBackColor = True
        Me.ChangeButton.Visible = False
        '
        'SelectAllButton
        '
        Me.SelectAllButton.Location = New System.Drawing.Point(7, 41)
        Me.SelectAllButton.Name = "btn모두선택"
        Me.SelectAllButton.Size = New System.Drawing.Size(50, 20)
        Me.SelectAllButton.TabIndex = 172
        Me.SelectAllButton.Text = "전체"
        Me.SelectAllButton.UseVisualStyleBackColor = True
        '
        'frm_거리요금재추가설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 640)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.ChangeButton)
        Me.Controls.Add(Me.CategoryCombo)
        Me.Controls.Add(Me.CategoryBulkButton)
        Me.Controls.Add(Me.ShadowGrid)
        Me.Controls.Add(Me.AddPanel)
        Me.Controls.Add(Me.AddHintLabel)
        Me.Controls.Add(Me.DistrictLabel)
        Me.Controls.Add(Me.AddChangeButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.MapBrowser)
        Me.Controls.Add(Me.DeliveryAreaGrid)
        Me.Name = "frm_거리요금재추가설정"
        CType(Me.DeliveryAreaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPanel.ResumeLayout(False)
        Me.AddPanel.PerformLayout()
        CType(Me.ShadowGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DeliveryAreaGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents AddChangeButton As System.Windows.Forms.Button
    Friend WithEvents DestinationNameLabel As System.Windows.Forms.Label
    Friend WithEvents DestinationNameBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressSearchButton As System.Windows.Forms.Button
    Friend WithEvents DistrictLabel As System.Windows.Forms.Label
    Friend WithEvents AddPanel As System.Windows.Forms.Panel
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents AddHintLabel As System.Windows.Forms.Label
    Friend WithEvents LongitudeLabel As System.Windows.Forms.Label
    Friend WithEvents LatitudeLabel As System.Windows.Forms.Label
    Friend WithEvents ShadowGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CategoryBulkButton As System.Windows.Forms.Button
    Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents CategorySelectCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategorySettingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LatitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DongColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EtcColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace

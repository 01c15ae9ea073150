Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_A_배달지역_설정_2025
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
        Me.BottomCloseButton = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.SearchStartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.SearchEndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.PeriodSelectButton = New System.Windows.Forms.Button()
        Me.RateMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteZoneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddZoneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BodyPanel = New System.Windows.Forms.Panel()
        Me.DecrementButton = New System.Windows.Forms.Button()
        Me.IncrementButton = New System.Windows.Forms.Button()
        Me.AreaGrid = New System.Windows.Forms.DataGridView()
        Me.NoticeLabelThree = New System.Windows.Forms.Label()
        Me.MapBrowser = New System.Windows.Forms.WebBrowser()
        Me.MapPanel = New System.Windows.Forms.Panel()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.UndoLastButton = New System.Windows.Forms.Button()
        Me.SaveAreaButton = New System.Windows.Forms.Button()
        Me.EditMapButton = New System.Windows.Forms.Button()
        Me.StartDrawButton = New System.Windows.Forms.Button()
        Me.NoticeLabelTwo = New System.Windows.Forms.Label()
        Me.NoticeLabelOne = New System.Windows.Forms.Label()
        Me.PatentPanel = New System.Windows.Forms.Panel()
        Me.HeaderLabelLeft = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.PatentNumberLabel = New System.Windows.Forms.Label()
        Me.FooterLabelLeft = New System.Windows.Forms.Label()
        Me.FooterLabelRight = New System.Windows.Forms.Label()
        Me.StoreSelectTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ZoneRateMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZoneRateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RateMenu.SuspendLayout()
        Me.BodyPanel.SuspendLayout()
        CType(Me.AreaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MapPanel.SuspendLayout()
        Me.PatentPanel.SuspendLayout()
        Me.ZoneRateMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomCloseButton
        '
        Me.BottomCloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BottomCloseButton.Location = New System.Drawing.Point(893, 733)
        Me.BottomCloseButton.Name = "Button3"
        Me.BottomCloseButton.Size = New System.Drawing.Size(104, 27)
        Me.BottomCloseButton.TabIndex = 112
        Me.BottomCloseButton.Text = "닫기"
        Me.BottomCloseButton.UseVisualStyleBackColor = True
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.Location = New System.Drawing.Point(309, 734)
        Me.SearchButton.Name = "Button4"
        Me.SearchButton.Size = New System.Drawing.Size(83, 27)
        Me.SearchButton.TabIndex = 110
        Me.SearchButton.Text = "검색하기"
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'SearchStartDateBox
        '
        Me.SearchStartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchStartDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchStartDateBox.Location = New System.Drawing.Point(82, 735)
        Me.SearchStartDateBox.Mask = "0000-00-00"
        Me.SearchStartDateBox.Name = "msk검색시작일자"
        Me.SearchStartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.SearchStartDateBox.TabIndex = 106
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(178, 743)
        Me.StartDateLabel.Name = "Label7"
        Me.StartDateLabel.Size = New System.Drawing.Size(29, 12)
        Me.StartDateLabel.TabIndex = 109
        Me.StartDateLabel.Text = "부터"
        '
        'SearchEndDateBox
        '
        Me.SearchEndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchEndDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchEndDateBox.Location = New System.Drawing.Point(210, 735)
        Me.SearchEndDateBox.Mask = "0000-00-00"
        Me.SearchEndDateBox.Name = "msk검색종료"
        Me.SearchEndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.SearchEndDateBox.TabIndex = 108
        '
        'PeriodSelectButton
        '
        Me.PeriodSelectButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PeriodSelectButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PeriodSelectButton.Location = New System.Drawing.Point(4, 735)
        Me.PeriodSelectButton.Name = "Button6"
        Me.PeriodSelectButton.Size = New System.Drawing.Size(79, 25)
        Me.PeriodSelectButton.TabIndex = 107
        Me.PeriodSelectButton.Text = "기간선택"
        Me.PeriodSelectButton.UseVisualStyleBackColor = False
        '
        'RateMenu
        '
        Me.RateMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteZoneMenuItem, Me.AddZoneMenuItem})
        Me.RateMenu.Name = "ContextMenuStrip1"
        Me.RateMenu.Size = New System.Drawing.Size(215, 48)
        '
        'DeleteZoneMenuItem
        '
        Me.DeleteZoneMenuItem.Name = "선택동삭제하기ToolStripMenuItem"
        Me.DeleteZoneMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.DeleteZoneMenuItem.Text = "외곽 구역(동) 삭제하기"
        '
        'AddZoneMenuItem
        '
        Me.AddZoneMenuItem.Name = "선택동배달지역추가하기ToolStripMenuItem"
        Me.AddZoneMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AddZoneMenuItem.Text = "구역(동)의 요금 수정하기"
        '
        'BodyPanel
        '
        Me.BodyPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BodyPanel.BackColor = System.Drawing.Color.White
        Me.BodyPanel.Controls.Add(Me.DecrementButton)
        Me.BodyPanel.Controls.Add(Me.IncrementButton)
        Me.BodyPanel.Controls.Add(Me.AreaGrid)
        Me.BodyPanel.Controls.Add(Me.NoticeLabelThree)
        Me.BodyPanel.Controls.Add(Me.MapBrowser)
        Me.BodyPanel.Location = New System.Drawing.Point(1, 129)
        Me.BodyPanel.Name = "P_예외지역_설정_map2_배경"
        Me.BodyPanel.Size = New System.Drawing.Size(947, 521)
        Me.BodyPanel.TabIndex = 120
        '
        'DecrementButton
        '
        Me.DecrementButton.Location = New System.Drawing.Point(422, 133)
        Me.DecrementButton.Name = "Button2"
        Me.DecrementButton.Size = New System.Drawing.Size(85, 45)
        Me.DecrementButton.TabIndex = 172
        Me.DecrementButton.Text = "점검"
        Me.DecrementButton.UseVisualStyleBackColor = True
        Me.DecrementButton.Visible = False
        '
        'IncrementButton
        '
        Me.IncrementButton.Location = New System.Drawing.Point(215, 142)
        Me.IncrementButton.Name = "Button1"
        Me.IncrementButton.Size = New System.Drawing.Size(104, 37)
        Me.IncrementButton.TabIndex = 171
        Me.IncrementButton.Text = "Button1"
        Me.IncrementButton.UseVisualStyleBackColor = True
        Me.IncrementButton.Visible = False
        '
        'AreaGrid
        '
        Me.AreaGrid.AllowUserToAddRows = False
        Me.AreaGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AreaGrid.Location = New System.Drawing.Point(82, 368)
        Me.AreaGrid.Name = "DBG_설정된_지도영역"
        Me.AreaGrid.RowTemplate.Height = 23
        Me.AreaGrid.Size = New System.Drawing.Size(299, 74)
        Me.AreaGrid.TabIndex = 170
        Me.AreaGrid.Visible = False
        '
        'NoticeLabelThree
        '
        Me.NoticeLabelThree.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.NoticeLabelThree.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoticeLabelThree.ForeColor = System.Drawing.Color.White
        Me.NoticeLabelThree.Location = New System.Drawing.Point(209, 8)
        Me.NoticeLabelThree.Name = "Lab_설명3"
        Me.NoticeLabelThree.Size = New System.Drawing.Size(523, 27)
        Me.NoticeLabelThree.TabIndex = 169
        Me.NoticeLabelThree.Text = "3. 구역番号를 입력하고 저장하기를 누르세요."
        Me.NoticeLabelThree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MapBrowser
        '
        Me.MapBrowser.AllowWebBrowserDrop = False
        Me.MapBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapBrowser.IsWebBrowserContextMenuEnabled = False
        Me.MapBrowser.Location = New System.Drawing.Point(3, 3)
        Me.MapBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.MapBrowser.Name = "wwwmap2"
        Me.MapBrowser.ScriptErrorsSuppressed = True
        Me.MapBrowser.ScrollBarsEnabled = False
        Me.MapBrowser.Size = New System.Drawing.Size(941, 515)
        Me.MapBrowser.TabIndex = 163
        '
        'MapPanel
        '
        Me.MapPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapPanel.BackColor = System.Drawing.Color.White
        Me.MapPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MapPanel.Controls.Add(Me.CloseButton)
        Me.MapPanel.Controls.Add(Me.UndoLastButton)
        Me.MapPanel.Controls.Add(Me.SaveAreaButton)
        Me.MapPanel.Controls.Add(Me.EditMapButton)
        Me.MapPanel.Controls.Add(Me.StartDrawButton)
        Me.MapPanel.Controls.Add(Me.NoticeLabelTwo)
        Me.MapPanel.Controls.Add(Me.NoticeLabelOne)
        Me.MapPanel.Controls.Add(Me.PatentPanel)
        Me.MapPanel.Controls.Add(Me.BodyPanel)
        Me.MapPanel.Location = New System.Drawing.Point(1, 8)
        Me.MapPanel.Name = "P_예외지역_설정_map2"
        Me.MapPanel.Size = New System.Drawing.Size(952, 655)
        Me.MapPanel.TabIndex = 119
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(870, 43)
        Me.CloseButton.Name = "Btn_닫기"
        Me.CloseButton.Size = New System.Drawing.Size(74, 78)
        Me.CloseButton.TabIndex = 171
        Me.CloseButton.Text = "X"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'UndoLastButton
        '
        Me.UndoLastButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UndoLastButton.Location = New System.Drawing.Point(182, 75)
        Me.UndoLastButton.Name = "btnCancelLastClick"
        Me.UndoLastButton.Size = New System.Drawing.Size(114, 47)
        Me.UndoLastButton.TabIndex = 170
        Me.UndoLastButton.Text = "직전 클릭 취소"
        Me.UndoLastButton.UseVisualStyleBackColor = False
        '
        'SaveAreaButton
        '
        Me.SaveAreaButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveAreaButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SaveAreaButton.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SaveAreaButton.ForeColor = System.Drawing.Color.Black
        Me.SaveAreaButton.Location = New System.Drawing.Point(720, 43)
        Me.SaveAreaButton.Name = "Btn_대리점_영역저장"
        Me.SaveAreaButton.Size = New System.Drawing.Size(115, 79)
        Me.SaveAreaButton.TabIndex = 168
        Me.SaveAreaButton.Text = "요금제설정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "닫기"
        Me.SaveAreaButton.UseVisualStyleBackColor = False
        '
        'EditMapButton
        '
        Me.EditMapButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.EditMapButton.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EditMapButton.ForeColor = System.Drawing.Color.White
        Me.EditMapButton.Location = New System.Drawing.Point(93, 45)
        Me.EditMapButton.Name = "btn_지도수정"
        Me.EditMapButton.Size = New System.Drawing.Size(83, 79)
        Me.EditMapButton.TabIndex = 168
        Me.EditMapButton.Text = "지도영역" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "수정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지도영역 확정"
        Me.EditMapButton.UseVisualStyleBackColor = False
        '
        'StartDrawButton
        '
        Me.StartDrawButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.StartDrawButton.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDrawButton.ForeColor = System.Drawing.Color.White
        Me.StartDrawButton.Location = New System.Drawing.Point(4, 45)
        Me.StartDrawButton.Name = "BTN_지도영역_그리기_시작"
        Me.StartDrawButton.Size = New System.Drawing.Size(83, 79)
        Me.StartDrawButton.TabIndex = 168
        Me.StartDrawButton.Text = "지도영역" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "그리기 시작"
        Me.StartDrawButton.UseVisualStyleBackColor = False
        '
        'NoticeLabelTwo
        '
        Me.NoticeLabelTwo.BackColor = System.Drawing.Color.White
        Me.NoticeLabelTwo.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoticeLabelTwo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.NoticeLabelTwo.Location = New System.Drawing.Point(329, 75)
        Me.NoticeLabelTwo.Name = "Lab_설명2"
        Me.NoticeLabelTwo.Size = New System.Drawing.Size(296, 27)
        Me.NoticeLabelTwo.TabIndex = 169
        Me.NoticeLabelTwo.Text = "2. 区域を順序通りにクリックすればマップに黄色線で영역のみ表示"
        Me.NoticeLabelTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoticeLabelOne
        '
        Me.NoticeLabelOne.BackColor = System.Drawing.Color.White
        Me.NoticeLabelOne.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoticeLabelOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.NoticeLabelOne.Location = New System.Drawing.Point(210, 48)
        Me.NoticeLabelOne.Name = "Lab_설명1"
        Me.NoticeLabelOne.Size = New System.Drawing.Size(523, 27)
        Me.NoticeLabelOne.TabIndex = 169
        Me.NoticeLabelOne.Text = "1. 지도영역 그리기 시작을 누르면 현재 지도영역을 초기화 합니다."
        Me.NoticeLabelOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PatentPanel
        '
        Me.PatentPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PatentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.PatentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PatentPanel.Controls.Add(Me.HeaderLabelLeft)
        Me.PatentPanel.Controls.Add(Me.SubtitleLabel)
        Me.PatentPanel.Controls.Add(Me.PatentNumberLabel)
        Me.PatentPanel.Controls.Add(Me.FooterLabelLeft)
        Me.PatentPanel.Controls.Add(Me.FooterLabelRight)
        Me.PatentPanel.Location = New System.Drawing.Point(1, 1)
        Me.PatentPanel.Name = "p_특허출원판넬"
        Me.PatentPanel.Size = New System.Drawing.Size(950, 42)
        Me.PatentPanel.TabIndex = 167
        '
        'HeaderLabelLeft
        '
        Me.HeaderLabelLeft.AutoSize = True
        Me.HeaderLabelLeft.ForeColor = System.Drawing.Color.White
        Me.HeaderLabelLeft.Location = New System.Drawing.Point(10, 21)
        Me.HeaderLabelLeft.Name = "Label12"
        Me.HeaderLabelLeft.Size = New System.Drawing.Size(89, 12)
        Me.HeaderLabelLeft.TabIndex = 165
        Me.HeaderLabelLeft.Text = "名　　　　稱"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.White
        Me.SubtitleLabel.Location = New System.Drawing.Point(225, 21)
        Me.SubtitleLabel.Name = "Label13"
        Me.SubtitleLabel.Size = New System.Drawing.Size(115, 12)
        Me.SubtitleLabel.TabIndex = 165
        Me.SubtitleLabel.Text = "ＯＣＲシステムを利用して大量輸送送り状から発送地を探し出す方法"
        '
        'PatentNumberLabel
        '
        Me.PatentNumberLabel.AutoSize = True
        Me.PatentNumberLabel.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PatentNumberLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PatentNumberLabel.Location = New System.Drawing.Point(101, 18)
        Me.PatentNumberLabel.Name = "Lab_특허번호"
        Me.PatentNumberLabel.Size = New System.Drawing.Size(112, 17)
        Me.PatentNumberLabel.TabIndex = 165
        Me.PatentNumberLabel.Text = "특허번호：紀１１３２２２１号"
        '
        'FooterLabelLeft
        '
        Me.FooterLabelLeft.AutoSize = True
        Me.FooterLabelLeft.ForeColor = System.Drawing.Color.White
        Me.FooterLabelLeft.Location = New System.Drawing.Point(10, 5)
        Me.FooterLabelLeft.Name = "Label14"
        Me.FooterLabelLeft.Size = New System.Drawing.Size(89, 12)
        Me.FooterLabelLeft.TabIndex = 165
        Me.FooterLabelLeft.Text = "特許出願中權　電子掲示版"
        '
        'FooterLabelRight
        '
        Me.FooterLabelRight.AutoSize = True
        Me.FooterLabelRight.ForeColor = System.Drawing.Color.White
        Me.FooterLabelRight.Location = New System.Drawing.Point(102, 5)
        Me.FooterLabelRight.Name = "Label19"
        Me.FooterLabelRight.Size = New System.Drawing.Size(289, 12)
        Me.FooterLabelRight.TabIndex = 165
        Me.FooterLabelRight.Text = "特許出願番號"
        '
        'StoreSelectTimer
        '
        Me.StoreSelectTimer.Enabled = True
        '
        'ZoneRateMenu
        '
        Me.ZoneRateMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoneRateMenuItem})
        Me.ZoneRateMenu.Name = "cm요금제설정"
        Me.ZoneRateMenu.Size = New System.Drawing.Size(183, 26)
        '
        'ZoneRateMenuItem
        '
        Me.ZoneRateMenuItem.Name = "ToolStripMenuItem1"
        Me.ZoneRateMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ZoneRateMenuItem.Text = "구역 요금 수정하기"
        '
        'DelayTimer
        '
        Me.DelayTimer.Interval = 1000
        '
        'frm_A_배달지역_설정_2025
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(955, 662)
        Me.Controls.Add(Me.MapPanel)
        Me.Controls.Add(Me.BottomCloseButton)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.SearchStartDateBox)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.SearchEndDateBox)
        Me.Controls.Add(Me.PeriodSelectButton)
        Me.KeyPreview = True
        Me.Name = "frm_A_배달지역_설정_2025"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "배달지역 설정"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RateMenu.ResumeLayout(False)
        Me.BodyPanel.ResumeLayout(False)
        CType(Me.AreaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MapPanel.ResumeLayout(False)
        Me.PatentPanel.ResumeLayout(False)
        Me.PatentPanel.PerformLayout()
        Me.ZoneRateMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BottomCloseButton As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents SearchStartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents SearchEndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PeriodSelectButton As System.Windows.Forms.Button
    Friend WithEvents RateMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteZoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddZoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StoreSelectTimer As System.Windows.Forms.Timer
    Friend WithEvents MapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents MapPanel As System.Windows.Forms.Panel
    Friend WithEvents PatentPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderLabelLeft As System.Windows.Forms.Label
    Friend WithEvents PatentNumberLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabelLeft As System.Windows.Forms.Label
    Friend WithEvents FooterLabelRight As System.Windows.Forms.Label
    Friend WithEvents ZoneRateMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZoneRateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BodyPanel As System.Windows.Forms.Panel
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents StartDrawButton As System.Windows.Forms.Button
    Friend WithEvents NoticeLabelThree As System.Windows.Forms.Label
    Friend WithEvents NoticeLabelTwo As System.Windows.Forms.Label
    Friend WithEvents NoticeLabelOne As System.Windows.Forms.Label
    Friend WithEvents SaveAreaButton As System.Windows.Forms.Button
    Friend WithEvents EditMapButton As System.Windows.Forms.Button
    Friend WithEvents AreaGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DelayTimer As System.Windows.Forms.Timer
    Friend WithEvents DecrementButton As System.Windows.Forms.Button
    Friend WithEvents IncrementButton As System.Windows.Forms.Button
    Friend WithEvents UndoLastButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
End Namespace

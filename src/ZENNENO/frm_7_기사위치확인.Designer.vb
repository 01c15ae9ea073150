Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_7_기사위치확인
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
        Me.wwwMap = New System.Windows.Forms.WebBrowser()
        Me.btn전체보기 = New System.Windows.Forms.Button()
        Me.btn초기화 = New System.Windows.Forms.Button()
        Me.chk기사이름표보기 = New System.Windows.Forms.CheckBox()
        Me.chkGPS의무사용 = New System.Windows.Forms.CheckBox()
        Me.dbg전표내역 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lab접수기사 = New System.Windows.Forms.Label()
        Me.dbg표시하기 = New System.Windows.Forms.DataGridView()
        Me.경과시간 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.목적지 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg기사명 = New System.Windows.Forms.DataGridView()
        Me.건수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.기사 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.전화 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.대리점 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg기사상태 = New System.Windows.Forms.DataGridView()
        Me.timer_지도갱신 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dbg전표내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg표시하기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg기사명, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg기사상태, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wwwMap
        '
        Me.wwwMap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wwwMap.IsWebBrowserContextMenuEnabled = False
        Me.wwwMap.Location = New System.Drawing.Point(254, 9)
        Me.wwwMap.Margin = New System.Windows.Forms.Padding(0)
        Me.wwwMap.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwMap.Name = "wwwMap"
        Me.wwwMap.ScriptErrorsSuppressed = True
        Me.wwwMap.ScrollBarsEnabled = False
        Me.wwwMap.Size = New System.Drawing.Size(745, 644)
        Me.wwwMap.TabIndex = 1
        Me.wwwMap.TabStop = False
        Me.wwwMap.WebBrowserShortcutsEnabled = False
        '
        'btn전체보기
        '
        Me.btn전체보기.Location = New System.Drawing.Point(4, 12)
        Me.btn전체보기.Name = "btn전체보기"
        Me.btn전체보기.Size = New System.Drawing.Size(245, 23)
        Me.btn전체보기.TabIndex = 5
        Me.btn전체보기.Text = "전체보기"
        Me.btn전체보기.UseVisualStyleBackColor = True
        '
        'btn초기화
        '
        Me.btn초기화.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn초기화.Location = New System.Drawing.Point(4, 630)
        Me.btn초기화.Name = "btn초기화"
        Me.btn초기화.Size = New System.Drawing.Size(245, 23)
        Me.btn초기화.TabIndex = 63
        Me.btn초기화.Text = "초기 설정 위치로 (초기화)"
        Me.btn초기화.UseVisualStyleBackColor = True
        '
        'chk기사이름표보기
        '
        Me.chk기사이름표보기.AutoSize = True
        Me.chk기사이름표보기.Location = New System.Drawing.Point(14, 64)
        Me.chk기사이름표보기.Name = "chk기사이름표보기"
        Me.chk기사이름표보기.Size = New System.Drawing.Size(144, 16)
        Me.chk기사이름표보기.TabIndex = 64
        Me.chk기사이름표보기.Text = "기사이름(차량번호.)"
        Me.chk기사이름표보기.UseVisualStyleBackColor = True
        '
        'chkGPS의무사용
        '
        Me.chkGPS의무사용.AutoSize = True
        Me.chkGPS의무사용.Location = New System.Drawing.Point(14, 42)
        Me.chkGPS의무사용.Name = "chkGPS의무사용"
        Me.chkGPS의무사용.Size = New System.Drawing.Size(121, 16)
        Me.chkGPS의무사용.TabIndex = 72
        Me.chkGPS의무사용.Text = "GPS 의무사용"
        Me.chkGPS의무사용.UseVisualStyleBackColor = True
        '
        'dbg전표내역
        '
        Me.dbg전표내역.AllowUserToAddRows = False
        Me.dbg전표내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg전표내역.Location = New System.Drawing.Point(522, 479)
        Me.dbg전표내역.Name = "dbg전표내역"
        Me.dbg전표내역.RowTemplate.Height = 23
        Me.dbg전표내역.Size = New System.Drawing.Size(426, 145)
        Me.dbg전표내역.TabIndex = 75
        Me.dbg전표내역.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lab접수기사)
        Me.Panel1.Controls.Add(Me.dbg표시하기)
        Me.Panel1.Location = New System.Drawing.Point(257, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 100)
        Me.Panel1.TabIndex = 76
        Me.Panel1.Visible = False
        '
        'lab접수기사
        '
        Me.lab접수기사.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lab접수기사.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab접수기사.ForeColor = System.Drawing.Color.Blue
        Me.lab접수기사.Location = New System.Drawing.Point(170, 4)
        Me.lab접수기사.Name = "lab접수기사"
        Me.lab접수기사.Size = New System.Drawing.Size(233, 23)
        Me.lab접수기사.TabIndex = 2
        Me.lab접수기사.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg표시하기
        '
        Me.dbg표시하기.AllowUserToAddRows = False
        Me.dbg표시하기.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg표시하기.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg표시하기.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg표시하기.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg표시하기.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.경과시간, Me.상점명, Me.목적지})
        Me.dbg표시하기.Location = New System.Drawing.Point(3, 30)
        Me.dbg표시하기.Name = "dbg표시하기"
        Me.dbg표시하기.RowHeadersVisible = False
        Me.dbg표시하기.RowTemplate.Height = 23
        Me.dbg표시하기.Size = New System.Drawing.Size(555, 65)
        Me.dbg표시하기.TabIndex = 1
        '
        '경과시간
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.경과시간.DefaultCellStyle = DataGridViewCellStyle2
        Me.경과시간.HeaderText = "경과시간"
        Me.경과시간.Name = "경과시간"
        '
        '상점명
        '
        Me.상점명.HeaderText = "상점명"
        Me.상점명.Name = "상점명"
        Me.상점명.Width = 150
        '
        '목적지
        '
        Me.목적지.FillWeight = 200.0!
        Me.목적지.HeaderText = "목적지"
        Me.목적지.Name = "목적지"
        Me.목적지.Width = 300
        '
        'dbg기사명
        '
        Me.dbg기사명.AllowUserToAddRows = False
        Me.dbg기사명.AllowUserToResizeRows = False
        Me.dbg기사명.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg기사명.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg기사명.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg기사명.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg기사명.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.건수, Me.기사, Me.전화, Me.대리점})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg기사명.DefaultCellStyle = DataGridViewCellStyle4
        Me.dbg기사명.Location = New System.Drawing.Point(1, 86)
        Me.dbg기사명.Name = "dbg기사명"
        Me.dbg기사명.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg기사명.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dbg기사명.RowHeadersVisible = False
        Me.dbg기사명.RowTemplate.Height = 23
        Me.dbg기사명.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg기사명.Size = New System.Drawing.Size(248, 538)
        Me.dbg기사명.TabIndex = 77
        '
        '건수
        '
        Me.건수.HeaderText = "건수"
        Me.건수.Name = "건수"
        Me.건수.ReadOnly = True
        '
        '기사
        '
        Me.기사.HeaderText = "기사명"
        Me.기사.Name = "기사"
        Me.기사.ReadOnly = True
        '
        '전화
        '
        Me.전화.HeaderText = "전화"
        Me.전화.Name = "전화"
        Me.전화.ReadOnly = True
        '
        '대리점
        '
        Me.대리점.HeaderText = "대리점"
        Me.대리점.Name = "대리점"
        Me.대리점.ReadOnly = True
        '
        'dbg기사상태
        '
        Me.dbg기사상태.AllowUserToAddRows = False
        Me.dbg기사상태.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg기사상태.Location = New System.Drawing.Point(281, 600)
        Me.dbg기사상태.Name = "dbg기사상태"
        Me.dbg기사상태.RowTemplate.Height = 23
        Me.dbg기사상태.Size = New System.Drawing.Size(185, 24)
        Me.dbg기사상태.TabIndex = 153
        Me.dbg기사상태.Visible = False
        '
        'timer_지도갱신
        '
        Me.timer_지도갱신.Enabled = True
        Me.timer_지도갱신.Interval = 5000
        '
        'frm_7_기사위치확인
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 662)
        Me.Controls.Add(Me.dbg기사상태)
        Me.Controls.Add(Me.dbg기사명)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg전표내역)
        Me.Controls.Add(Me.chkGPS의무사용)
        Me.Controls.Add(Me.chk기사이름표보기)
        Me.Controls.Add(Me.btn초기화)
        Me.Controls.Add(Me.btn전체보기)
        Me.Controls.Add(Me.wwwMap)
        Me.Name = "frm_7_기사위치확인"
        Me.Text = "기사현황 위치확인"
        CType(Me.dbg전표내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dbg표시하기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg기사명, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg기사상태, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents btn전체보기 As System.Windows.Forms.Button
    Friend WithEvents btn초기화 As System.Windows.Forms.Button
    Friend WithEvents chk기사이름표보기 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGPS의무사용 As System.Windows.Forms.CheckBox
    Friend WithEvents dbg전표내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lab접수기사 As System.Windows.Forms.Label
    Friend WithEvents dbg표시하기 As System.Windows.Forms.DataGridView
    Friend WithEvents 경과시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 목적지 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg기사명 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg기사상태 As System.Windows.Forms.DataGridView
    Friend WithEvents timer_지도갱신 As System.Windows.Forms.Timer
    Friend WithEvents 건수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기사 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 대리점 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace

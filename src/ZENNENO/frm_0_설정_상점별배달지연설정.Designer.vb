Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_상점별배달지연설정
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
        Me.Dbg업체테이블 = New System.Windows.Forms.DataGridView()
        Me.전체선 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.지연시간 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.관리업소 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P_설명 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb설정시간 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dbg상점1 = New System.Windows.Forms.DataGridView()
        Me.btn모두선택 = New System.Windows.Forms.Button()
        Me.CHK관리업소만_보기 = New System.Windows.Forms.CheckBox()
        Me.LAB_콜수현황_상점갯수 = New System.Windows.Forms.Label()
        CType(Me.Dbg업체테이블, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_설명.SuspendLayout()
        CType(Me.dbg상점1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dbg업체테이블
        '
        Me.Dbg업체테이블.AllowUserToAddRows = False
        Me.Dbg업체테이블.AllowUserToResizeColumns = False
        Me.Dbg업체테이블.AllowUserToResizeRows = False
        Me.Dbg업체테이블.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dbg업체테이블.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dbg업체테이블.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Dbg업체테이블.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.전체선, Me.상점명, Me.지연시간, Me.REC, Me.관리업소})
        Me.Dbg업체테이블.Location = New System.Drawing.Point(7, 67)
        Me.Dbg업체테이블.Name = "Dbg업체테이블"
        Me.Dbg업체테이블.RowHeadersVisible = False
        Me.Dbg업체테이블.RowTemplate.Height = 23
        Me.Dbg업체테이블.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dbg업체테이블.Size = New System.Drawing.Size(438, 472)
        Me.Dbg업체테이블.TabIndex = 0
        '
        '전체선
        '
        Me.전체선.HeaderText = ""
        Me.전체선.Name = "전체선"
        Me.전체선.Width = 65
        '
        '상점명
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.상점명.DefaultCellStyle = DataGridViewCellStyle2
        Me.상점명.HeaderText = "상점명"
        Me.상점명.Name = "상점명"
        Me.상점명.Width = 240
        '
        '지연시간
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.지연시간.DefaultCellStyle = DataGridViewCellStyle3
        Me.지연시간.HeaderText = "지연시간"
        Me.지연시간.Name = "지연시간"
        Me.지연시간.Width = 180
        '
        'REC
        '
        Me.REC.HeaderText = "상점코드"
        Me.REC.Name = "REC"
        Me.REC.Visible = False
        '
        '관리업소
        '
        Me.관리업소.HeaderText = "업소"
        Me.관리업소.Name = "관리업소"
        '
        'P_설명
        '
        Me.P_설명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.P_설명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_설명.Controls.Add(Me.Label3)
        Me.P_설명.Location = New System.Drawing.Point(7, 5)
        Me.P_설명.Name = "P_설명"
        Me.P_설명.Size = New System.Drawing.Size(438, 34)
        Me.P_설명.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "* 배달(픽업)의뢰시 선택한 상점은 입력된 시간동안 배차가 이루어지지 않습니다."
        '
        'cmb설정시간
        '
        Me.cmb설정시간.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb설정시간.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb설정시간.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb설정시간.FormattingEnabled = True
        Me.cmb설정시간.Items.AddRange(New Object() {"해제 ", "1분", "5분", "10분", "15분", "20분", "25분", "30분", "35분", "40분", "고정"})
        Me.cmb설정시간.Location = New System.Drawing.Point(8, 547)
        Me.cmb설정시간.Name = "cmb설정시간"
        Me.cmb설정시간.Size = New System.Drawing.Size(209, 24)
        Me.cmb설정시간.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(247, 545)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(198, 31)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "지연시간 변경"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'dbg상점1
        '
        Me.dbg상점1.AllowUserToAddRows = False
        Me.dbg상점1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg상점1.Location = New System.Drawing.Point(198, 495)
        Me.dbg상점1.Name = "dbg상점1"
        Me.dbg상점1.RowTemplate.Height = 23
        Me.dbg상점1.Size = New System.Drawing.Size(255, 50)
        Me.dbg상점1.TabIndex = 4
        Me.dbg상점1.Visible = False
        '
        'btn모두선택
        '
        Me.btn모두선택.Location = New System.Drawing.Point(8, 69)
        Me.btn모두선택.Name = "btn모두선택"
        Me.btn모두선택.Size = New System.Drawing.Size(62, 19)
        Me.btn모두선택.TabIndex = 5
        Me.btn모두선택.Text = "모두 선택"
        Me.btn모두선택.UseVisualStyleBackColor = True
        '
        'CHK관리업소만_보기
        '
        Me.CHK관리업소만_보기.AutoSize = True
        Me.CHK관리업소만_보기.Location = New System.Drawing.Point(10, 47)
        Me.CHK관리업소만_보기.Name = "CHK관리업소만_보기"
        Me.CHK관리업소만_보기.Size = New System.Drawing.Size(164, 16)
        Me.CHK관리업소만_보기.TabIndex = 6
        Me.CHK관리업소만_보기.Text = "관리업소 체크상점만 보기"
        Me.CHK관리업소만_보기.UseVisualStyleBackColor = True
        '
        'LAB_콜수현황_상점갯수
        '
        Me.LAB_콜수현황_상점갯수.AutoSize = True
        Me.LAB_콜수현황_상점갯수.BackColor = System.Drawing.SystemColors.Control
        Me.LAB_콜수현황_상점갯수.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LAB_콜수현황_상점갯수.ForeColor = System.Drawing.Color.DimGray
        Me.LAB_콜수현황_상점갯수.Location = New System.Drawing.Point(268, 45)
        Me.LAB_콜수현황_상점갯수.Name = "LAB_콜수현황_상점갯수"
        Me.LAB_콜수현황_상점갯수.Size = New System.Drawing.Size(0, 17)
        Me.LAB_콜수현황_상점갯수.TabIndex = 151
        Me.LAB_콜수현황_상점갯수.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_0_설정_상점별배달지연설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 583)
        Me.Controls.Add(Me.LAB_콜수현황_상점갯수)
        Me.Controls.Add(Me.CHK관리업소만_보기)
        Me.Controls.Add(Me.btn모두선택)
        Me.Controls.Add(Me.dbg상점1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmb설정시간)
        Me.Controls.Add(Me.P_설명)
        Me.Controls.Add(Me.Dbg업체테이블)
        Me.Name = "frm_0_설정_상점별배달지연설정"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "상점별 배달지연 설정"
        CType(Me.Dbg업체테이블, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_설명.ResumeLayout(False)
        Me.P_설명.PerformLayout()
        CType(Me.dbg상점1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dbg업체테이블 As System.Windows.Forms.DataGridView
    Friend WithEvents P_설명 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb설정시간 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dbg상점1 As System.Windows.Forms.DataGridView
    Friend WithEvents btn모두선택 As System.Windows.Forms.Button
    Friend WithEvents CHK관리업소만_보기 As System.Windows.Forms.CheckBox
    Friend WithEvents 전체선 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지연시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 관리업소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LAB_콜수현황_상점갯수 As System.Windows.Forms.Label
End Class
End Namespace

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_00_설정_기사_배달원패널티설정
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn시간설정 = New System.Windows.Forms.Button()
        Me.cmb시간 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg기사용 = New System.Windows.Forms.DataGridView()
        Me.CMB목적지감추기 = New System.Windows.Forms.ComboBox()
        Me.CHK목적지감추기적용 = New System.Windows.Forms.CheckBox()
        Me.CHK콜제한적용 = New System.Windows.Forms.CheckBox()
        Me.chk전화번호검사 = New System.Windows.Forms.CheckBox()
        Me.cmb전화번호확인 = New System.Windows.Forms.ComboBox()
        CType(Me.dbg기사용, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn시간설정
        '
        Me.btn시간설정.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn시간설정.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn시간설정.Location = New System.Drawing.Point(311, 537)
        Me.btn시간설정.Name = "btn시간설정"
        Me.btn시간설정.Size = New System.Drawing.Size(187, 52)
        Me.btn시간설정.TabIndex = 34
        Me.btn시간설정.Text = "시간설정"
        Me.btn시간설정.UseVisualStyleBackColor = False
        '
        'cmb시간
        '
        Me.cmb시간.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb시간.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb시간.FormattingEnabled = True
        Me.cmb시간.Items.AddRange(New Object() {"1분", "2분", "5분", "10분", "15분", "20분"})
        Me.cmb시간.Location = New System.Drawing.Point(23, 554)
        Me.cmb시간.Name = "cmb시간"
        Me.cmb시간.Size = New System.Drawing.Size(162, 20)
        Me.cmb시간.TabIndex = 32
        Me.cmb시간.Text = "1분"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(556, 30)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "콜이 종료 후 설정한 시간 만큼 콜 투입 제한"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg기사용
        '
        Me.dbg기사용.AllowUserToAddRows = False
        Me.dbg기사용.AllowUserToResizeRows = False
        Me.dbg기사용.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg기사용.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg기사용.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg기사용.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg기사용.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg기사용.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.dbg기사용.Location = New System.Drawing.Point(1, 36)
        Me.dbg기사용.Name = "dbg기사용"
        Me.dbg기사용.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg기사용.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg기사용.RowHeadersVisible = False
        Me.dbg기사용.RowTemplate.Height = 23
        Me.dbg기사용.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg기사용.Size = New System.Drawing.Size(558, 473)
        Me.dbg기사용.TabIndex = 28
        '
        'CMB목적지감추기
        '
        Me.CMB목적지감추기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CMB목적지감추기.FormattingEnabled = True
        Me.CMB목적지감추기.Items.AddRange(New Object() {"회원만", "전체"})
        Me.CMB목적지감추기.Location = New System.Drawing.Point(23, 528)
        Me.CMB목적지감추기.Name = "CMB목적지감추기"
        Me.CMB목적지감추기.Size = New System.Drawing.Size(162, 20)
        Me.CMB목적지감추기.TabIndex = 35
        Me.CMB목적지감추기.Text = "회원만"
        '
        'CHK목적지감추기적용
        '
        Me.CHK목적지감추기적용.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CHK목적지감추기적용.AutoSize = True
        Me.CHK목적지감추기적용.Location = New System.Drawing.Point(191, 532)
        Me.CHK목적지감추기적용.Name = "CHK목적지감추기적용"
        Me.CHK목적지감추기적용.Size = New System.Drawing.Size(48, 16)
        Me.CHK목적지감추기적용.TabIndex = 36
        Me.CHK목적지감추기적용.Text = "적용"
        Me.CHK목적지감추기적용.UseVisualStyleBackColor = True
        '
        'CHK콜제한적용
        '
        Me.CHK콜제한적용.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CHK콜제한적용.AutoSize = True
        Me.CHK콜제한적용.Location = New System.Drawing.Point(191, 558)
        Me.CHK콜제한적용.Name = "CHK콜제한적용"
        Me.CHK콜제한적용.Size = New System.Drawing.Size(48, 16)
        Me.CHK콜제한적용.TabIndex = 36
        Me.CHK콜제한적용.Text = "적용"
        Me.CHK콜제한적용.UseVisualStyleBackColor = True
        '
        'chk전화번호검사
        '
        Me.chk전화번호검사.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk전화번호검사.AutoSize = True
        Me.chk전화번호검사.Location = New System.Drawing.Point(191, 584)
        Me.chk전화번호검사.Name = "chk전화번호검사"
        Me.chk전화번호검사.Size = New System.Drawing.Size(48, 16)
        Me.chk전화번호검사.TabIndex = 37
        Me.chk전화번호검사.Text = "적용"
        Me.chk전화번호검사.UseVisualStyleBackColor = True
        '
        'cmb전화번호확인
        '
        Me.cmb전화번호확인.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb전화번호확인.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb전화번호확인.FormattingEnabled = True
        Me.cmb전화번호확인.Items.AddRange(New Object() {"전화번호", "회사번호"})
        Me.cmb전화번호확인.Location = New System.Drawing.Point(23, 580)
        Me.cmb전화번호확인.Name = "cmb전화번호확인"
        Me.cmb전화번호확인.Size = New System.Drawing.Size(162, 20)
        Me.cmb전화번호확인.TabIndex = 32
        Me.cmb전화번호확인.Text = "전화번호"
        '
        'FRM_00_설정_기사_배달원패널티설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 610)
        Me.Controls.Add(Me.chk전화번호검사)
        Me.Controls.Add(Me.CHK콜제한적용)
        Me.Controls.Add(Me.CHK목적지감추기적용)
        Me.Controls.Add(Me.CMB목적지감추기)
        Me.Controls.Add(Me.btn시간설정)
        Me.Controls.Add(Me.cmb전화번호확인)
        Me.Controls.Add(Me.cmb시간)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg기사용)
        Me.Name = "FRM_00_설정_기사_배달원패널티설정"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기사 패널티 설정"
        CType(Me.dbg기사용, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn시간설정 As System.Windows.Forms.Button
    Friend WithEvents cmb시간 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg기사용 As System.Windows.Forms.DataGridView
    Friend WithEvents CMB목적지감추기 As System.Windows.Forms.ComboBox
    Friend WithEvents CHK목적지감추기적용 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK콜제한적용 As System.Windows.Forms.CheckBox
    Friend WithEvents chk전화번호검사 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb전화번호확인 As System.Windows.Forms.ComboBox
End Class
End Namespace

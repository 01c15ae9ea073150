Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정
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
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.P_공유설정_분배하기 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CHK_대리점불가_타사콜보기제 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CHK_대리점불가_거리설정가능 = New System.Windows.Forms.CheckBox()
        Me.DBG_할증여부_검사 = New System.Windows.Forms.DataGridView()
        Me.DBG_센터_대리점_설정_ORG = New System.Windows.Forms.DataGridView()
        Me.CHK_즉시할증 = New System.Windows.Forms.CheckBox()
        Me.CHK_타사콜보기제한 = New System.Windows.Forms.CheckBox()
        Me.CHK_대리점선택 = New System.Windows.Forms.CheckBox()
        Me.CHK_거리설정_가능_전체 = New System.Windows.Forms.CheckBox()
        Me.DBG_대리점설정 = New System.Windows.Forms.DataGridView()
        Me.대리점선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.대리점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.거리설정가능 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.타사콜보기제한 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.즉시할증 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.할증설정모드 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn공유설정닫기 = New System.Windows.Forms.Button()
        Me.BTN공유설정저장 = New System.Windows.Forms.Button()
        Me.lab_title = New System.Windows.Forms.Label()
        Me.P_공유설정_분배하기.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DBG_할증여부_검사, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_센터_대리점_설정_ORG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_대리점설정, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_공유설정_분배하기
        '
        Me.P_공유설정_분배하기.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.P_공유설정_분배하기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_공유설정_분배하기.Controls.Add(Me.Panel1)
        Me.P_공유설정_분배하기.Controls.Add(Me.DBG_할증여부_검사)
        Me.P_공유설정_분배하기.Controls.Add(Me.DBG_센터_대리점_설정_ORG)
        Me.P_공유설정_분배하기.Controls.Add(Me.CHK_즉시할증)
        Me.P_공유설정_분배하기.Controls.Add(Me.CHK_타사콜보기제한)
        Me.P_공유설정_분배하기.Controls.Add(Me.CHK_대리점선택)
        Me.P_공유설정_분배하기.Controls.Add(Me.CHK_거리설정_가능_전체)
        Me.P_공유설정_분배하기.Controls.Add(Me.DBG_대리점설정)
        Me.P_공유설정_분배하기.Controls.Add(Me.btn공유설정닫기)
        Me.P_공유설정_분배하기.Controls.Add(Me.BTN공유설정저장)
        Me.P_공유설정_분배하기.Controls.Add(Me.lab_title)
        Me.P_공유설정_분배하기.Location = New System.Drawing.Point(1, 2)
        Me.P_공유설정_분배하기.Name = "P_공유설정_분배하기"
        Me.P_공유설정_분배하기.Size = New System.Drawing.Size(700, 564)
        Me.P_공유설정_분배하기.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CHK_대리점불가_타사콜보기제)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.CHK_대리점불가_거리설정가능)
        Me.Panel1.Location = New System.Drawing.Point(3, 515)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(261, 44)
        Me.Panel1.TabIndex = 166
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(13, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 15)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "대리점 불가 전체"
        '
        'CHK_대리점불가_타사콜보기제
        '
        Me.CHK_대리점불가_타사콜보기제.AutoSize = True
        Me.CHK_대리점불가_타사콜보기제.Location = New System.Drawing.Point(145, 23)
        Me.CHK_대리점불가_타사콜보기제.Name = "CHK_대리점불가_타사콜보기제"
        Me.CHK_대리점불가_타사콜보기제.Size = New System.Drawing.Size(108, 16)
        Me.CHK_대리점불가_타사콜보기제.TabIndex = 165
        Me.CHK_대리점불가_타사콜보기제.Text = "타사콜보기제한"
        Me.CHK_대리점불가_타사콜보기제.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 15)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "거리정보 공유 설정"
        '
        'CHK_대리점불가_거리설정가능
        '
        Me.CHK_대리점불가_거리설정가능.AutoSize = True
        Me.CHK_대리점불가_거리설정가능.Location = New System.Drawing.Point(145, 4)
        Me.CHK_대리점불가_거리설정가능.Name = "CHK_대리점불가_거리설정가능"
        Me.CHK_대리점불가_거리설정가능.Size = New System.Drawing.Size(96, 16)
        Me.CHK_대리점불가_거리설정가능.TabIndex = 165
        Me.CHK_대리점불가_거리설정가능.Text = "거리설정가능"
        Me.CHK_대리점불가_거리설정가능.UseVisualStyleBackColor = True
        '
        'DBG_할증여부_검사
        '
        Me.DBG_할증여부_검사.AllowUserToAddRows = False
        Me.DBG_할증여부_검사.AllowUserToResizeRows = False
        Me.DBG_할증여부_검사.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_할증여부_검사.BackgroundColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_할증여부_검사.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DBG_할증여부_검사.ColumnHeadersHeight = 40
        Me.DBG_할증여부_검사.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_할증여부_검사.DefaultCellStyle = DataGridViewCellStyle26
        Me.DBG_할증여부_검사.Location = New System.Drawing.Point(172, 418)
        Me.DBG_할증여부_검사.Name = "DBG_할증여부_검사"
        Me.DBG_할증여부_검사.ReadOnly = True
        Me.DBG_할증여부_검사.RowHeadersVisible = False
        Me.DBG_할증여부_검사.RowTemplate.Height = 23
        Me.DBG_할증여부_검사.Size = New System.Drawing.Size(126, 46)
        Me.DBG_할증여부_검사.TabIndex = 159
        Me.DBG_할증여부_검사.Visible = False
        '
        'DBG_센터_대리점_설정_ORG
        '
        Me.DBG_센터_대리점_설정_ORG.AllowUserToAddRows = False
        Me.DBG_센터_대리점_설정_ORG.AllowUserToResizeRows = False
        Me.DBG_센터_대리점_설정_ORG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_센터_대리점_설정_ORG.BackgroundColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_센터_대리점_설정_ORG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DBG_센터_대리점_설정_ORG.ColumnHeadersHeight = 40
        Me.DBG_센터_대리점_설정_ORG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle28.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_센터_대리점_설정_ORG.DefaultCellStyle = DataGridViewCellStyle28
        Me.DBG_센터_대리점_설정_ORG.Location = New System.Drawing.Point(339, 418)
        Me.DBG_센터_대리점_설정_ORG.Name = "DBG_센터_대리점_설정_ORG"
        Me.DBG_센터_대리점_설정_ORG.ReadOnly = True
        Me.DBG_센터_대리점_설정_ORG.RowHeadersVisible = False
        Me.DBG_센터_대리점_설정_ORG.RowTemplate.Height = 23
        Me.DBG_센터_대리점_설정_ORG.Size = New System.Drawing.Size(126, 46)
        Me.DBG_센터_대리점_설정_ORG.TabIndex = 159
        Me.DBG_센터_대리점_설정_ORG.Visible = False
        '
        'CHK_즉시할증
        '
        Me.CHK_즉시할증.AutoSize = True
        Me.CHK_즉시할증.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CHK_즉시할증.Location = New System.Drawing.Point(550, 52)
        Me.CHK_즉시할증.Name = "CHK_즉시할증"
        Me.CHK_즉시할증.Size = New System.Drawing.Size(15, 14)
        Me.CHK_즉시할증.TabIndex = 162
        Me.CHK_즉시할증.UseVisualStyleBackColor = True
        '
        'CHK_타사콜보기제한
        '
        Me.CHK_타사콜보기제한.AutoSize = True
        Me.CHK_타사콜보기제한.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CHK_타사콜보기제한.Location = New System.Drawing.Point(450, 52)
        Me.CHK_타사콜보기제한.Name = "CHK_타사콜보기제한"
        Me.CHK_타사콜보기제한.Size = New System.Drawing.Size(15, 14)
        Me.CHK_타사콜보기제한.TabIndex = 161
        Me.CHK_타사콜보기제한.UseVisualStyleBackColor = True
        '
        'CHK_대리점선택
        '
        Me.CHK_대리점선택.AutoSize = True
        Me.CHK_대리점선택.BackColor = System.Drawing.Color.White
        Me.CHK_대리점선택.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CHK_대리점선택.Location = New System.Drawing.Point(9, 50)
        Me.CHK_대리점선택.Name = "CHK_대리점선택"
        Me.CHK_대리점선택.Size = New System.Drawing.Size(56, 19)
        Me.CHK_대리점선택.TabIndex = 160
        Me.CHK_대리점선택.Text = "즉시할증"
        Me.CHK_대리점선택.UseVisualStyleBackColor = False
        '
        'CHK_거리설정_가능_전체
        '
        Me.CHK_거리설정_가능_전체.AutoSize = True
        Me.CHK_거리설정_가능_전체.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CHK_거리설정_가능_전체.Location = New System.Drawing.Point(321, 52)
        Me.CHK_거리설정_가능_전체.Name = "CHK_거리설정_가능_전체"
        Me.CHK_거리설정_가능_전체.Size = New System.Drawing.Size(15, 14)
        Me.CHK_거리설정_가능_전체.TabIndex = 160
        Me.CHK_거리설정_가능_전체.UseVisualStyleBackColor = True
        '
        'DBG_대리점설정
        '
        Me.DBG_대리점설정.AllowUserToAddRows = False
        Me.DBG_대리점설정.AllowUserToResizeColumns = False
        Me.DBG_대리점설정.AllowUserToResizeRows = False
        Me.DBG_대리점설정.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_대리점설정.BackgroundColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점설정.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DBG_대리점설정.ColumnHeadersHeight = 40
        Me.DBG_대리점설정.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_대리점설정.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.대리점선택, Me.대리점명, Me.거리설정가능, Me.타사콜보기제한, Me.즉시할증, Me.할증설정모드, Me.RECNO})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_대리점설정.DefaultCellStyle = DataGridViewCellStyle30
        Me.DBG_대리점설정.Location = New System.Drawing.Point(1, 37)
        Me.DBG_대리점설정.Name = "DBG_대리점설정"
        Me.DBG_대리점설정.RowHeadersVisible = False
        Me.DBG_대리점설정.RowTemplate.Height = 23
        Me.DBG_대리점설정.Size = New System.Drawing.Size(693, 474)
        Me.DBG_대리점설정.TabIndex = 159
        '
        '대리점선택
        '
        Me.대리점선택.HeaderText = ""
        Me.대리점선택.Name = "대리점선택"
        Me.대리점선택.Width = 70
        '
        '대리점명
        '
        Me.대리점명.HeaderText = "대리점명"
        Me.대리점명.Name = "대리점명"
        Me.대리점명.Width = 150
        '
        '거리설정가능
        '
        Me.거리설정가능.HeaderText = "거리설정가능"
        Me.거리설정가능.Name = "거리설정가능"
        Me.거리설정가능.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.거리설정가능.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.거리설정가능.Width = 120
        '
        '타사콜보기제한
        '
        Me.타사콜보기제한.HeaderText = "타사콜보기제한"
        Me.타사콜보기제한.Name = "타사콜보기제한"
        Me.타사콜보기제한.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.타사콜보기제한.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.타사콜보기제한.Width = 130
        '
        '즉시할증
        '
        Me.즉시할증.HeaderText = ""
        Me.즉시할증.Name = "즉시할증"
        Me.즉시할증.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.즉시할증.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        '할증설정모드
        '
        Me.할증설정모드.HeaderText = "할증설정모드"
        Me.할증설정모드.Name = "할증설정모드"
        Me.할증설정모드.Width = 120
        '
        'RECNO
        '
        Me.RECNO.HeaderText = "할증설정모드"
        Me.RECNO.Name = "RECNO"
        Me.RECNO.Visible = False
        '
        'btn공유설정닫기
        '
        Me.btn공유설정닫기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn공유설정닫기.BackColor = System.Drawing.Color.White
        Me.btn공유설정닫기.Location = New System.Drawing.Point(468, 517)
        Me.btn공유설정닫기.Name = "btn공유설정닫기"
        Me.btn공유설정닫기.Size = New System.Drawing.Size(97, 42)
        Me.btn공유설정닫기.TabIndex = 158
        Me.btn공유설정닫기.Text = "닫 기"
        Me.btn공유설정닫기.UseVisualStyleBackColor = False
        '
        'BTN공유설정저장
        '
        Me.BTN공유설정저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTN공유설정저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN공유설정저장.Location = New System.Drawing.Point(582, 515)
        Me.BTN공유설정저장.Name = "BTN공유설정저장"
        Me.BTN공유설정저장.Size = New System.Drawing.Size(112, 42)
        Me.BTN공유설정저장.TabIndex = 3
        Me.BTN공유설정저장.Text = "선택된대리점" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설정반영"
        Me.BTN공유설정저장.UseVisualStyleBackColor = False
        '
        'lab_title
        '
        Me.lab_title.BackColor = System.Drawing.Color.Ivory
        Me.lab_title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_title.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab_title.Location = New System.Drawing.Point(-1, -1)
        Me.lab_title.Name = "lab_title"
        Me.lab_title.Size = New System.Drawing.Size(695, 35)
        Me.lab_title.TabIndex = 1
        Me.lab_title.Text = "거리정보_타사콜 확인/즉시할증/할증설정 대리점 일괄 설정"
        Me.lab_title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 570)
        Me.Controls.Add(Me.P_공유설정_분배하기)
        Me.Name = "Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정"
        Me.Text = "Form1"
        Me.P_공유설정_분배하기.ResumeLayout(False)
        Me.P_공유설정_분배하기.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DBG_할증여부_검사, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_센터_대리점_설정_ORG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_대리점설정, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_공유설정_분배하기 As System.Windows.Forms.Panel
    Friend WithEvents DBG_센터_대리점_설정_ORG As System.Windows.Forms.DataGridView
    Friend WithEvents btn공유설정닫기 As System.Windows.Forms.Button
    Friend WithEvents BTN공유설정저장 As System.Windows.Forms.Button
    Friend WithEvents lab_title As System.Windows.Forms.Label
    Friend WithEvents DBG_대리점설정 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_즉시할증 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_타사콜보기제한 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_거리설정_가능_전체 As System.Windows.Forms.CheckBox
    Friend WithEvents DBG_할증여부_검사 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_대리점선택 As System.Windows.Forms.CheckBox
    Friend WithEvents 대리점선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 거리설정가능 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 타사콜보기제한 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 즉시할증 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 할증설정모드 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHK_대리점불가_타사콜보기제 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHK_대리점불가_거리설정가능 As System.Windows.Forms.CheckBox
End Class
End Namespace

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_13_비회원_상점별_콜당차감설정_2024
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btn상점설정나가기_A = New System.Windows.Forms.Button
        Me.btn_설정내용_저장하기 = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lab현재설정방식 = New System.Windows.Forms.Label
        Me.P_할인할증2020 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.num_콜당차감금액 = New NumberInputControl.NumberInput
        Me.Label6 = New System.Windows.Forms.Label
        Me.CHK_적용 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TXT_그룹명 = New System.Windows.Forms.TextBox
        Me.LAB_상점명 = New System.Windows.Forms.Label
        Me.btn_전체보기 = New System.Windows.Forms.Button
        Me.btn_선택그룹보기 = New System.Windows.Forms.Button
        Me.Label77 = New System.Windows.Forms.Label
        Me.cmb_상점_그룹 = New System.Windows.Forms.ComboBox
        Me.DBG_상점명_ORG = New System.Windows.Forms.DataGridView
        Me.Btn_상점전체선택 = New System.Windows.Forms.Button
        Me.DBG_상점명 = New System.Windows.Forms.DataGridView
        Me.CHK_퍼센트_적용 = New System.Windows.Forms.CheckBox
        Me.H_선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.H_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H_그룹명 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H_사용여부 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.H_콜당차감 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H_퍼센트적용 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.H_RECNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P_할인할증2020.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DBG_상점명_ORG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_상점명, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn상점설정나가기_A
        '
        Me.btn상점설정나가기_A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn상점설정나가기_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn상점설정나가기_A.Location = New System.Drawing.Point(798, 7)
        Me.btn상점설정나가기_A.Name = "btn상점설정나가기_A"
        Me.btn상점설정나가기_A.Size = New System.Drawing.Size(96, 28)
        Me.btn상점설정나가기_A.TabIndex = 16
        Me.btn상점설정나가기_A.Text = "닫기(ESC)"
        Me.btn상점설정나가기_A.UseVisualStyleBackColor = False
        '
        'btn_설정내용_저장하기
        '
        Me.btn_설정내용_저장하기.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_설정내용_저장하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_설정내용_저장하기.Location = New System.Drawing.Point(795, 2)
        Me.btn_설정내용_저장하기.Name = "btn_설정내용_저장하기"
        Me.btn_설정내용_저장하기.Size = New System.Drawing.Size(84, 33)
        Me.btn_설정내용_저장하기.TabIndex = 0
        Me.btn_설정내용_저장하기.Text = "설정내용" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장하기"
        Me.btn_설정내용_저장하기.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'lab현재설정방식
        '
        Me.lab현재설정방식.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab현재설정방식.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab현재설정방식.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab현재설정방식.Location = New System.Drawing.Point(776, 7)
        Me.lab현재설정방식.Name = "lab현재설정방식"
        Me.lab현재설정방식.Size = New System.Drawing.Size(124, 25)
        Me.lab현재설정방식.TabIndex = 8
        Me.lab현재설정방식.Text = "전환후 차감 사용"
        Me.lab현재설정방식.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P_할인할증2020
        '
        Me.P_할인할증2020.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_할인할증2020.BackColor = System.Drawing.Color.Snow
        Me.P_할인할증2020.Controls.Add(Me.Panel1)
        Me.P_할인할증2020.Controls.Add(Me.btn_전체보기)
        Me.P_할인할증2020.Controls.Add(Me.btn_선택그룹보기)
        Me.P_할인할증2020.Controls.Add(Me.Label77)
        Me.P_할인할증2020.Controls.Add(Me.cmb_상점_그룹)
        Me.P_할인할증2020.Controls.Add(Me.DBG_상점명_ORG)
        Me.P_할인할증2020.Controls.Add(Me.Btn_상점전체선택)
        Me.P_할인할증2020.Controls.Add(Me.DBG_상점명)
        Me.P_할인할증2020.Controls.Add(Me.btn상점설정나가기_A)
        Me.P_할인할증2020.Location = New System.Drawing.Point(1, 2)
        Me.P_할인할증2020.Name = "P_할인할증2020"
        Me.P_할인할증2020.Size = New System.Drawing.Size(902, 707)
        Me.P_할인할증2020.TabIndex = 59
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.CHK_퍼센트_적용)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.num_콜당차감금액)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CHK_적용)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TXT_그룹명)
        Me.Panel1.Controls.Add(Me.LAB_상점명)
        Me.Panel1.Controls.Add(Me.btn_설정내용_저장하기)
        Me.Panel1.Location = New System.Drawing.Point(10, 664)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(884, 36)
        Me.Panel1.TabIndex = 384
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 27)
        Me.Label4.TabIndex = 380
        Me.Label4.Text = "상점명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_콜당차감금액
        '
        Me.num_콜당차감금액.AcceptsReturn = True
        Me.num_콜당차감금액.AcceptsTab = True
        Me.num_콜당차감금액.BackColor = System.Drawing.SystemColors.Window
        Me.num_콜당차감금액.Font = New System.Drawing.Font("Malgun Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num_콜당차감금액.Location = New System.Drawing.Point(628, 6)
        Me.num_콜당차감금액.MaxLength = 12
        Me.num_콜당차감금액.Name = "num_콜당차감금액"
        Me.num_콜당차감금액.Size = New System.Drawing.Size(68, 26)
        Me.num_콜당차감금액.TabIndex = 383
        Me.num_콜당차감금액.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num_콜당차감금액.TextNoComma = ""
        Me.num_콜당차감금액.Use1000Comma = True
        Me.num_콜당차감금액.UseEnterKey = False
        Me.num_콜당차감금액.UseFloatBelowZeroSize = 2
        Me.num_콜당차감금액.UseFloatInput = False
        Me.num_콜당차감금액.UseMinusInput = True
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(310, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 27)
        Me.Label6.TabIndex = 380
        Me.Label6.Text = "퍼센트적용"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_적용
        '
        Me.CHK_적용.AutoSize = True
        Me.CHK_적용.Location = New System.Drawing.Point(486, 10)
        Me.CHK_적용.Name = "CHK_적용"
        Me.CHK_적용.Size = New System.Drawing.Size(72, 16)
        Me.CHK_적용.TabIndex = 382
        Me.CHK_적용.Text = "전체적용함"
        Me.CHK_적용.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(566, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 27)
        Me.Label7.TabIndex = 380
        Me.Label7.Text = "콜당금액"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_그룹명
        '
        Me.TXT_그룹명.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_그룹명.Location = New System.Drawing.Point(368, 5)
        Me.TXT_그룹명.Name = "TXT_그룹명"
        Me.TXT_그룹명.Size = New System.Drawing.Size(114, 25)
        Me.TXT_그룹명.TabIndex = 381
        '
        'LAB_상점명
        '
        Me.LAB_상점명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB_상점명.Location = New System.Drawing.Point(62, 4)
        Me.LAB_상점명.Name = "LAB_상점명"
        Me.LAB_상점명.Size = New System.Drawing.Size(243, 27)
        Me.LAB_상점명.TabIndex = 380
        Me.LAB_상점명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_전체보기
        '
        Me.btn_전체보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_전체보기.Location = New System.Drawing.Point(391, 6)
        Me.btn_전체보기.Name = "btn_전체보기"
        Me.btn_전체보기.Size = New System.Drawing.Size(86, 30)
        Me.btn_전체보기.TabIndex = 379
        Me.btn_전체보기.Text = "상점 전체 보기"
        Me.btn_전체보기.UseVisualStyleBackColor = False
        '
        'btn_선택그룹보기
        '
        Me.btn_선택그룹보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_선택그룹보기.Location = New System.Drawing.Point(270, 6)
        Me.btn_선택그룹보기.Name = "btn_선택그룹보기"
        Me.btn_선택그룹보기.Size = New System.Drawing.Size(96, 30)
        Me.btn_선택그룹보기.TabIndex = 379
        Me.btn_선택그룹보기.Text = "그룹적용"
        Me.btn_선택그룹보기.UseVisualStyleBackColor = False
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(11, 8)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(59, 25)
        Me.Label77.TabIndex = 378
        Me.Label77.Text = "상점그룹"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_상점_그룹
        '
        Me.cmb_상점_그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_상점_그룹.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb_상점_그룹.FormattingEnabled = True
        Me.cmb_상점_그룹.Items.AddRange(New Object() {"전체", "A 그룹", "B 그룹", "C 그룹", "D 그룹", "E 그룹", "F 그룹", "G 그룹", "H 그룹", "I 그룹", "J 그룹", "K 그룹", "L 그룹"})
        Me.cmb_상점_그룹.Location = New System.Drawing.Point(73, 10)
        Me.cmb_상점_그룹.Name = "cmb_상점_그룹"
        Me.cmb_상점_그룹.Size = New System.Drawing.Size(189, 21)
        Me.cmb_상점_그룹.TabIndex = 377
        '
        'DBG_상점명_ORG
        '
        Me.DBG_상점명_ORG.AllowUserToAddRows = False
        Me.DBG_상점명_ORG.AllowUserToResizeRows = False
        Me.DBG_상점명_ORG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_상점명_ORG.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점명_ORG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_상점명_ORG.ColumnHeadersHeight = 32
        Me.DBG_상점명_ORG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_상점명_ORG.Location = New System.Drawing.Point(32, 104)
        Me.DBG_상점명_ORG.Name = "DBG_상점명_ORG"
        Me.DBG_상점명_ORG.ReadOnly = True
        Me.DBG_상점명_ORG.RowHeadersVisible = False
        Me.DBG_상점명_ORG.RowTemplate.Height = 23
        Me.DBG_상점명_ORG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_상점명_ORG.Size = New System.Drawing.Size(400, 114)
        Me.DBG_상점명_ORG.TabIndex = 70
        ' The columns the copy to the shown grid reads by name, bound to the store table's fields.
        Me.DBG_상점명_ORG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "O_상점명", .DataPropertyName = "O_1_상점명"},
            New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "O_그룹분류명", .DataPropertyName = "O_132_그룹분류명"},
            New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "O_특정그룹_차감사용", .DataPropertyName = "O_130_특정그룹_차감사용"},
            New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "O_콜당차감금액", .DataPropertyName = "O_129_콜당차감금액"},
            New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "O_콜당차감_퍼센트적용", .DataPropertyName = "O_131_콜당차감_퍼센트적용"}})
        Me.DBG_상점명_ORG.Visible = False
        '
        'Btn_상점전체선택
        '
        Me.Btn_상점전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_상점전체선택.Location = New System.Drawing.Point(13, 39)
        Me.Btn_상점전체선택.Name = "Btn_상점전체선택"
        Me.Btn_상점전체선택.Size = New System.Drawing.Size(67, 28)
        Me.Btn_상점전체선택.TabIndex = 59
        Me.Btn_상점전체선택.Text = "상점전체선택"
        Me.Btn_상점전체선택.UseVisualStyleBackColor = False
        '
        'DBG_상점명
        '
        Me.DBG_상점명.AllowUserToAddRows = False
        Me.DBG_상점명.AllowUserToResizeRows = False
        Me.DBG_상점명.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_상점명.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점명.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DBG_상점명.ColumnHeadersHeight = 32
        Me.DBG_상점명.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_상점명.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.H_선택, Me.H_상점명, Me.H_그룹명, Me.H_사용여부, Me.H_콜당차감, Me.H_퍼센트적용, Me.H_RECNO})
        Me.DBG_상점명.Location = New System.Drawing.Point(9, 37)
        Me.DBG_상점명.Name = "DBG_상점명"
        Me.DBG_상점명.RowHeadersVisible = False
        Me.DBG_상점명.RowTemplate.Height = 23
        Me.DBG_상점명.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DBG_상점명.Size = New System.Drawing.Size(885, 621)
        Me.DBG_상점명.TabIndex = 61
        '
        'CHK_퍼센트_적용
        '
        Me.CHK_퍼센트_적용.AutoSize = True
        Me.CHK_퍼센트_적용.Location = New System.Drawing.Point(703, 10)
        Me.CHK_퍼센트_적용.Name = "CHK_퍼센트_적용"
        Me.CHK_퍼센트_적용.Size = New System.Drawing.Size(84, 16)
        Me.CHK_퍼센트_적용.TabIndex = 384
        Me.CHK_퍼센트_적용.Text = "사용안함"
        Me.CHK_퍼센트_적용.UseVisualStyleBackColor = True
        '
        'H_선택
        '
        Me.H_선택.HeaderText = "선택"
        Me.H_선택.Name = "H_선택"
        Me.H_선택.Width = 70
        '
        'H_상점명
        '
        Me.H_상점명.HeaderText = "상점명"
        Me.H_상점명.Name = "H_상점명"
        Me.H_상점명.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.H_상점명.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.H_상점명.Width = 300
        '
        'H_그룹명
        '
        Me.H_그룹명.HeaderText = "그룹명"
        Me.H_그룹명.Name = "H_그룹명"
        Me.H_그룹명.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.H_그룹명.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.H_그룹명.Width = 150
        '
        'H_사용여부
        '
        Me.H_사용여부.HeaderText = "사용여부"
        Me.H_사용여부.Name = "H_사용여부"
        Me.H_사용여부.Width = 70
        '
        'H_콜당차감
        '
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.H_콜당차감.DefaultCellStyle = DataGridViewCellStyle3
        Me.H_콜당차감.HeaderText = "콜당차감"
        Me.H_콜당차감.Name = "H_콜당차감"
        Me.H_콜당차감.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.H_콜당차감.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'H_퍼센트적용
        '
        Me.H_퍼센트적용.HeaderText = "퍼센트적용"
        Me.H_퍼센트적용.Name = "H_퍼센트적용"
        '
        'H_RECNO
        '
        Me.H_RECNO.HeaderText = "CODE"
        Me.H_RECNO.Name = "H_RECNO"
        Me.H_RECNO.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.H_RECNO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.H_RECNO.Visible = False
        '
        'frm_13_비회원_상점별_콜당차감설정_2024
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(907, 711)
        Me.Controls.Add(Me.P_할인할증2020)
        Me.Controls.Add(Me.lab현재설정방식)
        Me.KeyPreview = True
        Me.Name = "frm_13_비회원_상점별_콜당차감설정_2024"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "비회원자료 상점별 콜당차감 설정"
        Me.P_할인할증2020.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DBG_상점명_ORG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_상점명, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lab현재설정방식 As System.Windows.Forms.Label
    Friend WithEvents btn_설정내용_저장하기 As System.Windows.Forms.Button
    Friend WithEvents btn상점설정나가기_A As System.Windows.Forms.Button
    Friend WithEvents P_할인할증2020 As System.Windows.Forms.Panel
    Friend WithEvents Btn_상점전체선택 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_상점명_ORG As System.Windows.Forms.DataGridView
    Friend WithEvents btn_선택그룹보기 As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents cmb_상점_그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents TXT_그룹명 As System.Windows.Forms.TextBox
    Friend WithEvents LAB_상점명 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CHK_적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents num_콜당차감금액 As NumberInputControl.NumberInput
    Friend WithEvents CHK_퍼센트_적용 As System.Windows.Forms.CheckBox
    Friend WithEvents H_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents H_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H_그룹명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H_사용여부 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents H_콜당차감 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H_퍼센트적용 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents H_RECNO As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace

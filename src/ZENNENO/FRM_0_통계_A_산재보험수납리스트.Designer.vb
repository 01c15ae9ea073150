Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_통계_A_산재보험수납리스트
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DBG_대리점명 = New System.Windows.Forms.DataGridView
        Me.DBG_서버명 = New System.Windows.Forms.DataGridView
        Me.서버명 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.S_적립금액 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_대리점합계액셀 = New System.Windows.Forms.Button
        Me.Btn_검색 = New System.Windows.Forms.Button
        Me.msk검색시작일자 = New System.Windows.Forms.MaskedTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.msk검색종료일자 = New System.Windows.Forms.MaskedTextBox
        Me.Btn_기사합계액셀 = New System.Windows.Forms.Button
        Me.Btn_전체검색 = New System.Windows.Forms.Button
        Me.TAB_기사별_내역보기 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.DBG_기사_상세내역 = New System.Windows.Forms.DataGridView
        Me.DBG_기사리스트 = New System.Windows.Forms.DataGridView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Btn_서버전체내역 = New System.Windows.Forms.Button
        Me.DBG_배달원_통계 = New System.Windows.Forms.DataGridView
        Me.Btn_기사내역엑셀전송 = New System.Windows.Forms.Button
        Me.색Btn_기사내역검 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Btn_일별건수보기 = New System.Windows.Forms.Button
        Me.DBG_배달원_일별건수 = New System.Windows.Forms.DataGridView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.DBG_대리점명, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_서버명, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TAB_기사별_내역보기.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DBG_기사_상세내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_기사리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DBG_배달원_통계, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DBG_배달원_일별건수, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DBG_대리점명
        '
        Me.DBG_대리점명.AllowUserToAddRows = False
        Me.DBG_대리점명.AllowUserToResizeColumns = False
        Me.DBG_대리점명.AllowUserToResizeRows = False
        Me.DBG_대리점명.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_대리점명.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점명.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DBG_대리점명.ColumnHeadersHeight = 32
        Me.DBG_대리점명.Location = New System.Drawing.Point(253, 40)
        Me.DBG_대리점명.MultiSelect = False
        Me.DBG_대리점명.Name = "DBG_대리점명"
        Me.DBG_대리점명.ReadOnly = True
        Me.DBG_대리점명.RowHeadersVisible = False
        Me.DBG_대리점명.RowTemplate.Height = 23
        Me.DBG_대리점명.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_대리점명.Size = New System.Drawing.Size(326, 806)
        Me.DBG_대리점명.TabIndex = 428
        '
        'DBG_서버명
        '
        Me.DBG_서버명.AllowUserToAddRows = False
        Me.DBG_서버명.AllowUserToResizeColumns = False
        Me.DBG_서버명.AllowUserToResizeRows = False
        Me.DBG_서버명.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_서버명.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_서버명.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DBG_서버명.ColumnHeadersHeight = 32
        Me.DBG_서버명.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.서버명, Me.S_적립금액})
        Me.DBG_서버명.Location = New System.Drawing.Point(8, 40)
        Me.DBG_서버명.MultiSelect = False
        Me.DBG_서버명.Name = "DBG_서버명"
        Me.DBG_서버명.ReadOnly = True
        Me.DBG_서버명.RowHeadersVisible = False
        Me.DBG_서버명.RowTemplate.Height = 23
        Me.DBG_서버명.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_서버명.Size = New System.Drawing.Size(239, 807)
        Me.DBG_서버명.TabIndex = 427
        '
        '서버명
        '
        Me.서버명.HeaderText = "서버명"
        Me.서버명.Name = "서버명"
        Me.서버명.ReadOnly = True
        Me.서버명.Width = 130
        '
        'S_적립금액
        '
        Me.S_적립금액.HeaderText = "적립금액"
        Me.S_적립금액.Name = "S_적립금액"
        Me.S_적립금액.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 26)
        Me.Label1.TabIndex = 441
        Me.Label1.Text = "산재보험수납"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_대리점합계액셀
        '
        Me.Btn_대리점합계액셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_대리점합계액셀.Location = New System.Drawing.Point(708, 10)
        Me.Btn_대리점합계액셀.Name = "Btn_대리점합계액셀"
        Me.Btn_대리점합계액셀.Size = New System.Drawing.Size(126, 24)
        Me.Btn_대리점합계액셀.TabIndex = 440
        Me.Btn_대리점합계액셀.Text = "대리점합계 액셀전송"
        Me.Btn_대리점합계액셀.UseVisualStyleBackColor = False
        '
        'Btn_검색
        '
        Me.Btn_검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_검색.Location = New System.Drawing.Point(196, 8)
        Me.Btn_검색.Name = "Btn_검색"
        Me.Btn_검색.Size = New System.Drawing.Size(90, 27)
        Me.Btn_검색.TabIndex = 439
        Me.Btn_검색.Text = "전체검색"
        Me.Btn_검색.UseVisualStyleBackColor = False
        '
        'msk검색시작일자
        '
        Me.msk검색시작일자.Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색시작일자.Location = New System.Drawing.Point(95, 9)
        Me.msk검색시작일자.Mask = "####/##/##/"
        Me.msk검색시작일자.Name = "msk검색시작일자"
        Me.msk검색시작일자.Size = New System.Drawing.Size(95, 25)
        Me.msk검색시작일자.TabIndex = 436
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1046, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 438
        Me.Label7.Text = "~ "
        Me.Label7.Visible = False
        '
        'msk검색종료일자
        '
        Me.msk검색종료일자.Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색종료일자.Location = New System.Drawing.Point(1078, 8)
        Me.msk검색종료일자.Mask = "####/##/##/"
        Me.msk검색종료일자.Name = "msk검색종료일자"
        Me.msk검색종료일자.Size = New System.Drawing.Size(91, 25)
        Me.msk검색종료일자.TabIndex = 437
        Me.msk검색종료일자.Visible = False
        '
        'Btn_기사합계액셀
        '
        Me.Btn_기사합계액셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_기사합계액셀.Location = New System.Drawing.Point(857, 9)
        Me.Btn_기사합계액셀.Name = "Btn_기사합계액셀"
        Me.Btn_기사합계액셀.Size = New System.Drawing.Size(126, 24)
        Me.Btn_기사합계액셀.TabIndex = 440
        Me.Btn_기사합계액셀.Text = "기사별합계 액셀전송"
        Me.Btn_기사합계액셀.UseVisualStyleBackColor = False
        '
        'Btn_전체검색
        '
        Me.Btn_전체검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Btn_전체검색.Location = New System.Drawing.Point(586, 8)
        Me.Btn_전체검색.Name = "Btn_전체검색"
        Me.Btn_전체검색.Size = New System.Drawing.Size(116, 27)
        Me.Btn_전체검색.TabIndex = 439
        Me.Btn_전체검색.Text = "전체 검색/조회"
        Me.Btn_전체검색.UseVisualStyleBackColor = False
        '
        'TAB_기사별_내역보기
        '
        Me.TAB_기사별_내역보기.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TAB_기사별_내역보기.Controls.Add(Me.TabPage1)
        Me.TAB_기사별_내역보기.Controls.Add(Me.TabPage2)
        Me.TAB_기사별_내역보기.Controls.Add(Me.TabPage3)
        Me.TAB_기사별_내역보기.ImageList = Me.ImageList1
        Me.TAB_기사별_내역보기.Location = New System.Drawing.Point(583, 40)
        Me.TAB_기사별_내역보기.Name = "TAB_기사별_내역보기"
        Me.TAB_기사별_내역보기.SelectedIndex = 0
        Me.TAB_기사별_내역보기.Size = New System.Drawing.Size(654, 816)
        Me.TAB_기사별_내역보기.TabIndex = 445
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DBG_기사_상세내역)
        Me.TabPage1.Controls.Add(Me.DBG_기사리스트)
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(646, 773)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "기사별 상세내역"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DBG_기사_상세내역
        '
        Me.DBG_기사_상세내역.AllowUserToAddRows = False
        Me.DBG_기사_상세내역.AllowUserToDeleteRows = False
        Me.DBG_기사_상세내역.AllowUserToResizeRows = False
        Me.DBG_기사_상세내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_기사_상세내역.BackgroundColor = System.Drawing.Color.White
        Me.DBG_기사_상세내역.ColumnHeadersHeight = 28
        Me.DBG_기사_상세내역.Location = New System.Drawing.Point(8, 373)
        Me.DBG_기사_상세내역.Name = "DBG_기사_상세내역"
        Me.DBG_기사_상세내역.ReadOnly = True
        Me.DBG_기사_상세내역.RowHeadersVisible = False
        Me.DBG_기사_상세내역.RowTemplate.Height = 23
        Me.DBG_기사_상세내역.Size = New System.Drawing.Size(631, 392)
        Me.DBG_기사_상세내역.TabIndex = 447
        '
        'DBG_기사리스트
        '
        Me.DBG_기사리스트.AllowUserToAddRows = False
        Me.DBG_기사리스트.AllowUserToDeleteRows = False
        Me.DBG_기사리스트.AllowUserToResizeRows = False
        Me.DBG_기사리스트.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_기사리스트.BackgroundColor = System.Drawing.Color.White
        Me.DBG_기사리스트.ColumnHeadersHeight = 28
        Me.DBG_기사리스트.Location = New System.Drawing.Point(7, 7)
        Me.DBG_기사리스트.Name = "DBG_기사리스트"
        Me.DBG_기사리스트.ReadOnly = True
        Me.DBG_기사리스트.RowHeadersVisible = False
        Me.DBG_기사리스트.RowTemplate.Height = 23
        Me.DBG_기사리스트.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_기사리스트.Size = New System.Drawing.Size(633, 363)
        Me.DBG_기사리스트.TabIndex = 444
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Btn_서버전체내역)
        Me.TabPage2.Controls.Add(Me.DBG_배달원_통계)
        Me.TabPage2.Controls.Add(Me.Btn_기사내역엑셀전송)
        Me.TabPage2.Controls.Add(Me.색Btn_기사내역검)
        Me.TabPage2.Location = New System.Drawing.Point(4, 39)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(646, 773)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "기사별 합계내역"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Btn_서버전체내역
        '
        Me.Btn_서버전체내역.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_서버전체내역.Location = New System.Drawing.Point(266, 8)
        Me.Btn_서버전체내역.Name = "Btn_서버전체내역"
        Me.Btn_서버전체내역.Size = New System.Drawing.Size(114, 34)
        Me.Btn_서버전체내역.TabIndex = 430
        Me.Btn_서버전체내역.Text = "조회내역 액셀전송"
        Me.Btn_서버전체내역.UseVisualStyleBackColor = False
        '
        'DBG_배달원_통계
        '
        Me.DBG_배달원_통계.AllowUserToAddRows = False
        Me.DBG_배달원_통계.AllowUserToResizeRows = False
        Me.DBG_배달원_통계.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_배달원_통계.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_배달원_통계.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DBG_배달원_통계.ColumnHeadersHeight = 32
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_배달원_통계.DefaultCellStyle = DataGridViewCellStyle10
        Me.DBG_배달원_통계.Location = New System.Drawing.Point(5, 48)
        Me.DBG_배달원_통계.MultiSelect = False
        Me.DBG_배달원_통계.Name = "DBG_배달원_통계"
        Me.DBG_배달원_통계.ReadOnly = True
        Me.DBG_배달원_통계.RowHeadersVisible = False
        Me.DBG_배달원_통계.RowTemplate.Height = 23
        Me.DBG_배달원_통계.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_배달원_통계.Size = New System.Drawing.Size(635, 719)
        Me.DBG_배달원_통계.TabIndex = 429
        '
        'Btn_기사내역엑셀전송
        '
        Me.Btn_기사내역엑셀전송.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_기사내역엑셀전송.Location = New System.Drawing.Point(522, 9)
        Me.Btn_기사내역엑셀전송.Name = "Btn_기사내역엑셀전송"
        Me.Btn_기사내역엑셀전송.Size = New System.Drawing.Size(113, 31)
        Me.Btn_기사내역엑셀전송.TabIndex = 1
        Me.Btn_기사내역엑셀전송.Text = "기사 내역 검색"
        Me.Btn_기사내역엑셀전송.UseVisualStyleBackColor = False
        '
        '색Btn_기사내역검
        '
        Me.색Btn_기사내역검.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.색Btn_기사내역검.Location = New System.Drawing.Point(9, 6)
        Me.색Btn_기사내역검.Name = "색Btn_기사내역검"
        Me.색Btn_기사내역검.Size = New System.Drawing.Size(114, 34)
        Me.색Btn_기사내역검.TabIndex = 0
        Me.색Btn_기사내역검.Text = "서버별 내역보기"
        Me.색Btn_기사내역검.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Btn_일별건수보기)
        Me.TabPage3.Controls.Add(Me.DBG_배달원_일별건수)
        Me.TabPage3.Location = New System.Drawing.Point(4, 39)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(646, 773)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "기사별 배달건수"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Btn_일별건수보기
        '
        Me.Btn_일별건수보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_일별건수보기.Location = New System.Drawing.Point(525, 11)
        Me.Btn_일별건수보기.Name = "Btn_일별건수보기"
        Me.Btn_일별건수보기.Size = New System.Drawing.Size(113, 31)
        Me.Btn_일별건수보기.TabIndex = 431
        Me.Btn_일별건수보기.Text = "일별 건수 보기"
        Me.Btn_일별건수보기.UseVisualStyleBackColor = False
        '
        'DBG_배달원_일별건수
        '
        Me.DBG_배달원_일별건수.AllowUserToAddRows = False
        Me.DBG_배달원_일별건수.AllowUserToResizeColumns = False
        Me.DBG_배달원_일별건수.AllowUserToResizeRows = False
        Me.DBG_배달원_일별건수.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_배달원_일별건수.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_배달원_일별건수.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DBG_배달원_일별건수.ColumnHeadersHeight = 32
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_배달원_일별건수.DefaultCellStyle = DataGridViewCellStyle11
        Me.DBG_배달원_일별건수.Location = New System.Drawing.Point(3, 48)
        Me.DBG_배달원_일별건수.MultiSelect = False
        Me.DBG_배달원_일별건수.Name = "DBG_배달원_일별건수"
        Me.DBG_배달원_일별건수.ReadOnly = True
        Me.DBG_배달원_일별건수.RowHeadersVisible = False
        Me.DBG_배달원_일별건수.RowTemplate.Height = 23
        Me.DBG_배달원_일별건수.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_배달원_일별건수.Size = New System.Drawing.Size(635, 719)
        Me.DBG_배달원_일별건수.TabIndex = 430
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(292, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 31)
        Me.Label2.TabIndex = 446
        Me.Label2.Text = "※마우스 우측을 클릭하세여"
        '
        'FRM_0_통계_A_산재보험수납리스트
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 859)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TAB_기사별_내역보기)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_기사합계액셀)
        Me.Controls.Add(Me.Btn_대리점합계액셀)
        Me.Controls.Add(Me.Btn_전체검색)
        Me.Controls.Add(Me.Btn_검색)
        Me.Controls.Add(Me.msk검색시작일자)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.msk검색종료일자)
        Me.Controls.Add(Me.DBG_대리점명)
        Me.Controls.Add(Me.DBG_서버명)
        Me.Name = "FRM_0_통계_A_산재보험수납리스트"
        Me.Text = "산재접수내역_리스트"
        CType(Me.DBG_대리점명, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_서버명, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TAB_기사별_내역보기.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DBG_기사_상세내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_기사리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DBG_배달원_통계, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DBG_배달원_일별건수, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DBG_대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_서버명 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_대리점합계액셀 As System.Windows.Forms.Button
    Friend WithEvents Btn_검색 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents 서버명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_적립금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_기사합계액셀 As System.Windows.Forms.Button
    Friend WithEvents Btn_전체검색 As System.Windows.Forms.Button
    Friend WithEvents TAB_기사별_내역보기 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents DBG_기사리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_기사_상세내역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달원_통계 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_기사내역엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents 색Btn_기사내역검 As System.Windows.Forms.Button
    Friend WithEvents Btn_서버전체내역 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_일별건수보기 As System.Windows.Forms.Button
    Friend WithEvents DBG_배달원_일별건수 As System.Windows.Forms.DataGridView
End Class
End Namespace

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_WC_가상계좌_은행별할당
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
    '코드 편집기에서는 수정할 수 없습니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.P_가상계좌_은행할당 = New System.Windows.Forms.Panel
        Me.DBG_가상계좌_갯수 = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lab_가능은행명 = New System.Windows.Forms.Label
        Me.Btn_신한 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.P_가상계좌_은행할당.SuspendLayout()
        CType(Me.DBG_가상계좌_갯수, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_가상계좌_은행할당
        '
        Me.P_가상계좌_은행할당.BackColor = System.Drawing.Color.White
        Me.P_가상계좌_은행할당.Controls.Add(Me.DBG_가상계좌_갯수)
        Me.P_가상계좌_은행할당.Controls.Add(Me.Label2)
        Me.P_가상계좌_은행할당.Controls.Add(Me.Lab_가능은행명)
        Me.P_가상계좌_은행할당.Controls.Add(Me.Btn_신한)
        Me.P_가상계좌_은행할당.Controls.Add(Me.Label1)
        Me.P_가상계좌_은행할당.Location = New System.Drawing.Point(5, 5)
        Me.P_가상계좌_은행할당.Name = "P_가상계좌_은행할당"
        Me.P_가상계좌_은행할당.Size = New System.Drawing.Size(231, 302)
        Me.P_가상계좌_은행할당.TabIndex = 0
        '
        'DBG_가상계좌_갯수
        '
        Me.DBG_가상계좌_갯수.AllowUserToAddRows = False
        Me.DBG_가상계좌_갯수.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_가상계좌_갯수.Location = New System.Drawing.Point(204, 212)
        Me.DBG_가상계좌_갯수.Name = "DBG_가상계좌_갯수"
        Me.DBG_가상계좌_갯수.RowTemplate.Height = 23
        Me.DBG_가상계좌_갯수.Size = New System.Drawing.Size(241, 120)
        Me.DBG_가상계좌_갯수.TabIndex = 3
        Me.DBG_가상계좌_갯수.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(121, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "할당 갯수"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_가능은행명
        '
        Me.Lab_가능은행명.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_가능은행명.Location = New System.Drawing.Point(30, 50)
        Me.Lab_가능은행명.Name = "Lab_가능은행명"
        Me.Lab_가능은행명.Size = New System.Drawing.Size(89, 23)
        Me.Lab_가능은행명.TabIndex = 2
        Me.Lab_가능은행명.Text = "가능은행"
        Me.Lab_가능은행명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_신한
        '
        Me.Btn_신한.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_신한.Location = New System.Drawing.Point(28, 76)
        Me.Btn_신한.Name = "Btn_신한"
        Me.Btn_신한.Size = New System.Drawing.Size(165, 34)
        Me.Btn_신한.TabIndex = 1
        Me.Btn_신한.Text = "가능은행명"
        Me.Btn_신한.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(231, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "가상계좌 할당 은행"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_WC_가상계좌_은행별할당
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 308)
        Me.Controls.Add(Me.P_가상계좌_은행할당)
        Me.Name = "FRM_WC_가상계좌_은행별할당"
        Me.Text = "가상계좌 할당"
        Me.P_가상계좌_은행할당.ResumeLayout(False)
        CType(Me.DBG_가상계좌_갯수, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_가상계좌_은행할당 As System.Windows.Forms.Panel
    Friend WithEvents Lab_가능은행명 As System.Windows.Forms.Label
    Friend WithEvents Btn_신한 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DBG_가상계좌_갯수 As System.Windows.Forms.DataGridView
End Class
End Namespace

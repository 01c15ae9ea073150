Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm달력Sub
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Calendar = New System.Windows.Forms.MonthCalendar()
        Me.EditGroup = New System.Windows.Forms.GroupBox()
        Me.MonthUpButton = New System.Windows.Forms.Button()
        Me.DayLetterLabel = New System.Windows.Forms.Label()
        Me.DateTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.YearUpButton = New System.Windows.Forms.Button()
        Me.DayUpButton = New System.Windows.Forms.Button()
        Me.YearDownButton = New System.Windows.Forms.Button()
        Me.TodayButton = New System.Windows.Forms.Button()
        Me.RestoreButton = New System.Windows.Forms.Button()
        Me.DayDownButton = New System.Windows.Forms.Button()
        Me.MonthDownButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.EditGroup.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'cal3
        '
        Me.Calendar.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.Calendar.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Calendar.Location = New System.Drawing.Point(6, 128)
        Me.Calendar.Margin = New System.Windows.Forms.Padding(8)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "cal3"
        Me.Calendar.ShowWeekNumbers = True
        Me.Calendar.TabIndex = 10
        '
        'boxEdit
        '
        Me.EditGroup.Controls.Add(Me.MonthUpButton)
        Me.EditGroup.Controls.Add(Me.DayLetterLabel)
        Me.EditGroup.Controls.Add(Me.DateTextBox)
        Me.EditGroup.Controls.Add(Me.YearUpButton)
        Me.EditGroup.Controls.Add(Me.DayUpButton)
        Me.EditGroup.Controls.Add(Me.YearDownButton)
        Me.EditGroup.Controls.Add(Me.TodayButton)
        Me.EditGroup.Controls.Add(Me.RestoreButton)
        Me.EditGroup.Controls.Add(Me.DayDownButton)
        Me.EditGroup.Controls.Add(Me.MonthDownButton)
        Me.EditGroup.Controls.Add(Me.ClearButton)
        Me.EditGroup.Location = New System.Drawing.Point(151, 3)
        Me.EditGroup.Name = "boxEdit"
        Me.EditGroup.Size = New System.Drawing.Size(356, 119)
        Me.EditGroup.TabIndex = 14
        Me.EditGroup.TabStop = False
        '
        'btnMonthUp
        '
        Me.MonthUpButton.BackColor = System.Drawing.SystemColors.Control
        Me.MonthUpButton.Location = New System.Drawing.Point(132, 17)
        Me.MonthUpButton.Name = "btnMonthUp"
        Me.MonthUpButton.Size = New System.Drawing.Size(30, 26)
        Me.MonthUpButton.TabIndex = 19
        Me.MonthUpButton.Text = "▲"
        Me.MonthUpButton.UseVisualStyleBackColor = False
        '
        'lblDayLetter
        '
        Me.DayLetterLabel.AutoSize = True
        Me.DayLetterLabel.Font = New System.Drawing.Font("HY헤드라인M", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DayLetterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DayLetterLabel.Location = New System.Drawing.Point(6, 52)
        Me.DayLetterLabel.Name = "lblDayLetter"
        Me.DayLetterLabel.Size = New System.Drawing.Size(72, 19)
        Me.DayLetterLabel.TabIndex = 24
        Me.DayLetterLabel.Text = "월화수목금토일"
        '
        'txtDate
        '
        Me.DateTextBox.AllowPromptAsInput = False
        Me.DateTextBox.AsciiOnly = True
        Me.DateTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateTextBox.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.DateTextBox.Font = New System.Drawing.Font("HY헤드라인M", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateTextBox.HidePromptOnLeave = True
        Me.DateTextBox.Location = New System.Drawing.Point(84, 48)
        Me.DateTextBox.Mask = "0000.00.00"
        Me.DateTextBox.Name = "txtDate"
        Me.DateTextBox.PromptChar = Global.Microsoft.VisualBasic.ChrW(46)
        Me.DateTextBox.Size = New System.Drawing.Size(125, 32)
        Me.DateTextBox.TabIndex = 14
        Me.DateTextBox.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'btnYearUp
        '
        Me.YearUpButton.BackColor = System.Drawing.SystemColors.Control
        Me.YearUpButton.Location = New System.Drawing.Point(84, 17)
        Me.YearUpButton.Name = "btnYearUp"
        Me.YearUpButton.Size = New System.Drawing.Size(30, 26)
        Me.YearUpButton.TabIndex = 18
        Me.YearUpButton.Text = "▲"
        Me.YearUpButton.UseVisualStyleBackColor = False
        '
        'btnDayUp
        '
        Me.DayUpButton.BackColor = System.Drawing.SystemColors.Control
        Me.DayUpButton.Location = New System.Drawing.Point(180, 17)
        Me.DayUpButton.Name = "btnDayUp"
        Me.DayUpButton.Size = New System.Drawing.Size(30, 26)
        Me.DayUpButton.TabIndex = 20
        Me.DayUpButton.Text = "▲"
        Me.DayUpButton.UseVisualStyleBackColor = False
        '
        'btnYearDown
        '
        Me.YearDownButton.BackColor = System.Drawing.SystemColors.Control
        Me.YearDownButton.Location = New System.Drawing.Point(84, 81)
        Me.YearDownButton.Name = "btnYearDown"
        Me.YearDownButton.Size = New System.Drawing.Size(30, 26)
        Me.YearDownButton.TabIndex = 21
        Me.YearDownButton.Text = "▼"
        Me.YearDownButton.UseVisualStyleBackColor = False
        '
        'btnSetToday
        '
        Me.TodayButton.BackColor = System.Drawing.SystemColors.Control
        Me.TodayButton.Location = New System.Drawing.Point(223, 51)
        Me.TodayButton.Name = "btnSetToday"
        Me.TodayButton.Size = New System.Drawing.Size(122, 25)
        Me.TodayButton.TabIndex = 16
        Me.TodayButton.Text = "오늘"
        Me.TodayButton.UseVisualStyleBackColor = False
        '
        'btnRestoreDate
        '
        Me.RestoreButton.BackColor = System.Drawing.SystemColors.Control
        Me.RestoreButton.Location = New System.Drawing.Point(223, 18)
        Me.RestoreButton.Name = "btnRestoreDate"
        Me.RestoreButton.Size = New System.Drawing.Size(122, 25)
        Me.RestoreButton.TabIndex = 15
        Me.RestoreButton.Text = "되돌리기"
        Me.RestoreButton.UseVisualStyleBackColor = False
        '
        'btnDayDown
        '
        Me.DayDownButton.BackColor = System.Drawing.SystemColors.Control
        Me.DayDownButton.Location = New System.Drawing.Point(180, 81)
        Me.DayDownButton.Name = "btnDayDown"
        Me.DayDownButton.Size = New System.Drawing.Size(30, 26)
        Me.DayDownButton.TabIndex = 23
        Me.DayDownButton.Text = "▼"
        Me.DayDownButton.UseVisualStyleBackColor = False
        '
        'btnMonthDown
        '
        Me.MonthDownButton.BackColor = System.Drawing.SystemColors.Control
        Me.MonthDownButton.Location = New System.Drawing.Point(132, 81)
        Me.MonthDownButton.Name = "btnMonthDown"
        Me.MonthDownButton.Size = New System.Drawing.Size(30, 26)
        Me.MonthDownButton.TabIndex = 22
        Me.MonthDownButton.Text = "▼"
        Me.MonthDownButton.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.ClearButton.BackColor = System.Drawing.SystemColors.Control
        Me.ClearButton.Location = New System.Drawing.Point(223, 82)
        Me.ClearButton.Name = "btnClear"
        Me.ClearButton.Size = New System.Drawing.Size(122, 25)
        Me.ClearButton.TabIndex = 17
        Me.ClearButton.Text = "초기화"
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'panelButton
        '
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.OkButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(174, 294)
        Me.ButtonPanel.Name = "panelButton"
        Me.ButtonPanel.Size = New System.Drawing.Size(301, 37)
        Me.ButtonPanel.TabIndex = 15
        '
        'btnCancel
        '
        Me.CancelButton.Location = New System.Drawing.Point(204, 5)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(93, 27)
        Me.CancelButton.TabIndex = 14
        Me.CancelButton.Text = "취소(Esc)"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.OkButton.Location = New System.Drawing.Point(4, 5)
        Me.OkButton.Name = "btnOk"
        Me.OkButton.Size = New System.Drawing.Size(194, 27)
        Me.OkButton.TabIndex = 13
        Me.OkButton.Text = "선책(Enter)"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'frm달력Sub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(684, 343)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.EditGroup)
        Me.Controls.Add(Me.Calendar)
        Me.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm달력Sub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "달력"
        Me.Text = "날짜선택"
        Me.EditGroup.ResumeLayout(False)
        Me.EditGroup.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents EditGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MonthUpButton As System.Windows.Forms.Button
    Friend WithEvents DayLetterLabel As System.Windows.Forms.Label
    Friend WithEvents DateTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents YearUpButton As System.Windows.Forms.Button
    Friend WithEvents DayUpButton As System.Windows.Forms.Button
    Friend WithEvents YearDownButton As System.Windows.Forms.Button
    Friend WithEvents TodayButton As System.Windows.Forms.Button
    Friend WithEvents RestoreButton As System.Windows.Forms.Button
    Friend WithEvents DayDownButton As System.Windows.Forms.Button
    Friend WithEvents MonthDownButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
End Namespace

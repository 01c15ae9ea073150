Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new control to a field
    ''' moves those handlers to it, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents HintLabel As Label
    Friend WithEvents ResultsGrid As DataGridView
    Friend WithEvents SelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents PhotoPictureBox As PictureBox
    Friend WithEvents SignaturePictureBox As PictureBox
    Friend WithEvents ThumbnailPictureBox As PictureBox
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents BannerPictureBox As PictureBox
    Friend WithEvents SearchPanel As Panel
    Friend WithEvents ActiveCheckBox As CheckBox
    Friend WithEvents DetailPanel As Panel
    Friend WithEvents MessageSendAllowedCheckBox As CheckBox
    Friend WithEvents RenameDriverButton As Button
    Friend WithEvents HeaderLabel As Label

    Private Sub HandleDoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
    End Sub

    Private Sub HandleRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    Friend WithEvents DriverInfoPanel As Panel
    Friend WithEvents NameLabel As Label
    Friend WithEvents PhoneLabel As Label
    ''' <summary>
    ''' A NumericUpDown holds a Decimal limited to Minimum..Maximum. Setting Value outside that
    ''' range throws ArgumentOutOfRangeException, so convert and clamp before assigning.
    ''' </summary>
    Friend WithEvents AgeNumeric As NumericUpDown
    Friend WithEvents ExperienceNumeric As NumericUpDown
    Friend WithEvents CareerLabel As Label
    Friend WithEvents RegistrationLabel As Label
    Friend WithEvents RateNumeric As NumericUpDown
    Friend WithEvents QuantityNumeric As NumericUpDown
    ''' <summary>
    ''' Text on a MaskedTextBox depends on TextMaskFormat and may include the mask's literals and
    ''' prompt characters.
    ''' </summary>
    Friend WithEvents JoinDateMaskedTextBox As MaskedTextBox
    Friend WithEvents RegionComboBox As ComboBox
    Friend WithEvents GradeComboBox As ComboBox
    Friend WithEvents TotalLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents TitleLabel As Label
    Friend WithEvents DateLabel As Label
    Friend WithEvents AddressLabel As Label
    Friend WithEvents EmailLabel As Label
    Friend WithEvents NotesTextBox As TextBox
End Class
End Namespace

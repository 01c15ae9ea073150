Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves its Handles handlers to that control.
    ''' </summary>
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This field hides Form.CancelButton by name, so CancelButton here means this button; the
    ''' form's Escape-key button is reached through MyBase.CancelButton.
    ''' </summary>
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToQuickErrandMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToDeliveryAgencyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ExcelPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DeletePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SavePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ClosePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DeliveryOperationGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Matches BackgroundWorker.DoWork, which runs on a pool thread, so a body here must not touch
    ''' these controls; hand results back through e.Result.
    ''' </summary>
    Private Sub OnWorkerDoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

    End Sub
    ''' <summary>
    ''' An exception thrown in DoWork arrives in e.Error, and reading e.Result then rethrows it.
    ''' </summary>
    Private Sub OnWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

    End Sub
    Friend WithEvents KakaoOrderCodePanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountBankLabel As System.Windows.Forms.Label
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SettingsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents IconImageList As System.Windows.Forms.ImageList
    Friend WithEvents BundleCallPanel As System.Windows.Forms.Panel
End Class
End Namespace

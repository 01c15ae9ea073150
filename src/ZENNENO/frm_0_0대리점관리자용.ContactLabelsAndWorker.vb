' Declares the form's label, text box, masked box, numeric spinner, combo box and check box
' fields, alongside two handlers shaped for BackgroundWorker events.
Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DoWorkEventArgs parameter means this runs on a worker thread, so code here must not
    ''' touch the form's controls directly.
    ''' </summary>
    Private Sub OnWorkerDoWork(e As Object, g As System.ComponentModel.DoWorkEventArgs)
    End Sub
    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, carrying Result, Error and
    ''' Cancelled.
    ''' </summary>
    Private Sub OnWorkerRunWorkerCompleted(e As Object, g As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    ''' <summary>
    ''' WithEvents allows Handles clauses elsewhere in the partial class; each control must be
    ''' created before use.
    ''' </summary>
    Friend WithEvents StatusLabel6 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel3 As System.Windows.Forms.Label
    Friend WithEvents DiscountUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CodeMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ManagerLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddressLabel2 As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel3 As System.Windows.Forms.Label
    Friend WithEvents OwnerLabel As System.Windows.Forms.Label
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents CommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ContactLabel As System.Windows.Forms.Label
    Friend WithEvents ContactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxLabel As System.Windows.Forms.Label

    Friend WithEvents SortComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClosedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DefaultCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
End Class
End Namespace

' Holds part of a dialog form: control fields declared WithEvents, a method that opens the dialog,
' and a key handler that turns Enter into Tab navigation. The opening method puts the form's saved
' query text into the search box before showing the form modally.
Imports System.Data.OleDb
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents makes any handler bound with a Handles clause follow the field, so it stays
    ''' attached when a new control instance is assigned.
    ''' </summary>
    Friend WithEvents _lblBranchManagerSetting As Label
    Friend WithEvents _pnlBranchAllCallViewable As Panel
    Friend WithEvents _lblBranchAllCallViewable As Label
    Friend WithEvents _lblInfo69 As Label
    Friend WithEvents _lblInfo67 As Label
    Friend WithEvents _lblInfo66 As Label
    Friend WithEvents _pnlRegionalBranchMembershipM As Panel
    Friend WithEvents _lblRegionalBranchMembership As Label
    Friend WithEvents _pnlRegionalBranchManagerSettingM As Panel
    Friend WithEvents _lblRegionalBranchManagerSetting As Label
    Friend WithEvents _lblInfo72 As Label
    Friend WithEvents _numQuantityInput As NumberInputControl.NumberInput
    Friend WithEvents _pnlBranchMembership As Panel
    Friend WithEvents _pnlRegionalBranchMembership As Panel
    Friend WithEvents _pnlGraySingle As Panel
    Friend WithEvents _pnlRedSingle As Panel
    Friend WithEvents _pnlGreenSingle As Panel
    Friend WithEvents _pnlBranchManagerSetting As Panel
    Friend WithEvents _pnlRegionalBranchManagerSetting As Panel
    Friend WithEvents _lblInfo70 As Label
    Friend WithEvents _pnlPanel7 As Panel
    Friend WithEvents _pnlPanel4 As Panel
    Friend WithEvents _pnlDriverFareChangeLimit As Panel
    Friend WithEvents _lblDriverFareChangeLimit As Label
    Friend WithEvents _pnlPanel9 As Panel
    Friend WithEvents _numDispatchableCallCount As NumberInputControl.NumberInput
    Friend WithEvents _pnlPanel11 As Panel
    Friend WithEvents _pnlDriverDispatchableCallSetting As Panel
    Friend WithEvents _lblDriverDispatchableCallSetting As Label
    Friend WithEvents _lblUnit As Label
    Friend WithEvents _btnVatAccrualApply As Button
    Friend WithEvents _btnAction39 As Button
    Friend WithEvents _cboVatAccrual As ComboBox

    Public Sub 시작(
                  ByVal PL대리점ID As Long
                  )
        ' This runs before ShowDialog, so the search box already holds the saved query when the
        ' form first appears.
        GetSearchTextBox.Text = _currentQueryText

        ' ShowDialog blocks, so the caller of 시작 resumes only after the dialog closes.
        Me.ShowDialog()

    End Sub
    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Chr(Keys.Enter) is the carriage return (13), the character KeyPress reports for Enter.
        If e.KeyChar = Chr(Keys.Enter) Then
            ' A simulated Tab moves focus to the next control in tab order.
            SendKeys.Send("{TAB}")

        End If
    End Sub


End Class
End Namespace

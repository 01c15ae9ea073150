' Members that the code of Frm_지연시간_전체설정 uses under other names. Its InitializeComponent creates the
' controls below under these names, and the code reaches them through the Get accessors; the wiring at the
' end hooks the handlers its files hold to the controls and events they serve.
Namespace ZENNENO
Partial Public Class Frm_지연시간_전체설정

    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents HoverPicture01 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture02 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture03 As System.Windows.Forms.PictureBox
    Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents HoverPicture04 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture05 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture07 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture08 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture09 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture10 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture11 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture12 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture13 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture14 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture15 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture16 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture17 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture18 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture19 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture20 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture21 As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents Label03 As System.Windows.Forms.Label
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHeader As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxStepOne As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxStepTwo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxStepThree As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxStatus As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxArrow As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxWarning As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelayIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSeparator As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxFooter As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSpinner As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCheckMark As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCancelIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPreview As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHelp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBanner As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSelectAll As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEmpty As System.Windows.Forms.PictureBox
    Friend WithEvents PanelDeliveryOptions As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxFrame As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBoxNotice As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDivider As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHighlight As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxShadow As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewDelayList As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxColumnSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TextColumnDelayMinutes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumnDelayReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents LabelCount As System.Windows.Forms.Label

    Private Function GetDataGridViewDelayList() As DataGridView
        Return DataGridViewDelayList
    End Function

    Private Function GetHoverPicture04() As PictureBox
        Return HoverPicture04
    End Function

    Private Function GetHoverPicture05() As PictureBox
        Return HoverPicture05
    End Function

    Private Function GetPictureBox09() As PictureBox
        Return PictureBox09
    End Function

    Private Function GetPictureBox10() As PictureBox
        Return PictureBox10
    End Function

    Private Function GetPictureBox13() As PictureBox
        Return PictureBox13
    End Function

    Private Function GetPictureBox14() As PictureBox
        Return PictureBox14
    End Function

    Private Function GetPictureBox17() As PictureBox
        Return PictureBox17
    End Function

    Private Function GetPictureBox18() As PictureBox
        Return PictureBox18
    End Function

    Private Function GetPictureBox19() As PictureBox
        Return PictureBox19
    End Function

    Private Function GetPictureBox20() As PictureBox
        Return PictureBox20
    End Function

    Private Function GetPictureBox21() As PictureBox
        Return PictureBox21
    End Function

    Private Function GetPictureBox22() As PictureBox
        Return PictureBox22
    End Function

    Private Function GetPictureBox23() As PictureBox
        Return PictureBox23
    End Function

    Private Function GetPictureBox24() As PictureBox
        Return PictureBox24
    End Function

    Private Function GetPictureBox25() As PictureBox
        Return PictureBox25
    End Function

    Private Function GetPictureBox26() As PictureBox
        Return PictureBox26
    End Function

    Private Function GetPictureBox28() As PictureBox
        Return PictureBox28
    End Function

    Private Function GetPictureBox30() As PictureBox
        Return PictureBox30
    End Function

    Private Function GetPictureBox35() As PictureBox
        Return PictureBox35
    End Function

    Private Function GetPictureBoxBanner() As PictureBox
        Return PictureBoxBanner
    End Function

    Private Function GetPictureBoxCancelIcon() As PictureBox
        Return PictureBoxCancelIcon
    End Function

    Private Function GetPictureBoxCheckMark() As PictureBox
        Return PictureBoxCheckMark
    End Function

    Private Function GetPictureBoxDelayIcon() As PictureBox
        Return PictureBoxDelayIcon
    End Function

    Private Function GetPictureBoxEmpty() As PictureBox
        Return PictureBoxEmpty
    End Function

    Private Function GetPictureBoxFooter() As PictureBox
        Return PictureBoxFooter
    End Function

    Private Function GetPictureBoxHeader() As PictureBox
        Return PictureBoxHeader
    End Function

    Private Function GetPictureBoxHelp() As PictureBox
        Return PictureBoxHelp
    End Function

    Private Function GetPictureBoxLogo() As PictureBox
        Return PictureBoxLogo
    End Function

    Private Function GetPictureBoxPreview() As PictureBox
        Return PictureBoxPreview
    End Function

    Private Function GetPictureBoxSelectAll() As PictureBox
        Return PictureBoxSelectAll
    End Function

    Private Function GetPictureBoxStatus() As PictureBox
        Return PictureBoxStatus
    End Function

    Private Function GetPictureBoxStepOne() As PictureBox
        Return PictureBoxStepOne
    End Function

    Private Function GetPictureBoxStepThree() As PictureBox
        Return PictureBoxStepThree
    End Function

    Private Function GetPictureBoxStepTwo() As PictureBox
        Return PictureBoxStepTwo
    End Function

    Private Function GetPictureBoxWarning() As PictureBox
        Return PictureBoxWarning
    End Function

    ' The pressed images of the 15 and 100 minute buttons and the idle image of the 20 minute button stand in
    ' the picture columns of those buttons, as the other Get accessors of each column show.
    Private Function GetPictureBoxMDown15() As PictureBox
        Return PictureBoxSeparator
    End Function

    Private Function GetPictureBoxCheck20() As PictureBox
        Return PictureBoxArrow
    End Function

    Private Function GetPictureBoxMDown100() As PictureBox
        Return PictureBox29
    End Function

    ' The selected images of the 10 and 100 minute buttons.
    Private Function PIC_지연선택3() As PictureBox
        Return PictureBoxSpinner
    End Function

    Private Function PIC_지연선택8() As PictureBox
        Return PictureBox27
    End Function

    ' The main form fills the agency list through this (check, name, ID).
    Friend Function 대리점리스트표시() As DataGridView
        Return DataGridViewDelayList
    End Function
    ' Hooks the handlers that nothing wired: the nine delay buttons of the main panel, the agency grid,
    ' the select-all and close buttons and the form's Load. AgencyNameGrid names the same grid.
    Private Sub WireHandlers()
        AgencyNameGrid = DataGridViewDelayList
        For Each pic As PictureBox In New PictureBox() {HoverPicture01, HoverPicture02, HoverPicture03, HoverPicture06, HoverPicture07, HoverPicture08, HoverPicture09, HoverPicture10, HoverPicture11}
            AddHandler pic.MouseClick, AddressOf PictureMouseClick
            AddHandler pic.MouseDown, AddressOf PictureMouseDown
            AddHandler pic.MouseEnter, AddressOf PictureEnter
            AddHandler pic.MouseLeave, AddressOf PictureLeave
        Next
        AddHandler DataGridViewDelayList.CellClick, AddressOf ToggleCheckBoxCell
        AddHandler DataGridViewDelayList.CellMouseClick, AddressOf OnCellMouseClick
        AddHandler ButtonSave.Click, AddressOf 전체선택_Click
        AddHandler ButtonApply.Click, AddressOf OnCloseClicked
        AddHandler Me.Load, AddressOf OnLoadEvent
        AddHandler Me.Load, AddressOf OnFormLoadResetSelection
    End Sub

End Class
End Namespace

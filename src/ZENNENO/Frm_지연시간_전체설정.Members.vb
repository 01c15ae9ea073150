' Members that the code of Frm_지연시간_전체설정 uses under other names. Its InitializeComponent creates the
' controls below under these names, and the code reaches them through the Get accessors; the wiring at the
' end hooks the handlers its files hold to the controls and events they serve.
Namespace ZENNENO
Partial Public Class Frm_지연시간_전체설정

    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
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
    Friend WithEvents PictureBoxDelay30Unselected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay30Pressed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay30Hover As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay20Selected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay20Unselected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay20Pressed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay20Hover As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay15Selected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay15Unselected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay15Pressed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay15Hover As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay10Selected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay10Unselected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay10Pressed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay10Hover As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay05Selected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay05Unselected As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay05Pressed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDelay05Hover As System.Windows.Forms.PictureBox
    Friend WithEvents PanelDeliveryOptions As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxFrame As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBoxNotice As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDivider As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHighlight As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxShadow As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewAgencyList As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxColumnSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TextColumnAgencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumnAgencyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents LabelCount As System.Windows.Forms.Label

    Private Function GetDataGridViewAgencyList() As DataGridView
        Return DataGridViewAgencyList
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

    Private Function GetPictureBoxDelay05Unselected() As PictureBox
        Return PictureBoxDelay05Unselected
    End Function

    Private Function GetPictureBoxDelay10Pressed() As PictureBox
        Return PictureBoxDelay10Pressed
    End Function

    Private Function GetPictureBoxDelay10Unselected() As PictureBox
        Return PictureBoxDelay10Unselected
    End Function

    Private Function GetPictureBoxDelay15Unselected() As PictureBox
        Return PictureBoxDelay15Unselected
    End Function

    Private Function GetPictureBoxDelay05Hover() As PictureBox
        Return PictureBoxDelay05Hover
    End Function

    Private Function GetPictureBoxDelay15Hover() As PictureBox
        Return PictureBoxDelay15Hover
    End Function

    Private Function GetPictureBoxDelay30Unselected() As PictureBox
        Return PictureBoxDelay30Unselected
    End Function

    Private Function GetPictureBoxDelay05Selected() As PictureBox
        Return PictureBoxDelay05Selected
    End Function

    Private Function GetPictureBoxDelay30Pressed() As PictureBox
        Return PictureBoxDelay30Pressed
    End Function

    Private Function GetPictureBoxDelay10Hover() As PictureBox
        Return PictureBoxDelay10Hover
    End Function

    Private Function GetPictureBoxDelay05Pressed() As PictureBox
        Return PictureBoxDelay05Pressed
    End Function

    Private Function GetPictureBoxDelay20Pressed() As PictureBox
        Return PictureBoxDelay20Pressed
    End Function

    Private Function GetPictureBoxDelay30Hover() As PictureBox
        Return PictureBoxDelay30Hover
    End Function

    Private Function GetPictureBoxDelay20Unselected() As PictureBox
        Return PictureBoxDelay20Unselected
    End Function

    Private Function GetPictureBoxDelay20Selected() As PictureBox
        Return PictureBoxDelay20Selected
    End Function

    Private Function GetPictureBoxDelay15Selected() As PictureBox
        Return PictureBoxDelay15Selected
    End Function

    ' The pressed images of the 15 and 100 minute buttons and the idle image of the 20 minute button stand in
    ' the picture columns of those buttons, as the other Get accessors of each column show.
    Private Function GetPictureBoxMDown15() As PictureBox
        Return PictureBoxDelay15Pressed
    End Function

    Private Function GetPictureBoxCheck20() As PictureBox
        Return PictureBoxDelay20Hover
    End Function

    Private Function GetPictureBoxMDown100() As PictureBox
        Return PictureBox29
    End Function

    ' The selected images of the 10 and 100 minute buttons.
    Private Function PIC_지연선택3() As PictureBox
        Return PictureBoxDelay10Selected
    End Function

    Private Function PIC_지연선택8() As PictureBox
        Return PictureBox27
    End Function

    ' The main form fills the agency list through this (check, name, ID).
    Friend Function 대리점리스트표시() As DataGridView
        Return DataGridViewAgencyList
    End Function
    ' Hooks the handlers that nothing wired: the nine delay buttons of the main panel, the agency grid,
    ' the select-all and close buttons and the form's Load. AgencyNameGrid names the same grid.
    Private Sub WireHandlers()
        AgencyNameGrid = DataGridViewAgencyList
        For Each pic As PictureBox In New PictureBox() {HoverPicture01, HoverPicture02, HoverPicture03, HoverPicture06, HoverPicture07, HoverPicture08, HoverPicture09, HoverPicture10, HoverPicture11}
            AddHandler pic.MouseClick, AddressOf PictureMouseClick
            AddHandler pic.MouseDown, AddressOf PictureMouseDown
            AddHandler pic.MouseEnter, AddressOf PictureEnter
            AddHandler pic.MouseLeave, AddressOf PictureLeave
        Next
        AddHandler DataGridViewAgencyList.CellClick, AddressOf ToggleCheckBoxCell
        AddHandler DataGridViewAgencyList.CellMouseClick, AddressOf OnCellMouseClick
        AddHandler ButtonSelectAll.Click, AddressOf 전체선택_Click
        AddHandler ButtonClose.Click, AddressOf OnCloseClicked
        AddHandler Me.Load, AddressOf OnLoadEvent
        AddHandler Me.Load, AddressOf OnFormLoadResetSelection
    End Sub

End Class
End Namespace

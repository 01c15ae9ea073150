' Members that the code of Frm_0_설정_지연시간설정 uses under other names. InitializeComponent
' (Frm_0_설정_지연시간설정.Designer.vb) creates the controls below under these names; the code reaches them
' through the Get accessors. The main screen moves pan_시간설정 into its own panel.
Namespace ZENNENO
Partial Public Class Frm_0_설정_지연시간설정

    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents DelayValueInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DelayLabel2 As System.Windows.Forms.Label
    Friend WithEvents PlusDirectionPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PlayPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PausePicture As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MinusDirectionPicture As System.Windows.Forms.PictureBox
    Friend WithEvents FiveMinuteStepPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TenMinuteStepPicture As System.Windows.Forms.PictureBox
    Friend WithEvents OneMinuteStepPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayValueLabel As System.Windows.Forms.Label
    Friend WithEvents HoverPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ActivePicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReservationMarkPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReservationTogglePicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption07 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption08 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption09 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption10 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption11 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption12 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption13 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption14 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption15 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption16 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption17 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption18 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption19 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption20 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption21 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption22 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption23 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption24 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption25 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption26 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption27 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption28 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayOption29 As System.Windows.Forms.PictureBox
    Friend WithEvents DisplayPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReservationOnMarkPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReservationOffMarkPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PlusSignPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MinusSignPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ScalePicture As System.Windows.Forms.PictureBox
    Friend WithEvents BorderPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents HeaderPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ShadowPicture As System.Windows.Forms.PictureBox
    Friend WithEvents GridPicture As System.Windows.Forms.PictureBox
    Friend WithEvents StatusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MarkerPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TitlePicture As System.Windows.Forms.PictureBox
    Friend WithEvents FramePicture As System.Windows.Forms.PictureBox
    Friend WithEvents CursorPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SelectionPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ArrivalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AssignRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DelayLabel As System.Windows.Forms.Label
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveAssignArrivalButton As System.Windows.Forms.Button

    ' Image holders the direction and reservation toggles read; the view has none under these names.
    Private ReadOnly Panel46 As New System.Windows.Forms.Panel
    Private ReadOnly Panel60 As New System.Windows.Forms.Panel

    Friend ReadOnly Property pan_시간설정 As System.Windows.Forms.Panel
        Get
            Return ContentPanel
        End Get
    End Property

    Private Function GetReservationTogglePicture() As System.Windows.Forms.PictureBox
        Return ReservationTogglePicture
    End Function

    Private Function GetDelayOption28() As System.Windows.Forms.PictureBox
        Return DelayOption28
    End Function

    Private Function GetReservationMarkPicture() As System.Windows.Forms.PictureBox
        Return ReservationMarkPicture
    End Function

    Private Function GetReservationOffMarkPicture() As System.Windows.Forms.PictureBox
        Return ReservationOffMarkPicture
    End Function

    Private Function GetDelayValueLabel() As System.Windows.Forms.Label
        Return DelayValueLabel
    End Function

    Private Function GetReservationOnMarkPicture() As System.Windows.Forms.PictureBox
        Return ReservationOnMarkPicture
    End Function

    Private Function GetMinusDirectionPicture() As System.Windows.Forms.PictureBox
        Return MinusDirectionPicture
    End Function

    Private Function GetDelayOption19() As System.Windows.Forms.PictureBox
        Return DelayOption19
    End Function

    Private Function GetPreviewPicture() As System.Windows.Forms.PictureBox
        Return PreviewPicture
    End Function

    Private Function GetMinusSignPicture() As System.Windows.Forms.PictureBox
        Return MinusSignPicture
    End Function

    Private Function GetPausePicture() As System.Windows.Forms.PictureBox
        Return PausePicture
    End Function

    Private Function GetPlayPicture() As System.Windows.Forms.PictureBox
        Return PlayPicture
    End Function

    Private Function GetPlusDirectionPicture() As System.Windows.Forms.PictureBox
        Return PlusDirectionPicture
    End Function

    Private Function GetDelayOption24() As System.Windows.Forms.PictureBox
        Return DelayOption24
    End Function

    Private Function GetPlusSignPicture() As System.Windows.Forms.PictureBox
        Return PlusSignPicture
    End Function

    Private Function GetDelayOption25() As System.Windows.Forms.PictureBox
        Return DelayOption25
    End Function

    Private Function GetTenMinuteStepPicture() As System.Windows.Forms.PictureBox
        Return TenMinuteStepPicture
    End Function

    Private Function GetDelayOption20() As System.Windows.Forms.PictureBox
        Return DelayOption20
    End Function

    Private Function GetOneMinuteStepPicture() As System.Windows.Forms.PictureBox
        Return OneMinuteStepPicture
    End Function

    Private Function GetDelayOption21() As System.Windows.Forms.PictureBox
        Return DelayOption21
    End Function

    Private Function GetFiveMinuteStepPicture() As System.Windows.Forms.PictureBox
        Return FiveMinuteStepPicture
    End Function

    Private Function GetDelayOption23() As System.Windows.Forms.PictureBox
        Return DelayOption23
    End Function

    Private Function GetDelayOption16() As System.Windows.Forms.PictureBox
        Return DelayOption16
    End Function

    Private Function GetDelayOption13() As System.Windows.Forms.PictureBox
        Return DelayOption13
    End Function

    Private Function GetDelayOption18() As System.Windows.Forms.PictureBox
        Return DelayOption18
    End Function

    Private Function GetDelayOption14() As System.Windows.Forms.PictureBox
        Return DelayOption14
    End Function

    Private Function GetDelayOption15() As System.Windows.Forms.PictureBox
        Return DelayOption15
    End Function

    Private Function GetDelayOption17() As System.Windows.Forms.PictureBox
        Return DelayOption17
    End Function

    Private Function GetHoverPicture() As System.Windows.Forms.PictureBox
        Return HoverPicture
    End Function

    Private Function GetFramePicture() As System.Windows.Forms.PictureBox
        Return FramePicture
    End Function

    Private Function GetActivePicture() As System.Windows.Forms.PictureBox
        Return ActivePicture
    End Function

    Private Function GetGridPicture() As System.Windows.Forms.PictureBox
        Return GridPicture
    End Function

    Private Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function

    Private Function GetDelayOption10() As System.Windows.Forms.PictureBox
        Return DelayOption10
    End Function

    Private Function GetDelayOption08() As System.Windows.Forms.PictureBox
        Return DelayOption08
    End Function

    Private Function GetDelayOption12() As System.Windows.Forms.PictureBox
        Return DelayOption12
    End Function

    Private Function GetDelayOption09() As System.Windows.Forms.PictureBox
        Return DelayOption09
    End Function

    Private Function GetDelayOption07() As System.Windows.Forms.PictureBox
        Return DelayOption07
    End Function

    Private Function GetDelayOption11() As System.Windows.Forms.PictureBox
        Return DelayOption11
    End Function

    Private Function GetTitlePicture() As System.Windows.Forms.PictureBox
        Return TitlePicture
    End Function

    Private Function GetShadowPicture() As System.Windows.Forms.PictureBox
        Return ShadowPicture
    End Function

    Private Function GetDelayOption26() As System.Windows.Forms.PictureBox
        Return DelayOption26
    End Function

    Private Function GetDelayOption27() As System.Windows.Forms.PictureBox
        Return DelayOption27
    End Function

    Private Function GetDelayOption29() As System.Windows.Forms.PictureBox
        Return DelayOption29
    End Function

    Private Function GetSelectionPicture() As System.Windows.Forms.PictureBox
        Return SelectionPicture
    End Function

    Private Function GetMarkerPicture() As System.Windows.Forms.PictureBox
        Return MarkerPicture
    End Function

    Private Function GetDelayValueInput() As System.Windows.Forms.NumericUpDown
        Return DelayValueInput
    End Function

    Private Function GetArrivalRadioButton() As System.Windows.Forms.RadioButton
        Return ArrivalRadioButton
    End Function

    Private Function GetAssignRadio() As System.Windows.Forms.RadioButton
        Return AssignRadio
    End Function

End Class
End Namespace

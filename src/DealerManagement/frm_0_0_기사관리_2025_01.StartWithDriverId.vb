' Declares this form's WithEvents controls and a start routine that places a driver ID in a text
' box before showing the form modally. The ID must be written first, because the call blocks until
' the form closes and the form's load and display happen inside that call.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these fields WithEvents lets any Handles clause on them attach its handler
    ''' whenever a control is assigned to the field.
    ''' </summary>
    Friend WithEvents SubtitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddressLabel2 As System.Windows.Forms.Label
    Friend WithEvents DriverComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegionLabel As System.Windows.Forms.Label
    Friend WithEvents AllDriverCallViewDelayInput As NumberInputControl.NumberInput
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ManagementTab As System.Windows.Forms.TabPage
    Friend WithEvents InUseImageLabel As System.Windows.Forms.Label
    Friend WithEvents AllowedImageLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents UnusedImageLabel As System.Windows.Forms.Label
    Friend WithEvents NotAllowedImageLabel As System.Windows.Forms.Label
    Friend WithEvents DriverTimeChangeLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents NewDriverButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents RegisterButton As System.Windows.Forms.Button

    ''' <summary>
    ''' Opens the driver screen modally with the given driver ID already in the search box;
    ''' returns only after the screen is closed.
    ''' </summary>
    Public Sub 기사_시작(PL_기사_배달원ID As Long)

        ' Long.ToString gives plain decimal digits, so an ID of 1234 becomes "1234", and a
        ' negative ID keeps its leading minus sign.
        GetSearchTextBox2.Text = PL_기사_배달원ID.ToString()

        ' The DialogResult that ShowDialog returns is discarded, so callers cannot tell how the
        ' form was closed.
        Me.ShowDialog()

    End Sub
End Class
End Namespace

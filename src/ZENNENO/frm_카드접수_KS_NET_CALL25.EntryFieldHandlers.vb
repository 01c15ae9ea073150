' Handles typing in the card intake form's entry fields and registers the connection settings for
' a second database. KeyUp handlers hand focus along the business number parts into the address
' box, and from the first phone part to the second, once each box holds enough characters. The
' form-level KeyPress handler swaps or swallows particular characters. It sees keys typed into
' child controls only when the form's KeyPreview is on.
Imports System.Data.OleDb
Imports ZENNENO


Namespace ZENNENO
Partial Public Class frm_카드접수_KS_NET_CALL25

    Inherits Form
    Friend WithEvents _businessAddressBox As TextBox
    Friend WithEvents _businessNameBox As TextBox
    Friend WithEvents _cardFieldLabel2 As Label
    Friend WithEvents _label5 As Label
    Friend WithEvents _cardRegistrationPanel As Panel
    Friend WithEvents _cardRegistrationCountLabel As Label
    Friend WithEvents _corporateNumberCheckBox As CheckBox
    Friend WithEvents _residentNumberCheckBox As CheckBox
    Friend WithEvents _corporateNumberSuffixBox As TextBox
    Friend WithEvents _corporateLineLabel As Label
    Friend WithEvents _notesBox As RichTextBox
    Friend WithEvents _requiredDocumentsTextBox As RichTextBox
    Friend WithEvents _requiredDocumentsLabel As Label
    Friend WithEvents _lookupButton As Button
    Friend WithEvents _postalCodeBox As TextBox
    Friend WithEvents _customerMapBrowser As WebBrowser

    Private Sub HandleFormLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub HandleMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)
    End Sub

    Private Sub HandleKeyPressFilter(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' If the typed character equals one resource string, SendKeys injects another key sequence
        ' into the focused control. This line does not suppress the original character; only the
        ' next check can.
        If e.KeyChar = StringTable.StringTable.GetResourceString(1443838) Then SendKeys.Send(StringTable.StringTable.GetResourceString(1443844))
        ' Setting Handled drops the character, so the focused control never receives it.
        If e.KeyChar = StringTable.StringTable.GetResourceString(1443858) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Builds the server and database names by joining resource strings in order and stores them in
    ''' AppGlobals.GlobalState, where other code can read them. It then registers the server,
    ''' database, login and port with Server02.
    ''' </summary>
    Public Sub DBconnection2()

        Dim DB_PORT As Integer = 1433
        Dim DB_SERVER As String = ""
        Dim DB_DATABASE As String = ""

        Dim User_ID, User_PW, Base_DB As String


        User_ID = StringTable.StringTable.GetResourceString(1443864)
        Base_DB = StringTable.StringTable.GetResourceString(1443872)
        User_PW = StringTable.StringTable.GetResourceString(1443900)

        DB_DATABASE = StringTable.StringTable.GetResourceString(1443920) & Mid(User_PW, 7, 4)




        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ""
        Dim login As Object
        Dim pass As Object

        login = StringTable.StringTable.GetResourceString(1443932)
        pass = StringTable.StringTable.GetResourceString(1443940)

        Dim localfilename As Object
        localfilename = StringTable.StringTable.GetResourceString(1443948)
        ' The server name is three resource strings joined in this order, so reordering them
        ' changes the target.
        AppGlobals.GlobalState.DbServer = login & pass & localfilename

        Dim camid As Object
        Dim campass As Object
        Dim shid As Object
        Dim shpass As Object

        camid = StringTable.StringTable.GetResourceString(1443958)
        campass = StringTable.StringTable.GetResourceString(1443970)
        shid = StringTable.StringTable.GetResourceString(1443986)
        shpass = StringTable.StringTable.GetResourceString(1444000)


        ' The database name is four resource strings joined in this order.
        AppGlobals.GlobalState.DbName = camid & campass & shid & shpass

        DB_DATABASE = AppGlobals.GlobalState.DbName

        DB_SERVER = AppGlobals.GlobalState.DbServer

        User_ID = StringTable.StringTable.GetResourceString(1444010)
        User_PW = StringTable.StringTable.GetResourceString(1444026)

        ' The port passed here comes from DB_PORT (1433), not from GlobalState.DbPort, although
        ' both hold the same value.
        DataAccess2.ServerRegistry.Server02.SetServer(DB_SERVER, DB_DATABASE, User_ID, User_PW, DB_PORT)
    End Sub

    Private Sub HandleShown(sender As Object, e As EventArgs)
    End Sub

    Public Sub 내용등록하기()
    End Sub
    Private Sub HandleCloseClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub HandleCardNoKeyUp(sender As Object, e As KeyEventArgs) Handles BusinessNumberPart1TextBox.KeyUp
        ' Len counts characters, so typing the third one ("123", length 3 > 2) moves focus to part
        ' two. KeyUp fires for any key, so an arrow key or Backspace that leaves three or more
        ' characters also jumps.
        If Len(GetBusinessNumberPart1TextBox.Text) > 2 Then GetBusinessNumberPart2TextBox.Focus()
    End Sub

    Private Sub HandleField2KeyUp(sender As Object, e As KeyEventArgs) Handles BusinessNumberPart2TextBox.KeyUp
        ' Focus moves once part two holds two characters, for example "45".
        If Len(GetBusinessNumberPart2TextBox.Text) > 1 Then GetBusinessNumberPart3TextBox.Focus()
    End Sub

    Private Sub HandleEmptyClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub HandleField3KeyUp(sender As Object, e As KeyEventArgs) Handles BusinessNumberPart3TextBox.KeyUp
        ' Focus moves once the business number's last part has 5 or more characters.
        If Len(GetBusinessNumberPart3TextBox.Text) > 4 Then _businessAddressBox.Focus()
    End Sub

    Private Sub HandleEmptyEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleField4KeyUp(sender As Object, e As KeyEventArgs) Handles PhonePart1TextBox.KeyUp
        ' As with the business number, a third character in the first phone part, or any later key
        ' with three or more characters present, moves focus to the second part.
        If Len(GetPhonePart1TextBox.Text) > 2 Then GetPhonePart2TextBox.Focus()
    End Sub

End Class
End Namespace

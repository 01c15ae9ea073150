' A Windows Forms dialog that gathers a store's card-payment registration details, pre-filled from
' AppGlobals.GlobalState, and sends them as one SQL statement through
' DataAccess2.ServerRegistry.Server01.ExecuteSQL. On Load, the stored mobile and business numbers
' are split into part boxes, and KeyUp handlers move focus onward as each part fills.
' 카드결제_자료변수입력점검 copies form text into the class-level fields, checks them in a fixed order, asks
' for confirmation and then calls 저장하기_카드충전. The save routine reads those same fields, so it
' relies on the check routine having filled them first. The submit button is wired to 자료변수입력점검,
' which only loads global values and shows a prompt.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class frm_카드_충전_올랫_2020
    Sub 내용등록하기()

    End Sub
#Region "MY 사용자 함수 및 변수설정"
    Private resultTable As DataTable
    Private resultAdapter As SqlDataAdapter
    ''' <summary>
    ''' Class-level state: the check routines write these fields and the save routine reads them.
    ''' They keep their values for the life of the form, so a check that stops early leaves in place
    ''' whatever it had already assigned, along with values from earlier attempts.
    ''' </summary>
    Dim companyCode As String = ""
    Dim companyName As String = ""
    Dim noteText As String = ""
    Dim accountNumber As Long = 0
    Dim depositorName As String = ""
    Dim bizNumber As String = ""
    Dim cardCount As Integer = 0
    Dim statusCode As Integer = 0
    Dim businessName As String = ""
    Dim ownerName As String = ""
    Dim residentNumber As String = ""
    Dim phoneNumber As String = ""
    Dim managerName As String = ""
    Dim mobileNumber As String = ""
    Dim emailId As String = ""
    Dim address As String = ""
    Dim extraName As String = ""
    Dim bizType As String = ""
    Dim bizItem As String = ""
    Dim taxType As String = ""
    Dim receiptType As String = ""
    Dim reserved1 As String = ""
    Dim reserved2 As String = ""
    Dim reserved3 As String = ""
    Dim reserved4 As String = ""
    Dim reserved5 As String = ""
    Dim recordCount As Long = 0
    Dim searchCount As Long = 0

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into empty text. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
#End Region

    Private Sub OptionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    '
    Private Sub MaskedBox_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub Form_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        If e.KeyChar = "" Then
            System.Windows.Forms.SendKeys.Send("{TAB}") ' TAB
        End If
        If e.KeyChar = "" Then
            e.Handled = True
        End If

    End Sub
    Private Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitButton.Click
        자료변수입력점검()
    End Sub

    Private Sub Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        Me.Close()

    End Sub

    Private Sub TaxIdPart1Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TaxIdPart1Box.KeyUp
        ' The business-number boxes use a 3-2-5 layout, matching the split in Load. The check runs
        ' on KeyUp, after the typed character is already in the box, so focus moves once the third
        ' character is in.
        If Len(TaxIdPart1Box.Text) > 2 Then
            TaxIdPart2Box.Focus()
        End If
    End Sub

    Private Sub TaxIdPart2Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TaxIdPart2Box.KeyUp
        ' Moves on after two characters, the second group of the 3-2-5 business number.
        If Len(TaxIdPart2Box.Text) > 1 Then
            TaxIdPart3Box.Focus()
        End If
    End Sub

    Private Sub TaxIdPart2Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxIdPart2Box.TextChanged

    End Sub

    Private Sub TaxIdPart3Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TaxIdPart3Box.KeyUp

        ' The last business-number group holds five characters. Once it is full, focus leaves the
        ' number and jumps to the address box.
        If Len(TaxIdPart3Box.Text) > 4 Then
            AddressBox.Focus()
        End If

    End Sub

    Private Sub TaxIdPart3Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxIdPart3Box.TextChanged

    End Sub

    Private Sub PhonePart1Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhonePart1Box.KeyUp
        ' The phone boxes advance focus in a 3-4-4 pattern, and the third box hands off to the
        ' mobile boxes.
        If Len(PhonePart1Box.Text) > 2 Then
            PhonePart2Box.Focus()
        End If
    End Sub

    Private Sub PhonePart1Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhonePart1Box.TextChanged

    End Sub

    Private Sub PhonePart2Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhonePart2Box.KeyUp
        If Len(PhonePart2Box.Text) > 3 Then
            PhonePart3Box.Focus()
        End If
    End Sub

    Private Sub PhonePart3Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhonePart3Box.KeyUp
        If Len(PhonePart3Box.Text) > 3 Then
            MobilePart1Box.Focus()
        End If
    End Sub

    Private Sub MobilePart1Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart1Box.KeyUp
        ' The mobile boxes follow the same 3-4-4 focus chain, and the last box passes focus to the
        ' owner name.
        If Len(MobilePart1Box.Text) > 2 Then
            MobilePart2Box.Focus()
        End If
    End Sub

    Private Sub MobilePart2Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart2Box.KeyUp
        If Len(MobilePart2Box.Text) > 3 Then
            MobilePart3Box.Focus()
        End If
    End Sub

    Private Sub MobilePart3Box_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MobilePart3Box.KeyUp
        If Len(MobilePart3Box.Text) > 3 Then
            OwnerNameBox.Focus()
        End If
    End Sub

    Private Sub TextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub NumberBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only the sixteen lowercase letters listed here are intercepted. Uppercase letters, other
        ' letters, digits and symbols pass through untouched. This handler has no Handles clause,
        ' so it runs only if it is attached elsewhere.
        If e.KeyChar = "a" Or e.KeyChar = "s" Or e.KeyChar = "d" Or e.KeyChar = "f" Or e.KeyChar = "g" Or e.KeyChar = "h" Or e.KeyChar = "j" Or e.KeyChar = "k" Or e.KeyChar = "l" Or e.KeyChar = "q" Or e.KeyChar = "w" Or e.KeyChar = "e" Or e.KeyChar = "r" Or e.KeyChar = "t" Or e.KeyChar = "y" Or e.KeyChar = "u" Then
            Beep()
            e.KeyChar = ""
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub CorporateCheckBox_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CorporateCheckBox.MouseUp
        ' Together with the handler below, this keeps the two checkboxes from both being ticked,
        ' and it shows the corporate back-number box. Unticking does nothing, so both boxes can
        ' end up unticked. Because the handler runs on MouseUp, toggling with the keyboard does
        ' not trigger it.
        If CorporateCheckBox.Checked = True Then
            ResidentCheckBox.Checked = False
            CorporateNumberBackBox.Visible = True
            CorporateLabel.Visible = True
            ResidentInputHintLabel.Visible = False
        End If
    End Sub

    Private Sub ResidentCheckBox_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResidentCheckBox.MouseUp
        If ResidentCheckBox.Checked = True Then
            CorporateCheckBox.Checked = False
            CorporateNumberBackBox.Visible = False
            ResidentInputHintLabel.Visible = True
            CorporateLabel.Visible = False
        End If
    End Sub

    Private Sub OwnerNameBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OwnerNameBox.TextChanged

    End Sub

    Private Sub frm_카드_충전_올랫_2020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Builds the address from the store's base and detail address held in global state.
        AddressBox.Text = "" & AppGlobals.GlobalState.StoreAddress & "" & AppGlobals.GlobalState.StoreAddressDetail
        PhonePart1Box.Text = ""
        PhonePart2Box.Text = ""
        PhonePart3Box.Text = ""
        MobilePart1Box.Text = ""
        MobilePart2Box.Text = ""
        MobilePart3Box.Text = ""

        ' The stored mobile number is split by how much longer than 11 characters it is, on the
        ' assumption that separators sit between the groups. For example, "010-123-4567" is 12
        ' characters, which gives Case 1 and the parts 010/123/4567, and "010-1234-5678" is 13
        ' characters, giving 010/1234/5678. Case 3, shorter values and any other length leave the
        ' boxes blank, as they were set just above.
        Select Case AppGlobals.GlobalState.StoreMobile
            Case ""
            Case Else
                Select Case AppGlobals.GlobalState.StoreMobile.Length - 11
                    Case 0
                        MobilePart1Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 1, 2)
                        MobilePart2Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 4, 3)
                        MobilePart3Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 8, 4)

                    Case 1
                        MobilePart1Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 1, 3)
                        MobilePart2Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 5, 3)
                        MobilePart3Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 9, 4)

                    Case 2
                        MobilePart1Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 1, 3)
                        MobilePart2Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 5, 4)
                        MobilePart3Box.Text = Mid(AppGlobals.GlobalState.StoreMobile, 10, 4)

                    Case 3
                End Select
        End Select

        ' A 10-character business number is split 3-2-5; for example, "1234567890" becomes
        ' 123/45/67890. Any other length clears all three boxes.
        If AppGlobals.GlobalState.StoreBizNumber.Length = 10 Then
            TaxIdPart1Box.Text = Mid(AppGlobals.GlobalState.StoreBizNumber, 1, 3)
            TaxIdPart2Box.Text = Mid(AppGlobals.GlobalState.StoreBizNumber, 4, 2)
            TaxIdPart3Box.Text = Mid(AppGlobals.GlobalState.StoreBizNumber, 6, 5)

        Else
            TaxIdPart1Box.Text = ""
            TaxIdPart2Box.Text = ""
            TaxIdPart3Box.Text = ""

        End If

        OwnerNameBox.Text = ""

        ResidentPart1Box.Text = ""

        CorporateNumberBackBox.Text = ""

        StoreNameLabel.Text = AppGlobals.GlobalState.StoreName


        StoreIdLabel.Text = AppGlobals.GlobalState.StoreId
        BusinessNameBox.Text = AppGlobals.GlobalState.StoreName
        ResidentPart1Box.Text = ""
        CorporateNumberBackBox.Text = ""

        CardInfoWarningLabel.Text = "화면에 안내되는 내용들을 꼼꼼히 확인 하시길 바랍니다 ^^"

        Consent1Text.Text = ""
        Consent2Text.Text = "PG사 전자서명창  : 이부분은  시스템이 알아서 반영합니다?   자동분류예:기부금단말기,전화기,브랜드 TV?"

        ' Opens on the first tab every time the form loads.
        ChargeTabs.SelectedIndex = 0 '카드가맹점

    End Sub

    ''' <summary>
    ''' Turns the fields filled by 카드결제_자료변수입력점검 into a comma-separated list of quoted values,
    ''' ending with the login user and a closing parenthesis. The values are placed by position, so
    ''' adding or reordering one shifts every value after it.
    ''' </summary>
    Public Sub 저장하기_카드충전()
        '
        Dim P_Reader As SqlDataReader = Nothing
        Dim P_Connection As SqlConnection = New SqlConnection()
        Dim P_Recordcount As Long = 0
        Dim SqlString As String = ""

        SqlString = ""
        SqlString = SqlString & ""
        SqlString = SqlString & ""

        SqlString = SqlString & "'" & SqlText(businessName) & "',"
        SqlString = SqlString & "'" & SqlText(ownerName.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(bizType.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(bizItem.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(bizNumber.Trim) & "',"
        ' cardCount, accountNumber and statusCode are numeric, so they are quoted directly without
        ' going through SqlText.
        SqlString = SqlString & "'" & cardCount & "',"
        SqlString = SqlString & "'" & SqlText(phoneNumber.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(mobileNumber.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(emailId.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(address.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(taxType.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(receiptType.Trim) & "',"
        SqlString = SqlString & "'" & accountNumber & "',"
        SqlString = SqlString & "'" & SqlText(companyName.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(noteText.Trim) & "',"
        SqlString = SqlString & "'" & SqlText(companyCode.Trim) & "',"
        SqlString = SqlString & "'" & statusCode & "',"

        SqlString = SqlString & "'" & SqlText(AppGlobals.GlobalState.LoginUser) & "')"

        ' A positive count returned by ExecuteSQL counts as success. In that case SaveResult is
        ' set to 1 and the form closes. Otherwise SaveResult stays 0 and an error box appears,
        ' with the form still open.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SqlString) > 0 Then
            AppGlobals.GlobalState.SaveResult = 1
            Me.Close()
        Else
            AppGlobals.GlobalState.SaveResult = 0
            MsgBox("카드결제 접수신청완료ओ h" _
                 , MsgBoxStyle.Critical)

        End If

    End Sub


    Public Sub 카드결제_자료변수입력점검()
        '

        companyCode = AppGlobals.GlobalState.CompanyCode
        ' Unlike 자료변수입력점검, companyName here adds the branch type after a slash.
        companyName = AppGlobals.GlobalState.DatabaseName + "/" + AppGlobals.GlobalState.BranchType
        accountNumber = AppGlobals.GlobalState.AccountNumber
        depositorName = BusinessNameBox.Text '입금계좌주 

        ' The three trimmed parts are joined with no separator and must total exactly 10
        ' characters. For example, "123"+"45"+"67890" passes, while a 9-character result stops
        ' with a message.
        bizNumber = Trim(TaxIdPart1Box.Text) + Trim(TaxIdPart2Box.Text) + Trim(TaxIdPart3Box.Text)
        If Len(bizNumber) <> 10 Then
            MsgBox("사업자번호를 정확하게  입력하십시요!" _
                 , MsgBoxStyle.Critical)

            Exit Sub
        End If
        businessName = BusinessNameBox.Text
        ownerName = OwnerNameBox.Text

        ' In corporate mode, the 6-character front and the 7-character back are joined into a
        ' 13-character residentNumber. Otherwise only the 6-character front is kept.
        If CorporateCheckBox.Checked Then
            If Len(ResidentPart1Box.Text.Trim) <> 6 Then
                MsgBox("" _
                     , MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(CorporateNumberBackBox.Text.Trim) <> 7 Then
                MsgBox("" _
                     , MsgBoxStyle.Critical)
                Exit Sub
            End If
            residentNumber = ResidentPart1Box.Text.Trim & "" & CorporateNumberBackBox.Text.Trim
        Else
            residentNumber = Trim(ResidentPart1Box.Text)
            If Len(residentNumber) <> 6 Then
                MsgBox("키값이 모두 입력이 되지 않았습니다." _
                     , MsgBoxStyle.Critical)

                Exit Sub
            End If
        End If

        ' The stored phone and mobile values keep dashes between the parts. For example, 02, 1234
        ' and 5678 become "02-1234-5678", the layout 전화번호분리 can split again.
        phoneNumber = PhonePart1Box.Text & "-" & PhonePart2Box.Text & "-" & PhonePart3Box.Text
        mobileNumber = MobilePart1Box.Text & "-" & MobilePart2Box.Text & "-" & MobilePart3Box.Text
        address = AddressBox.Text

        ' The checks run in order, and the first one that fails shows its message, focuses its box
        ' (where one is given) and stops, so later fields are not checked.
        If BusinessNameBox.Text = "" Then
            MsgBox("입금계좌주를 입력하십시요!" _
                  , MsgBoxStyle.Critical)
            BusinessNameBox.Focus()
            Exit Sub
        End If
        If AddressBox.Text = "" Then
            MsgBox("" _
                  , MsgBoxStyle.Critical)
            AddressBox.Focus()
            Exit Sub
        End If
        ' The parts are trimmed and joined without dashes for this test, so it fails only when
        ' every part is blank. A single filled part is enough to pass.
        If Trim(PhonePart1Box.Text) + Trim(PhonePart2Box.Text) + Trim(PhonePart3Box.Text) = "" Then
            MsgBox("사업장담당자전화번호를 입력하십시요!" _
                  , MsgBoxStyle.Critical)
            PhonePart1Box.Focus()
            Exit Sub
        End If
        If Trim(MobilePart1Box.Text) + Trim(MobilePart2Box.Text) + Trim(MobilePart3Box.Text) = "" Then
            MsgBox("사업장담당자핸드폰번호를 입력하십시요!" _
                  , MsgBoxStyle.Critical)
            MobilePart1Box.Focus()
            Exit Sub
        End If

        If OwnerNameBox.Text = "" Then
            MsgBox("" _
                  , MsgBoxStyle.Critical)
            OwnerNameBox.Focus()
            Exit Sub
        End If

        ' The agreement checkbox must be ticked before the confirmation prompt appears.
        If AgreeCheckBox.Checked = True Then '확인
        Else
            MsgBox("자료에 대한  동의여부가  미확인 입력상태입니다." _
                  , MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' Cancel ends the routine without saving, but the fields assigned above keep their new
        ' values.
        If MsgBox("지금 입력한 정보들을  저장하시겠습니까?" _
                    , MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then '확인
        Else
            Exit Sub
        End If
        '보내기
        AppGlobals.GlobalState.SaveResult = 0
        저장하기_카드충전()

    End Sub
    '

    Public Sub 자료변수입력점검()

        ' Loads the global values only. depositorName takes the store name here rather than the
        ' text in the business-name box.
        companyCode = AppGlobals.GlobalState.CompanyCode
        companyName = AppGlobals.GlobalState.DatabaseName
        accountNumber = AppGlobals.GlobalState.AccountNumber
        depositorName = AppGlobals.GlobalState.StoreName

        ' Both answers end the routine without saving. The only difference is that OK resets
        ' searchCount.
        If MsgBox("업체코드 입력한후 검색창열림을 클릭하십시요!" _
                    , MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then '확인

        Else
            Exit Sub
        End If
        searchCount = 0

    End Sub

    ''' <summary>
    ''' Splits a dashed phone number into three ByRef parts chosen by its total length. All three
    ''' outputs are cleared first, so any length not handled below returns three empty parts.
    ''' </summary>
    Public Sub 전화번호분리(ByRef TEL1 As String, ByRef TEL2 As String, ByRef TEL3 As String, ByVal Stel As String)
        TEL1 = ""
        TEL2 = ""
        TEL3 = ""
        ' Stel is trimmed first, so the length and the Mid positions count the same text.
        Stel = Stel.Trim()
        ' Examples: "02-123-4567" (11 characters, starting "02") gives 02/123/4567, while an
        ' 11-character value with any other prefix stays empty. "02-1234-5678" (12) gives
        ' 02/1234/5678, "031-123-4567" (12) gives 031/123/4567, and "010-1234-5678" (13) gives
        ' 010/1234/5678. Values under 11 or over 13 characters stay empty.
        Select Case Len(Stel.Trim)
            Case Is < 11
            Case 11
                If Mid(Stel, 1, 2) = "02" Then
                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 3)
                    TEL3 = Mid(Stel, 8, 4)
                Else
                    '
                End If
            Case 12
                If Mid(Stel, 1, 2) = "02" Then
                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 4)
                    TEL3 = Mid(Stel, 9, 4)
                Else
                    TEL1 = Mid(Stel, 1, 3)
                    TEL2 = Mid(Stel, 5, 3)
                    TEL3 = Mid(Stel, 9, 4)
                End If
            Case 13
                TEL1 = Mid(Stel, 1, 3)
                TEL2 = Mid(Stel, 5, 4)
                TEL3 = Mid(Stel, 10, 4)
        End Select
    End Sub
End Class
End Namespace

Namespace ZENNENO
Partial Class frm_카드접수_KICC

    ' Controls that InitializeComponent creates and the code uses under these names.
    Friend WithEvents mainTabs As System.Windows.Forms.TabControl
    Friend WithEvents firstTab As System.Windows.Forms.TabPage
    Friend WithEvents textBoxFour As System.Windows.Forms.TextBox
    Friend WithEvents labelEleven As System.Windows.Forms.Label
    Friend WithEvents checkBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents subtitleLabel As System.Windows.Forms.Label
    Friend WithEvents noteLabel As System.Windows.Forms.Label
    Friend WithEvents amountLabel As System.Windows.Forms.Label
    Friend WithEvents labelTen As System.Windows.Forms.Label
    Friend WithEvents statusLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents businessNumberPart3Box As System.Windows.Forms.TextBox
    Friend WithEvents businessNumberPart2Box As System.Windows.Forms.TextBox
    Friend WithEvents emergencyMobilePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents mobilePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents emergencyMobilePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents mobilePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents textBoxThree As System.Windows.Forms.TextBox
    Friend WithEvents memoBox As System.Windows.Forms.TextBox
    Friend WithEvents emergencyMobilePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents mobilePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents businessNumberPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents agreeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents infoLabel As System.Windows.Forms.Label
    Friend WithEvents buttonPanel As System.Windows.Forms.Panel
    Friend WithEvents hintLabel As System.Windows.Forms.Label
    Friend WithEvents resultLabel As System.Windows.Forms.Label
    Friend WithEvents receiptText As System.Windows.Forms.RichTextBox
    Friend WithEvents signatureText As System.Windows.Forms.RichTextBox
    Friend WithEvents errorLabel As System.Windows.Forms.Label
    Friend WithEvents submitButton As System.Windows.Forms.Button
    Friend Shadows WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents totalLabel As System.Windows.Forms.Label
    Friend WithEvents approvalBox As System.Windows.Forms.TextBox
    Friend WithEvents textBoxTwo As System.Windows.Forms.TextBox
    Friend WithEvents labelOne As System.Windows.Forms.Label
    Friend WithEvents labelTwo As System.Windows.Forms.Label
    Friend WithEvents labelThree As System.Windows.Forms.Label
    Friend WithEvents labelFour As System.Windows.Forms.Label
    Friend WithEvents labelFive As System.Windows.Forms.Label
    Friend WithEvents labelSix As System.Windows.Forms.Label
    Friend WithEvents labelSeven As System.Windows.Forms.Label
    Friend WithEvents labelEight As System.Windows.Forms.Label
    Friend WithEvents icons As System.Windows.Forms.ImageList
    Friend WithEvents labelTwelve As System.Windows.Forms.Label
    ' Accessors under which the code reads the boxes: the business number row (businessNumberPart1Box
    ' to 3), the mobile row (mobilePart1Box to 3) and the emergency row (emergencyMobilePart1Box to 3).
    Friend Function GetMainTabs() As System.Windows.Forms.TabControl
        Return mainTabs
    End Function
    Friend Function GetTextBoxOne() As System.Windows.Forms.TextBox
        Return textBoxOne
    End Function
    Friend Function GetTextBoxTwo() As System.Windows.Forms.TextBox
        Return textBoxTwo
    End Function
    Friend Function GetTextBoxThree() As System.Windows.Forms.TextBox
        Return textBoxThree
    End Function
    Friend Function GetTextBoxFour() As System.Windows.Forms.TextBox
        Return textBoxFour
    End Function
    Friend Function GetEmergencyMobilePart1Box() As System.Windows.Forms.TextBox
        Return emergencyMobilePart1Box
    End Function
    Friend Function GetBusinessNumberPart1Box() As System.Windows.Forms.TextBox
        Return businessNumberPart1Box
    End Function
    Friend Function GetTextBoxSeven() As System.Windows.Forms.TextBox
        Return approvalBox
    End Function
    Friend Function GetBusinessNumberPart2Box() As System.Windows.Forms.TextBox
        Return businessNumberPart2Box
    End Function
    Friend Function GetBusinessNumberPart3Box() As System.Windows.Forms.TextBox
        Return businessNumberPart3Box
    End Function
    Friend Function GetMobilePart1Box() As System.Windows.Forms.TextBox
        Return mobilePart1Box
    End Function
    Friend Function GetMobilePart2Box() As System.Windows.Forms.TextBox
        Return mobilePart2Box
    End Function
    Friend Function GetMobilePart3Box() As System.Windows.Forms.TextBox
        Return mobilePart3Box
    End Function
    Friend Function GetEmergencyMobilePart2Box() As System.Windows.Forms.TextBox
        Return emergencyMobilePart2Box
    End Function
    Friend Function GetEmergencyMobilePart3Box() As System.Windows.Forms.TextBox
        Return emergencyMobilePart3Box
    End Function
    Friend Function GetMemoBox() As System.Windows.Forms.TextBox
        Return memoBox
    End Function
    Friend Function GetErrorLabel() As System.Windows.Forms.Label
        Return errorLabel
    End Function
    Friend Function GetLabelOne() As System.Windows.Forms.Label
        Return labelOne
    End Function
    Friend Function GetReceiptText() As System.Windows.Forms.RichTextBox
        Return receiptText
    End Function
    Friend Function GetSignatureText() As System.Windows.Forms.RichTextBox
        Return signatureText
    End Function
    ' The first box of each number row, and the box after the business number, under the focus chain's names.
    Friend ReadOnly Property txt_BOX1 As System.Windows.Forms.TextBox
        Get
            Return businessNumberPart1Box
        End Get
    End Property
    Friend ReadOnly Property m_txtbox8 As System.Windows.Forms.TextBox
        Get
            Return emergencyMobilePart1Box
        End Get
    End Property
    Friend ReadOnly Property m_txtbox11 As System.Windows.Forms.TextBox
        Get
            Return approvalBox
        End Get
    End Property
    Friend ReadOnly Property businessAddressBox As System.Windows.Forms.TextBox
        Get
            Return textBoxOne
        End Get
    End Property

    ' State of the signing screen: the search SQL, the saving user's code, the result flags and the
    ' last message.
    Dim g_검색 As String = ""
    Dim g_UserCode As String = ""
    Dim g_카드사용가능 As Integer = 0
    Dim g_오류처리구분 As Integer = 0
    Dim g_Message As String = ""

    ''' <summary>
    ''' Checks the business number the three boxes hold, as the other card screens do, and saves the
    ''' application when it is complete and not registered yet.
    ''' </summary>
    Public Sub 자료변수입력점검_KICC()
        _businessNumber = Trim(GetBusinessNumberPart1Box().Text) & Trim(GetBusinessNumberPart2Box().Text) & Trim(GetBusinessNumberPart3Box().Text)
        If Len(_businessNumber) <> 10 Then
            MsgBox("사업자번호앞-중간-뒤 를 정확히 입력하시오!!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If 사업자등록번호_중복여부() Then
            MsgBox(g_Message, MsgBoxStyle.Critical)
            Exit Sub
        End If
        저장하기_KICC_20240517()
    End Sub

    ' The address search results that ScriptInterface hands on, under the names the card screens
    ' share in GlobalState.
    Friend Shared Property g_AddressPossible As Boolean
        Get
            Return AppGlobals.GlobalState.gH_주소_검색_동작완료
        End Get
        Set(ByVal value As Boolean)
            AppGlobals.GlobalState.gH_주소_검색_동작완료 = value
        End Set
    End Property
    Friend Shared Property g_Api_Para우편번호 As String
        Get
            Return AppGlobals.GlobalState.gH_주소_검색_우편번호
        End Get
        Set(ByVal value As String)
            AppGlobals.GlobalState.gH_주소_검색_우편번호 = value
        End Set
    End Property
    Friend Shared Property g_Api_Para도로명 As String
        Get
            Return AppGlobals.GlobalState.gH_주소_검색_주소
        End Get
        Set(ByVal value As String)
            AppGlobals.GlobalState.gH_주소_검색_주소 = value
        End Set
    End Property
    ' The notice panel at the top and its label, which the tab selection shows.
    Friend ReadOnly Property cardRegistrationPanel As System.Windows.Forms.Panel
        Get
            Return panelOne
        End Get
    End Property
    Friend ReadOnly Property cardRegistrationCountLabel As System.Windows.Forms.Label
        Get
            Return labelNine
        End Get
    End Property
End Class
End Namespace

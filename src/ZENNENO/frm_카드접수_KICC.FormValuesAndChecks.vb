Namespace ZENNENO
Partial Public Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form


#Region "변수 선언"

    Private Sub LoadFormValues(sender As Object, e As EventArgs) Handles Me.Load

    ''''변수 초기화
    ''''변수 초기화
    GetTextBoxOne().Text = AppGlobals.GlobalState.DriverPage

    GetMobilePart1Box().Text = ""
    GetMobilePart2Box().Text = ""
    GetMobilePart3Box().Text = ""

    GetEmergencyMobilePart1Box().Text = ""
    GetEmergencyMobilePart2Box().Text = ""
    GetEmergencyMobilePart3Box().Text = ""
    GetTextBoxFour().Text = ""


    Dim mobileNumber As String = AppGlobals.GlobalState.DriverMobile
    If mobileNumber.Trim <> "" Then
      mobileNumber = mobileNumber.Replace(StringTable.StringTable.GetResourceString(1426906), "").Trim
    End If

    If mobileNumber <> "" Then

      Select Case mobileNumber.Length
        Case 9
          GetMobilePart1Box().Text = Mid(mobileNumber, 1, 2)
          GetMobilePart2Box().Text = Mid(mobileNumber, 3, 3)
          GetMobilePart3Box().Text = Mid(mobileNumber, 6, 4)
        Case 10
          GetMobilePart1Box().Text = Mid(mobileNumber, 1, 3)
          GetMobilePart2Box().Text = Mid(mobileNumber, 4, 3)
          GetMobilePart3Box().Text = Mid(mobileNumber, 7, 4)
        Case 11
          GetMobilePart1Box().Text = Mid(mobileNumber, 1, 3)
          GetMobilePart2Box().Text = Mid(mobileNumber, 4, 4)
          GetMobilePart3Box().Text = Mid(mobileNumber, 8, 4)
        Case 12
          GetMobilePart1Box().Text = Mid(mobileNumber, 1, 4)
          GetMobilePart2Box().Text = Mid(mobileNumber, 5, 4)
          GetMobilePart3Box().Text = Mid(mobileNumber, 9, 4)
        Case 14

      End Select
    End If

    Dim mobileNumber02 As String = AppGlobals.GlobalState.EmergencyMobile

    If mobileNumber02.Trim <> "" Then
      mobileNumber02 = mobileNumber02.Replace(StringTable.StringTable.GetResourceString(1426912), "").Trim
    End If

    If mobileNumber02 <> "" Then

      Select Case mobileNumber02.Length
        Case 9
          GetEmergencyMobilePart1Box().Text = Mid(mobileNumber02, 1, 2)
          GetEmergencyMobilePart2Box().Text = Mid(mobileNumber02, 3, 3)
          GetEmergencyMobilePart3Box().Text = Mid(mobileNumber02, 6, 4)
        Case 10
          GetEmergencyMobilePart1Box().Text = Mid(mobileNumber02, 1, 3)
          GetEmergencyMobilePart2Box().Text = Mid(mobileNumber02, 4, 3)
          GetEmergencyMobilePart3Box().Text = Mid(mobileNumber02, 7, 4)
        Case 11
          GetEmergencyMobilePart1Box().Text = Mid(mobileNumber02, 1, 3)
          GetEmergencyMobilePart2Box().Text = Mid(mobileNumber02, 4, 4)
          GetEmergencyMobilePart3Box().Text = Mid(mobileNumber02, 8, 4)
        Case 12
          GetEmergencyMobilePart1Box().Text = Mid(mobileNumber02, 1, 4)
          GetEmergencyMobilePart2Box().Text = Mid(mobileNumber02, 5, 4)
          GetEmergencyMobilePart3Box().Text = Mid(mobileNumber02, 9, 4)
        Case 14

      End Select
    End If

    If AppGlobals.GlobalState.BusinessNumber.Trim <> "" Then
      AppGlobals.GlobalState.BusinessNumber = AppGlobals.GlobalState.BusinessNumber.Replace(StringTable.StringTable.GetResourceString(1426918), "").Trim
    End If


    If AppGlobals.GlobalState.BusinessNumber.Length = 10 Then

      GetBusinessNumberPart1Box().Text = Mid(AppGlobals.GlobalState.BusinessNumber, 1, 3)
      GetBusinessNumberPart2Box().Text = Mid(AppGlobals.GlobalState.BusinessNumber, 4, 2)
      GetBusinessNumberPart3Box().Text = Mid(AppGlobals.GlobalState.BusinessNumber, 6, 5)

    Else
      GetBusinessNumberPart1Box().Text = ""
      GetBusinessNumberPart2Box().Text = ""
      GetBusinessNumberPart3Box().Text = ""

    End If


    GetTextBoxSeven().Text = ""

    GetMemoBox().Text = ""

    GetTextBoxThree().Text = ""


    AppGlobals.GlobalState.CheckInMode = 1


    GetErrorLabel().Text = AppGlobals.GlobalState.TransactionNumber

    GetLabelOne().Text = AppGlobals.GlobalState.TransactionNumber

    If AppGlobals.GlobalState.CashReceiptNumber = "" Then
      AppGlobals.GlobalState.CashReceiptNumber = AppGlobals.GlobalState.TransactionNumber
    End If

    GetTextBoxTwo().Text = AppGlobals.GlobalState.CashReceiptNumber

    GetMemoBox().Text = AppGlobals.GlobalState.ContactText

    GetTextBoxThree().Text = ""


    _formValue19 = AppGlobals.GlobalState.RequestNumber

    _formValue20 = AppGlobals.GlobalState.RequestNumber2

    _formValue21 = AppGlobals.GlobalState.DriverNumber

    GetTextBoxSeven().Text = AppGlobals.GlobalState.TerminalId


    _formValue14 = AppGlobals.GlobalState.RequestNumber

    _formValue20 = AppGlobals.GlobalState.RequestNumber2

    GetTextBoxFour().Text = AppGlobals.GlobalState.Amount

    GetSignatureText().Text = StringTable.StringTable.GetResourceString(1426924)
    GetReceiptText().Text = StringTable.StringTable.GetResourceString(1427724)

    If AppGlobals.GlobalState.PaymentType = 2 Then
      GetMainTabs().SelectedIndex = 0

    Else
      GetMainTabs().SelectedIndex = 0
    End If

  End Sub

  Public Sub 계좌번호_중복여부_확인하기()

    If _formValue17.Trim = "" Then

    Else
      AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(1428646)
      AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText _
                                                & StringTable.StringTable.GetResourceString(1428700) _
                                                & Replace(_formValue17, StringTable.StringTable.GetResourceString(1428782), "").Replace("'", "''") _
                                                       & StringTable.StringTable.GetResourceString(1428788)



      _duplicateCount = 0
      _duplicateCount = Long.Parse(StringTable.StringTable.GetResourceString(1428798) & DataAccess2.ServerRegistry.SqlExecutor.GetOneValue(AppGlobals.GlobalState.QueryText))

    End If

  End Sub


#End Region


  Public Sub 전화번호분리(ByRef TEL1 As String, ByRef TEL2 As String, ByRef TEL3 As String, Stel As String)
    '-----------------------------------------------------
    ' 기사번호 분리 하게
    '-----------------------------------------------------

    TEL1 = ""
    TEL2 = ""
    TEL3 = ""

    '010 1234 5678
    Stel = Stel.Trim()
    If Len(Stel.Trim) < 11 Then Exit Sub

    Select Case Len(Stel.Trim)
      Case 11
        If Mid(Stel, 1, 2) = StringTable.StringTable.GetResourceString(1428804) Then
          TEL1 = Mid(Stel, 1, 2)
          TEL2 = Mid(Stel, 4, 3)
          TEL3 = Mid(Stel, 8, 4)
        Else

        End If

      Case 12
        If Mid(Stel, 1, 2) = StringTable.StringTable.GetResourceString(1428812) Then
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

  Public Sub DBconnection3_KICC서버()
    '원격 DB 연결 작업하기

    Dim ip As String = ""
    Dim nStringport As Integer = 1433
    Dim strServerName As String

    Dim strdatabaseName As String = StringTable.StringTable.GetResourceString(1428820)
    Dim strUsename = StringTable.StringTable.GetResourceString(1428828)
    Dim strpwd = StringTable.StringTable.GetResourceString(1428856)
    Dim strDBName As String = StringTable.StringTable.GetResourceString(1428876) & Mid(strpwd, 7, 4)

    '---------------------------------------------------------
    ' 원격 DB 연결
    '---------------------------------------------------------

    AppGlobals.GlobalState.ServerPort = 1433
    AppGlobals.GlobalState.RemoteDbName = ""

    Dim sip01 = StringTable.StringTable.GetResourceString(1428888)
    Dim sip02 = StringTable.StringTable.GetResourceString(1428896)
    Dim sip03 = StringTable.StringTable.GetResourceString(1428904)
    AppGlobals.GlobalState.RemoteDbName = sip01 & sip02 & sip03
    strdatabaseName = AppGlobals.GlobalState.RemoteDbName

    Dim strUse01 = StringTable.StringTable.GetResourceString(1428914)
    Dim strUse02 = StringTable.StringTable.GetResourceString(1428926)
    Dim strUse03 = StringTable.StringTable.GetResourceString(1428942)
    Dim strUse04 = StringTable.StringTable.GetResourceString(1428956)
    AppGlobals.GlobalState.RemoteDbLogin = strUse01 & strUse02 & strUse03 & strUse04

    strDBName = AppGlobals.GlobalState.RemoteDbLogin
    strdatabaseName = AppGlobals.GlobalState.RemoteDbName

    ip = StringTable.StringTable.GetResourceString(1428966)
    strServerName = StringTable.StringTable.GetResourceString(1428978)
    DataAccess2.ServerRegistry.SqlExecutor.SetServer(strdatabaseName, strDBName, ip, strServerName, nStringport)

  End Sub

  Public Sub 저장하기_KICC_back()

    Dim mcnvisitor As System.Data.SqlClient.SqlConnection
    Dim LCheck_Flag As Integer
    Dim ServerCheck As Long

    Dim rss2 As System.Data.SqlClient.SqlDataReader = Nothing
    mcnvisitor = New System.Data.SqlClient.SqlConnection

    ''비회원 확인
    ServerCheck = 0
    Dim vstSql2 As String = ""
    vstSql2 = StringTable.StringTable.GetResourceString(1429012)
    vstSql2 = vstSql2 & StringTable.StringTable.GetResourceString(1429102) & AppGlobals.GlobalState.DatabaseName.Replace("'", "''") & StringTable.StringTable.GetResourceString(1429134)
    ServerCheck = Long.Parse(StringTable.StringTable.GetResourceString(1429168) & DataAccess2.ServerRegistry.SqlExecutor.GetOneValue(vstSql2))

    LCheck_Flag = 0
    If ServerCheck > 0 Then
      LCheck_Flag = 100
    Else
      LCheck_Flag = 0
    End If


    Dim sendtime As String = DataAccess2.ServerRegistry.SqlExecutor.GetSqlDateTime()

    vstSql2 = ""
    Dim vstSQL As String = StringTable.StringTable.GetResourceString(1429174)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429336)


    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429378)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429438)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429460)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429482)


    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429542) & sendtime & StringTable.StringTable.GetResourceString(1429552)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429562) & _cardNumberFirst.Replace(StringTable.StringTable.GetResourceString(1429568), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429574)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429584) & AppGlobals.GlobalState.DatabaseName.Replace(StringTable.StringTable.GetResourceString(1429590), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429596)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429606) & _approvalUser.Replace(StringTable.StringTable.GetResourceString(1429612), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429618)


    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429628) & _accountInput.Replace(StringTable.StringTable.GetResourceString(1429634), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429640)


    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429650) & _businessNumber.Replace(StringTable.StringTable.GetResourceString(1429656), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429662)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429672) & _accountNumber.Replace(StringTable.StringTable.GetResourceString(1429678), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429684)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429694) & _cardHolderName.Replace(StringTable.StringTable.GetResourceString(1429700), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429706)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429716) & _formValue09.Replace(StringTable.StringTable.GetResourceString(1429722), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429728)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429738) & _formValue11.Replace(StringTable.StringTable.GetResourceString(1429744), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429750)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429760) & _contactName.Replace(StringTable.StringTable.GetResourceString(1429766), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429772)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429782) & _formValue14.Replace(StringTable.StringTable.GetResourceString(1429788), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429794)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429804) & _formValue16.Replace(StringTable.StringTable.GetResourceString(1429810), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429816)

    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429826) & _formValue17.Replace(StringTable.StringTable.GetResourceString(1429832), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429838)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429848) & _formValue18.Replace(StringTable.StringTable.GetResourceString(1429854), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429860)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429870) & _cardPassword.Replace(StringTable.StringTable.GetResourceString(1429876), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429882)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429892) & _duplicateCount & StringTable.StringTable.GetResourceString(1429898)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429908) & LCheck_Flag & StringTable.StringTable.GetResourceString(1429914)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429924) & _formValue21.Replace(StringTable.StringTable.GetResourceString(1429930), "").Replace("'", "''") & StringTable.StringTable.GetResourceString(1429936)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429946) & AppGlobals.GlobalState.MemberNumber & StringTable.StringTable.GetResourceString(1429952)
    vstSQL = vstSQL & StringTable.StringTable.GetResourceString(1429962) & _formNumber01 & StringTable.StringTable.GetResourceString(1429968)


    If DataAccess2.ServerRegistry.SqlExecutor.ExecuteSQL(vstSQL) > 0 Then
      AppGlobals.GlobalState.SaveResult = 1
      AppGlobals.GlobalState.NextStep = 5

      Me.Close()
    Else
      AppGlobals.GlobalState.SaveResult = 0
      MsgBox(StringTable.StringTable.GetResourceString(1429978), MsgBoxStyle.Critical)
    End If

  End Sub


End Class
End Namespace

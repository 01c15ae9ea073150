' Validates the KS-NET registration form and, once every check passes and the user confirms, saves
' the record and registers it. The main routine copies identifiers from the shared AppGlobals
' state and several text boxes into form fields. It then checks them in a fixed order, shows a
' message box and stops at the first failure, and asks for OK before connecting and running the
' duplicate lookup. Next it clears HiveKey and SaveResult, saves, and only when SaveResult comes
' back as 1 configures the server, records the VAN registration and stores the business number. A
' separate function looks up the highest key stored for a business number, and a nested
' COM-visible class copies address-search results into the same global state.
Imports System.Runtime.InteropServices

Namespace ZENNENO
Partial Public Class frm_카드접수_KS_NET_CALL25
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The globals copied in the first lines are assigned even when a later check fails, because
    ''' each check only exits the routine.
    ''' </summary>
    Public Sub 자료변수입력점검_KSNET()
        MerchantNo = AppGlobals.GlobalState.MerchantCode
        ConnectionText = AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1450324) & AppGlobals.GlobalState.ConnectionSuffix
        TerminalId = AppGlobals.GlobalState.TerminalKey
        BranchNo = AppGlobals.GlobalState.BranchNumber
        CardNo = GetBusinessNameBox().Text

        '입력값 점검
        BusinessRegNo = Trim(GetBusinessNumberPart1TextBox().Text) & Trim(GetBusinessNumberPart2TextBox().Text) & Trim(GetBusinessNumberPart3TextBox().Text)

        ' The three parts are trimmed and joined before counting, so "123", "45" and "67890" give
        ' "1234567890", which has length 10 and passes; only the length is checked, not whether
        ' the characters are digits.
        If Len(BusinessRegNo) <> 10 Then
            MsgBox("사업자번호앞-중간-뒤 를 정확히 입력하시오!!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Amount = GetBusinessNameBox().Text

        OwnerName = GetBankTextBox().Text

        ' When checked, CardNumber becomes 6 characters, a hyphen and 7 characters, which is 14
        ' characters in all; otherwise it holds only the 6-character birth date.
        If GetFullResidentNumberCheckBox().Checked = True Then
            If Len(GetResidentNumberPart1TextBox().Text.Trim) <> 6 Then
                MsgBox("대표자주민번호 앞 숫자를 확인하세요", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(GetResidentNumberPart2TextBox().Text.Trim) <> 7 Then
                MsgBox("대표자주민번호 뒤 숫자를 확인하세요", MsgBoxStyle.Critical)
                Exit Sub
            End If

            CardNumber = GetResidentNumberPart1TextBox().Text.Trim + "-" + GetResidentNumberPart2TextBox().Text.Trim

        Else
            CardNumber = Trim(GetResidentNumberPart1TextBox().Text)
            If Len(CardNumber) <> 6 Then
                MsgBox("대표자[생년월일]앞 6자리로 입력하세요!!", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' The hyphens are added even when the parts are empty, so three blank phone boxes give
        ' "--"; for that reason the emptiness check below joins the trimmed parts again without
        ' hyphens.
        CardCompany = GetPhonePart1TextBox().Text + "-" + GetPhonePart2TextBox().Text + "-" + GetPhonePart3TextBox().Text
        ApprovalTime = GetMobilePart1TextBox().Text + "-" + GetMobilePart2TextBox().Text + "-" + GetMobilePart3TextBox().Text

        Memo2 = GetBusinessAddressBox().Text

        If GetBusinessNameBox().Text = "" Then
            MsgBox("사업자명을 입력하세요.", MsgBoxStyle.Critical)
            GetBusinessNameBox().Focus()
            Exit Sub
        End If

        If GetBusinessAddressBox().Text = "" Then
            MsgBox("도로명+건물명+번지를 입력하세요!!", MsgBoxStyle.Critical)
            GetBusinessAddressBox().Focus()
            Exit Sub
        End If

        '전화번호 입력점검
        If Trim(GetPhonePart1TextBox().Text) + Trim(GetPhonePart2TextBox().Text) + Trim(GetPhonePart3TextBox().Text) = "" Then
            MsgBox("전화번호를 입력하세요!!", MsgBoxStyle.Critical)
            GetPhonePart1TextBox().Focus()
            Exit Sub
        End If

        If Trim(GetMobilePart1TextBox().Text) + Trim(GetMobilePart2TextBox().Text) + Trim(GetMobilePart3TextBox().Text) = "" Then
            MsgBox("이메일을 입력하세요!!", MsgBoxStyle.Critical)
            GetMobilePart1TextBox().Focus()
            Exit Sub
        End If

        If GetBankTextBox().Text = "" Then
            MsgBox("은행을 입력하세요.", MsgBoxStyle.Critical)
            GetBankTextBox().Focus()
            Exit Sub
        End If

        ' Unless this checkbox is ticked, the routine stops here, so nothing is saved without it.
        If GetAgreeCheckBox2().Checked = True Then
            '마스터 LOGIN
        Else
            MsgBox("KS-NET은 카드사고유번호(CATID)가 필요합니다!!. ‘카드사ID(CATID)'는 [카드사 마스터]로부터 송부받은 숫자를 입력해주는 것입니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Any answer other than OK, including Cancel or closing the box, ends the routine before
        ' any connection is opened.
        If MsgBox("카드사 KS-NET KEY업데이트를 진행 하시겠습니까?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        Call DBconnection4_KSNET서버()

        '===========================
        '중복점검
        DuplicateCount = 0

        ' DuplicateCount is reset just before this call so that a count from an earlier run cannot
        ' carry over.
        Call 계좌번호_중복여부_확인하기()

        ' Both values are cleared before saving, so the SaveResult check below reflects only this
        ' save.
        AppGlobals.GlobalState.HiveKey = ""          ' hive_Key 
        AppGlobals.GlobalState.SaveResult = 0

        Call 저장하기_KSNET()


        '저장완료
        If AppGlobals.GlobalState.SaveResult = 1 Then

            ' With any SaveResult other than 1, these registration steps are skipped and no
            ' message is shown.
            ServerLauncher.ServerSetup.Configure()

            Call 밴등록정보테이블에_KSNET정보_기록하기()

            ' This is set only after a save that returned SaveResult 1.
            AppGlobals.GlobalState.RegisteredBusinessNo = BusinessRegNo

        End If

    End Sub

    ''' <summary>
    ''' A blank BusinessRegNo returns the default False and leaves DuplicateCount and HiveKey
    ''' unchanged.
    ''' </summary>
    Public Function 사업자등록번호_중복여부() As Boolean
        '입력값 점검
        If BusinessRegNo.Trim = "" Then
            Exit Function
        End If

        DuplicateCount = 0
        AppGlobals.GlobalState.SqlText = "Select max(R##키값) as R__max from M18_케이넷정보업데이트요청 "
        ' Each single quote is doubled so that the number stays inside the SQL string literal.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE R40_대표자사업자등록번호_계좌번호='" & BusinessRegNo.Replace("'", "''") & "'"
        ' The "0" prefix lets an empty lookup result parse as 0, while "7" becomes "07" and parses
        ' as 7.
        DuplicateCount = Long.Parse("0" & DataAccess2.ServerRegistry.Server06.GetOneValue(AppGlobals.GlobalState.SqlText))

        If DuplicateCount > 0 Then
            사업자등록번호_중복여부 = True
            ' For example, business number 1234567890 with a maximum of 3 gives HiveKey
            ' "12345678903".
            AppGlobals.GlobalState.HiveKey = BusinessRegNo & CStr(DuplicateCount)
        Else
            사업자등록번호_중복여부 = False
        End If
    End Function

    Private Sub HandleFormLoad2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' ComVisible exposes this class to COM, so outside script code can call its public method.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Public Sub wwwCallBackPostDaumResult(ByVal sOkFlag01 As String, ByVal sXmlResult As String)

            ' A flag of "-1" clears both addresses so that a previous search's results do not
            ' remain; any other flag is treated as a hit and parsed.
            If sOkFlag01 = "-1" Then
                AppGlobals.GlobalState.AddressFound = False
                AppGlobals.GlobalState.RoadAddress = ""
                AppGlobals.GlobalState.JibunAddress = ""
            Else
                AppGlobals.GlobalState.AddressFound = True
                AppGlobals.GlobalState.RoadAddress = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, "roadAddress"))
                AppGlobals.GlobalState.JibunAddress = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, "jibunAddress"))
            End If
        End Sub
    End Class
End Class

End Namespace

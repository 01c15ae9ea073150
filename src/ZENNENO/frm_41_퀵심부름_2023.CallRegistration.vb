Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Dim DeliveryContact As String


    Sub Q_콜등록하기_시작(I_종류0신규1수정 As Integer)

        If Not AppGlobals.GlobalState.IsReady Then
            MsgBox(StringTable.StringTable.GetResourceString(1166022), MsgBoxStyle.Critical)
            Exit Sub
        End If
        If GetPhoneBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166138), MsgBoxStyle.Critical)
            GetPhoneBox().Focus()
            Exit Sub
        End If
        If get_NoteInput().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166168), MsgBoxStyle.Critical)
            get_NoteInput().Focus()
            Exit Sub
        End If
        If GetAddressBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166210), MsgBoxStyle.Critical)
            GetAddressBox().Focus()
            Exit Sub
        End If
        If GetCommentBox().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166250), MsgBoxStyle.Critical)
            GetCommentBox().Focus()
            Exit Sub
        End If
        If get_PickupInput().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166292), MsgBoxStyle.Critical)
            get_PickupInput().Focus()
            Exit Sub
        End If
        If get_AddressInput().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166334), MsgBoxStyle.Critical)
            get_AddressInput().Focus()
            Exit Sub
        End If

        Dim extraTotal As Long = Val(GetDistanceSurchargeInput().TextNoComma) + Val(GetWaitingSurchargeInput().TextNoComma) + Val(GetOtherSurchargeInput().TextNoComma)
        ChargeAmount = extraTotal
        ExtraFilterText = ""
        TotalAmountLabel().Text = Format(extraTotal, StringTable.StringTable.GetResourceString(1166374))
        If Val(GetDistanceSurchargeInput().TextNoComma) + Val(GetWaitingSurchargeInput().TextNoComma) + Val(GetOtherSurchargeInput().TextNoComma) > 0 Then
            ExtraFilterText = StringTable.StringTable.GetResourceString(1166400) & Format(Val(GetDistanceSurchargeInput().TextNoComma) + Val(GetWaitingSurchargeInput().TextNoComma) + Val(GetOtherSurchargeInput().TextNoComma), StringTable.StringTable.GetResourceString(1166414))
        End If
        If Val(GetDistanceSurchargeInput().TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText & StringTable.StringTable.GetResourceString(1166438) & Format(Val(GetDistanceSurchargeInput().TextNoComma), StringTable.StringTable.GetResourceString(1166454)) & StringTable.StringTable.GetResourceString(1166478)
        End If
        If Val(GetWaitingSurchargeInput().TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText & StringTable.StringTable.GetResourceString(1166484) & Format(Val(GetWaitingSurchargeInput().TextNoComma), StringTable.StringTable.GetResourceString(1166498)) & StringTable.StringTable.GetResourceString(1166522)
        End If
        If Val(GetOtherSurchargeInput().TextNoComma) > 0 Then
            ExtraFilterText = ExtraFilterText & StringTable.StringTable.GetResourceString(1166528) & Format(Val(GetOtherSurchargeInput().TextNoComma), StringTable.StringTable.GetResourceString(1166542)) & StringTable.StringTable.GetResourceString(1166566)
        End If

        FeeSummary = StringTable.StringTable.GetResourceString(1166572) & GetDistanceSurchargeInput().Text & StringTable.StringTable.GetResourceString(1166588) & GetWaitingSurchargeInput().Text & StringTable.StringTable.GetResourceString(1166606) & GetOtherSurchargeInput().Text & StringTable.StringTable.GetResourceString(1166624) & GetDeliveryFeeInput().Text & StringTable.StringTable.GetResourceString(1166644)

        CallId = CLng(Val(GetDeliveryFeeInput().TextNoComma))
        If CallId = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(1166652), MsgBoxStyle.Critical)
            GetDeliveryFeeInput().Focus()
            Exit Sub
        End If
        If DeliveryPhone = "" Or DeliveryContact = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1166690), MsgBoxStyle.Critical)
            GetInputTextBox02().Focus()
            Exit Sub
        End If

        If Not 해당고객존재검사() Then
            If GetInputTextBox02().Text.Trim() <> "" And GetInputTextBox03().Text.Trim() <> "" Then
                If 상점신규가입() Then
                    FlagValue16 = False
                    심부름_Q_고객DB읽어오기()
                Else
                    Exit Sub
                End If
            Else
                MsgBox(StringTable.StringTable.GetResourceString(1166802), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        DetailFilter = ""
        Dim m As String = ""
        If CustomerPhone1.Trim() <> "" Then
            m = CustomerPhone1.Replace(StringTable.StringTable.GetResourceString(1166854), "")
            m = m.Replace(StringTable.StringTable.GetResourceString(1166864), StringTable.StringTable.GetResourceString(1166872))
            DetailFilter &= m
        End If
        If CustomerPhone2.Trim() <> "" Then
            m = CustomerPhone2.Replace(StringTable.StringTable.GetResourceString(1166878), "")
            m = m.Replace(StringTable.StringTable.GetResourceString(1166888), StringTable.StringTable.GetResourceString(1166896))
            DetailFilter &= m
        End If
        If CustomerPhone4.Trim() <> "" Then
            m = CustomerPhone4.Replace(StringTable.StringTable.GetResourceString(1166902), "")
            m = m.Replace(StringTable.StringTable.GetResourceString(1166912), StringTable.StringTable.GetResourceString(1166920))
            DetailFilter &= m
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1166926), MsgBoxStyle.Critical)
            Exit Sub
        End If
        If CustomerPhone3.Trim() <> "" Then
            m = CustomerPhone3.Replace(StringTable.StringTable.GetResourceString(1166988), "")
            m = m.Replace(StringTable.StringTable.GetResourceString(1166998), StringTable.StringTable.GetResourceString(1167006))
            DetailFilter &= m
        End If

        RegistrationDate = Format(Now, StringTable.StringTable.GetResourceString(1167012))
        ClientName = GetPhoneBox().Text
        CargoWeight = get_NoteInput().Text
        CargoSize = GetAddressBox().Text
        AreaFilter = GetNoteBox().Text
        DeliveryTime = GetCommentBox().Text
        DeliveryLocation = get_PickupInput().Text
        DeliveryAddress = get_AddressInput().Text
        ContactName = GetSearchBox().Text
        DeliveryMemo = GetNotesRichTextBox().Text

        DropoffPlace = StringTable.StringTable.GetResourceString(1167050) & CustomerName & StringTable.StringTable.GetResourceString(1167062)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167070) & DepartureAddress & StringTable.StringTable.GetResourceString(1167084)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167092) & DropoffAddress & StringTable.StringTable.GetResourceString(1167106)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167114) & PickupAddress & StringTable.StringTable.GetResourceString(1167128)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167136) & DeliveryName & StringTable.StringTable.GetResourceString(1167150)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167158) & DeliveryPhone & StringTable.StringTable.GetResourceString(1167170)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167178) & DeliveryContact & StringTable.StringTable.GetResourceString(1167190)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167198) & DeliveryMemo & StringTable.StringTable.GetResourceString(1167210)
        DropoffPlace &= CustomerPhone1
        DropoffPlace &= CustomerPhone2
        DropoffPlace &= CustomerPhone3
        DropoffPlace &= CustomerPhone4
        DropoffPlace &= FeeSummary
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167218) & ClientName & StringTable.StringTable.GetResourceString(1167230)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167238) & CargoWeight & StringTable.StringTable.GetResourceString(1167250)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167258) & CargoSize & StringTable.StringTable.GetResourceString(1167270)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167278) & AreaFilter & StringTable.StringTable.GetResourceString(1167290)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167298) & DestinationLatitude & StringTable.StringTable.GetResourceString(1167310)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167318) & DestinationLongitude & StringTable.StringTable.GetResourceString(1167330)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167338) & DeliveryTime & StringTable.StringTable.GetResourceString(1167350)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167358) & DeliveryLocation & StringTable.StringTable.GetResourceString(1167370)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167378) & DeliveryAddress & StringTable.StringTable.GetResourceString(1167390)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167398) & ContactName & StringTable.StringTable.GetResourceString(1167410)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167418) & DestinationLongitude2 & StringTable.StringTable.GetResourceString(1167430)
        DropoffPlace = DropoffPlace & StringTable.StringTable.GetResourceString(1167438) & ContactPhone & StringTable.StringTable.GetResourceString(1167450)
        DropoffCompany = StringTable.StringTable.GetResourceString(1167458)

        Dim updateFields As String = ""
        If get_NoteInput().Text.Trim() <> "" Then
            updateFields = updateFields & StringTable.StringTable.GetResourceString(1167466) & CargoWeight & StringTable.StringTable.GetResourceString(1167478)
        End If
        If get_PickupInput().Text.Trim() <> "" Then
            updateFields = updateFields & StringTable.StringTable.GetResourceString(1167486) & DeliveryLocation & StringTable.StringTable.GetResourceString(1167498)
        End If
        Select Case I_종류0신규1수정
            Case Is = 0
                Q_콜_신규등록_2023()
            Case Else
                Q_콜내용변경2023(updateFields)
        End Select

    End Sub


    Function 상점신규가입() As Boolean

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1167506)
        sql = sql & StringTable.StringTable.GetResourceString(1167714)
        sql = sql & StringTable.StringTable.GetResourceString(1167754)
        sql = sql & StringTable.StringTable.GetResourceString(1167804)
        sql = sql & StringTable.StringTable.GetResourceString(1167842) & GetInputTextBox01().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1167850)
        sql = sql & StringTable.StringTable.GetResourceString(1167860) & GetInputTextBox02().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1167868)
        sql = sql & StringTable.StringTable.GetResourceString(1167878) & GetInputTextBox03().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1167886)
        sql = sql & StringTable.StringTable.GetResourceString(1167898)
        sql = sql & StringTable.StringTable.GetResourceString(1167916)
        sql = sql & StringTable.StringTable.GetResourceString(1167934)
        sql = sql & StringTable.StringTable.GetResourceString(1167952)
        sql = sql & StringTable.StringTable.GetResourceString(1167970)
        sql = sql & StringTable.StringTable.GetResourceString(1167988)
        sql = sql & StringTable.StringTable.GetResourceString(1168006) & Format(Now, StringTable.StringTable.GetResourceString(1168014)) & StringTable.StringTable.GetResourceString(1168038)
        sql = sql & StringTable.StringTable.GetResourceString(1168050) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1168058)
        sql = sql & StringTable.StringTable.GetResourceString(1168070) & DeliveryPhone & StringTable.StringTable.GetResourceString(1168078)
        sql = sql & StringTable.StringTable.GetResourceString(1168090) & DeliveryContact & StringTable.StringTable.GetResourceString(1168098)
        sql = sql & StringTable.StringTable.GetResourceString(1168110) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1168118)
        sql = sql & StringTable.StringTable.GetResourceString(1168130)
        sql = sql & StringTable.StringTable.GetResourceString(1168160) & NoteBox().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1168168)
        sql = sql & StringTable.StringTable.GetResourceString(1168178)
        sql = sql & StringTable.StringTable.GetResourceString(1168196) & GetInputTextBox01().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1168204)
        sql = sql & StringTable.StringTable.GetResourceString(1168214) & GetInputTextBox03().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1168222)
        sql = sql & StringTable.StringTable.GetResourceString(1168232)
        sql = sql & StringTable.StringTable.GetResourceString(1168256)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) <> -1 Then
            Return True
        End If
        MsgBox(StringTable.StringTable.GetResourceString(1168270), MsgBoxStyle.Critical)
        Return False
    End Function


    Private Sub OnNewRegistrationClick(sender As Object, e As EventArgs)
        QN_신규등록_초기화()
    End Sub


    Sub QN_신규등록_초기화()
        InputTextBox().Text = ""
        get_DetailTextBox().Text = ""
        get_QuantityTextBox().Text = ""
        get_ContactTextBox().Text = ""
        get_NameTextBox().Text = ""
        ResultBox().Text = ""
        SelectedCustomerId = 0
        InputTextBox().Focus()
    End Sub


    Private Sub OnAddCustomerClick(sender As Object, e As EventArgs)
        QN_신규등록_초기화()
        P_심부름고객추가_열기()
    End Sub


    Sub P_심부름고객추가_열기()
        FlagValue19 = True
        get_CanvasPanel().Visible = True
        QN_읽은고객자료에서_Q고객만_분류하기_20230607()
    End Sub

End Class
End Namespace

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Public Sub 호출하기()
        Dim Sql As String
        Dim Sql2 As String
        Dim brand As String = ""
        Dim lotmaster_no As Integer
        Dim AnotherPoint As String
        Dim LastestTime As String
        Dim JJ As Long

        If AppGlobals.GlobalState.BrandMode = 1 Then
            brand = StringTable.StringTable.GetResourceString(1131830) & AppGlobals.GlobalState.StoreNo & StringTable.StringTable.GetResourceString(1131858) & _isDirectEntryAllowed & StringTable.StringTable.GetResourceString(1131866) & _zoneCode & StringTable.StringTable.GetResourceString(1131874)
            brand = brand & StringTable.StringTable.GetResourceString(1131888) & ResultCount & StringTable.StringTable.GetResourceString(1131896) & AppGlobals.GlobalState.BasePrice & StringTable.StringTable.GetResourceString(1131910) & AppGlobals.GlobalState.BrandMode & StringTable.StringTable.GetResourceString(1131918) & AppSession.CommissionState.TierFlag & StringTable.StringTable.GetResourceString(1131928) & AppSession.CommissionState.SettlementRound & StringTable.StringTable.GetResourceString(1131936) & AppSession.CommissionState.SettlementLimit
            brand = brand & StringTable.StringTable.GetResourceString(1131944) & AppGlobals.GlobalState.ExtraCharge & StringTable.StringTable.GetResourceString(1131952)
        Else
            AppGlobals.GlobalState.ParentOrderNo = 0
            brand = StringTable.StringTable.GetResourceString(1131962) & AppGlobals.GlobalState.StoreNo & StringTable.StringTable.GetResourceString(1131990) & _isDirectEntryAllowed & StringTable.StringTable.GetResourceString(1131998) & _zoneCode & StringTable.StringTable.GetResourceString(1132006)
            brand = brand & StringTable.StringTable.GetResourceString(1132020) & ResultCount & StringTable.StringTable.GetResourceString(1132028) & AppGlobals.GlobalState.BasePrice & StringTable.StringTable.GetResourceString(1132042) & AppGlobals.GlobalState.BrandMode & StringTable.StringTable.GetResourceString(1132050) & AppSession.CommissionState.TierFlag & StringTable.StringTable.GetResourceString(1132060) & AppSession.CommissionState.SettlementRound & StringTable.StringTable.GetResourceString(1132068) & AppSession.CommissionState.SettlementLimit
            brand = brand & StringTable.StringTable.GetResourceString(1132076) & AppGlobals.GlobalState.ExtraCharge & StringTable.StringTable.GetResourceString(1132084) & _lastSavedTicks
        End If

        LastestTime = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2

        Select Case DefaultDeliveryTime
            Case 0
                AnotherPoint = ""
            Case 1
                AnotherPoint = StringTable.StringTable.GetResourceString(1132094)
            Case Else
                AnotherPoint = DefaultDeliveryTime & StringTable.StringTable.GetResourceString(1132102)
        End Select

        Sql = ""
        Sql = Sql & StringTable.StringTable.GetResourceString(1132108)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132150)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132302)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132358)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132388)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132408)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132424)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132440)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132462)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132480)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132506)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132586)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132606)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132626)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132668)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132708)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132736)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132794)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132820)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132844)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132870)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132896) & LastestTime & StringTable.StringTable.GetResourceString(1132902)
        Sql = Sql & StringTable.StringTable.GetResourceString(1132910) & _agencyCode & StringTable.StringTable.GetResourceString(1132916)

        If AppGlobals.GlobalState.BaseDelayLevel = 0 Then
            If AppGlobals.GlobalState.PrepaidMode = 1 Then
                If AppGlobals.GlobalState.IsConfirmed2 Or Not AppGlobals.GlobalState.PaymentAmount = 0 Then
                    Sql = Sql & StringTable.StringTable.GetResourceString(1132924) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1132930) & Format(AppGlobals.GlobalState.PaymentAmount, StringTable.StringTable.GetResourceString(1132936)) & StringTable.StringTable.GetResourceString(1132956)
                Else
                    Sql = Sql & StringTable.StringTable.GetResourceString(1132966) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1132972)
                End If
            Else
                Sql = Sql & StringTable.StringTable.GetResourceString(1132980) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1132986)
            End If
        ElseIf DefaultDeliveryTime > 0 Then
            If AppGlobals.GlobalState.PrepaidMode = 1 Then
                If AppGlobals.GlobalState.IsConfirmed2 Or Not AppGlobals.GlobalState.PaymentAmount = 0 Then
                    Sql = Sql & StringTable.StringTable.GetResourceString(1132994) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133000) & Format(AppGlobals.GlobalState.PaymentAmount, StringTable.StringTable.GetResourceString(1133006)) & StringTable.StringTable.GetResourceString(1133026) & AnotherPoint & StringTable.StringTable.GetResourceString(1133036)
                Else
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133044) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133050) & AnotherPoint & StringTable.StringTable.GetResourceString(1133056)
                End If
            Else
                Sql = Sql & StringTable.StringTable.GetResourceString(1133064) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133070) & AnotherPoint & StringTable.StringTable.GetResourceString(1133076)
            End If
        Else
            If AppGlobals.GlobalState.PrepaidMode = 1 Then
                If AppGlobals.GlobalState.IsConfirmed2 Or Not AppGlobals.GlobalState.PaymentAmount = 0 Then
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133084) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133090) & Format(AppGlobals.GlobalState.PaymentAmount, StringTable.StringTable.GetResourceString(1133096)) & StringTable.StringTable.GetResourceString(1133116)
                Else
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133126) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133132)
                End If
            Else
                Sql = Sql & StringTable.StringTable.GetResourceString(1133140) & AppGlobals.GlobalState.PaymentMethod & StringTable.StringTable.GetResourceString(1133146)
            End If
        End If

        Sql = Sql & ResultCount & StringTable.StringTable.GetResourceString(1133154)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133160)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133172) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1133178)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133186) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1133192)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133200) & AppGlobals.GlobalState.AgencyName & StringTable.StringTable.GetResourceString(1133206)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133214) & AppGlobals.GlobalState.OrderText & StringTable.StringTable.GetResourceString(1133220)

        If AppGlobals.GlobalState.IsConfirmed2 Then
            Select Case _fareMode
                Case 0
                Case 2
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133228)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133260)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133274)
                Case 3
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133286)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133318)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133332)
                Case Else
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133344)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133376)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133390)
            End Select
        Else
            Select Case _fareMode
                Case 0
                    If AppGlobals.GlobalState.PrepaidMode = 1 Then
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133402)
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133434)
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133448)
                    Else
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133458)
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133490)
                        Sql = Sql & StringTable.StringTable.GetResourceString(1133500)
                    End If
                Case 2
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133510)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133542)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133556)
                Case 3
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133568)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133600)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133614)
                Case Else
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133626)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133658)
                    Sql = Sql & StringTable.StringTable.GetResourceString(1133672)
            End Select
        End If

        If _isDirectEntryAllowed Then
            Sql = Sql & StringTable.StringTable.GetResourceString(1133684) & ResultCount & StringTable.StringTable.GetResourceString(1133690)
        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(1133696) & AppGlobals.GlobalState.DeliveryFee & StringTable.StringTable.GetResourceString(1133702)
        End If

        Sql = Sql & StringTable.StringTable.GetResourceString(1133708) & brand & StringTable.StringTable.GetResourceString(1133716)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133722) & Latitude & StringTable.StringTable.GetResourceString(1133730)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133738) & Longitude & StringTable.StringTable.GetResourceString(1133744)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133754) & DefaultDeliveryTime & StringTable.StringTable.GetResourceString(1133760)

        If _isDirectEntryAllowed Then
            Sql = Sql & StringTable.StringTable.GetResourceString(1133770)
            If AppGlobals.GlobalState.FeeType = 3 Then
                Sql = Sql & StringTable.StringTable.GetResourceString(1133784) & AppGlobals.GlobalState.FixedFee & StringTable.StringTable.GetResourceString(1133790)
            Else
                Sql = Sql & StringTable.StringTable.GetResourceString(1133798)
            End If
        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(1133810)
            Sql = Sql & StringTable.StringTable.GetResourceString(1133824)
        End If

        Sql = Sql & StringTable.StringTable.GetResourceString(1133836) & AppGlobals.GlobalState.ExtraFee & StringTable.StringTable.GetResourceString(1133844)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133852) & AppGlobals.GlobalState.RiderCode & StringTable.StringTable.GetResourceString(1133860)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133868) & AppGlobals.GlobalState.RiderName & StringTable.StringTable.GetResourceString(1133876)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133884) & LastestTime & StringTable.StringTable.GetResourceString(1133892)
        Sql = Sql & StringTable.StringTable.GetResourceString(1133900) & AppGlobals.GlobalState.ParentOrderNo & StringTable.StringTable.GetResourceString(1133908)

        If AppGlobals.GlobalState.IsConfirmed2 Then
            Sql = Sql & StringTable.StringTable.GetResourceString(1133916) & AppGlobals.GlobalState.PaymentAmount & StringTable.StringTable.GetResourceString(1133930)
        Else
            If AppGlobals.GlobalState.PrepaidMode = 1 Then
                Sql = Sql & StringTable.StringTable.GetResourceString(1133938) & AppGlobals.GlobalState.PaymentAmount & StringTable.StringTable.GetResourceString(1133952)
            Else
                Sql = Sql & StringTable.StringTable.GetResourceString(1133960)
            End If
        End If

        lotmaster_no = 0
        Sql2 = ""
        Sql2 = StringTable.StringTable.GetResourceString(1133976)
        Sql2 = Sql2 & StringTable.StringTable.GetResourceString(1134064)
        Sql2 = Sql2 & StringTable.StringTable.GetResourceString(1134136) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1134168) & AppGlobals.GlobalState.UserId & StringTable.StringTable.GetResourceString(1134200)

        lotmaster_no = CInt(Val(StringTable.StringTable.GetResourceString(1134238) & DataAccess2.ServerRegistry.Server01.GetOneValue(Sql2)))

        Sql = Sql & StringTable.StringTable.GetResourceString(1134244) & lotmaster_no & StringTable.StringTable.GetResourceString(1134252)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134260) & AvailableAmount & StringTable.StringTable.GetResourceString(1134268)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134276) & AvailableAmount & StringTable.StringTable.GetResourceString(1134284)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134292) & 0 & StringTable.StringTable.GetResourceString(1134300)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134308) & AppGlobals.GlobalState.UserId & StringTable.StringTable.GetResourceString(1134316)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134324) & AppGlobals.GlobalState.UserId & StringTable.StringTable.GetResourceString(1134332)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134340) & Replace(JibunAddress, "'", "''") & StringTable.StringTable.GetResourceString(1134348)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134356) & Replace(_roadAddress, "'", "''") & StringTable.StringTable.GetResourceString(1134364)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134372) & _labelTicks & StringTable.StringTable.GetResourceString(1134380)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134388) & Replace(_callSummary, "'", "''") & StringTable.StringTable.GetResourceString(1134396)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134404) & _pickCount & StringTable.StringTable.GetResourceString(1134412)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134420) & Replace(_selectedFareName, "'", "''") & StringTable.StringTable.GetResourceString(1134428)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134436) & Replace(_salesRepName, "'", "''") & StringTable.StringTable.GetResourceString(1134444)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134452) & Replace(_customerCode, "'", "''") & StringTable.StringTable.GetResourceString(1134460)
        Sql = Sql & StringTable.StringTable.GetResourceString(1134468) & _fareMode & StringTable.StringTable.GetResourceString(1134476)

        If AppSettings.Defaults.RetryCount = 1 Then
            Sql = Sql & StringTable.StringTable.GetResourceString(1134484)
        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(1134498)
        End If

        If AppGlobals.GlobalState.CommissionRate > 0 Then
            JJ = 0
            JJ = CLng(Int(ResultCount * AppGlobals.GlobalState.CommissionRate / 100))
            Sql = Sql & StringTable.StringTable.GetResourceString(1134512) & JJ & StringTable.StringTable.GetResourceString(1134524)
        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(1134534)
        End If

        Sql = Sql & StringTable.StringTable.GetResourceString(1134548)

        If Not DataAccess2.ServerRegistry.Server01.ExecuteSQL(Sql) = -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1134554), vbCritical)
            Exit Sub
        End If

        DataAccess2.ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(1134604))

        ItemNotification.ItemNotifier.PendingOverride = SelectedOrderNo
        ItemNotification.ItemNotifier.NotifyItems(LastestTime)

        _roadAddress = ""
        JibunAddress = ""
        _labelTicks = 0
        _callSummary = ""
        _shipToName = ""
        _shipToAddress = ""
        _selectedFareName = ""
        _fareMode = 0
        _pickCount = 0
        _customerCode = ""
        _salesRepName = ""

    End Sub

End Class
End Namespace

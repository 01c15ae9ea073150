Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Res = StringTable.StringTable

Namespace DealerPanelImages
Module ImageSwitcher

    Private sDataFilePath As String = My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1320328)

#Region "PictureBox"
    Public Sub SetMenuButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        If GlobalState.SelectedButtonName = sName Then
        Else
            Select Case sName
                Case StringTable.StringTable.GetResourceString(1320360) : e.Image = frm_버턴모음.imgMenu01On.Image
                Case StringTable.StringTable.GetResourceString(1320380) : e.Image = frm_버턴모음.imgMenu02On.Image
                Case StringTable.StringTable.GetResourceString(1320400) : e.Image = frm_버턴모음.imgMenu03On.Image
                Case StringTable.StringTable.GetResourceString(1320420) : e.Image = frm_버턴모음.imgMenu04On.Image
                Case StringTable.StringTable.GetResourceString(1320440) : e.Image = frm_버턴모음.imgMenu05On.Image
                Case StringTable.StringTable.GetResourceString(1320460) : e.Image = frm_버턴모음.imgMenu06On.Image
                Case StringTable.StringTable.GetResourceString(1320482) : e.Image = frm_버턴모음.imgMenu07On.Image
                Case StringTable.StringTable.GetResourceString(1320502) : e.Image = frm_버턴모음.imgMenu08On.Image
                Case StringTable.StringTable.GetResourceString(1320518) : e.Image = frm_버턴모음.imgMenu09On.Image
                Case StringTable.StringTable.GetResourceString(1320534) : e.Image = frm_버턴모음.imgMenu07On.Image
                Case StringTable.StringTable.GetResourceString(1320554) : e.Image = frm_버턴모음.imgMenu11On.Image
                Case StringTable.StringTable.GetResourceString(1320580) : e.Image = frm_버턴모음.imgMenu12On.Image
                Case StringTable.StringTable.GetResourceString(1320606) : e.Image = frm_버턴모음.imgMenu13On.Image
                Case StringTable.StringTable.GetResourceString(1320632) : e.Image = frm_버턴모음.imgMenu14On.Image
                Case StringTable.StringTable.GetResourceString(1320658) : e.Image = frm_버턴모음.imgMenu15On.Image
                Case StringTable.StringTable.GetResourceString(1320684) : e.Image = frm_버턴모음.imgMenu16On.Image
                Case StringTable.StringTable.GetResourceString(1320710) : e.Image = frm_버턴모음.imgMenu17On.Image
                Case StringTable.StringTable.GetResourceString(1320736) : e.Image = frm_버턴모음.imgMenu18On.Image
                Case StringTable.StringTable.GetResourceString(1320762) : e.Image = frm_버턴모음.imgMenu19On.Image
            End Select
        End If
    End Sub

    Public Sub SetTabButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        Select Case sName
            Case StringTable.StringTable.GetResourceString(1320782)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab01Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab01.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320802)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab02Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab02.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320822)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab03Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab03.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320842)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab04Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320862)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab05Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab05.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320882)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab06Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab06.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320904)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab07Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab07.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320924)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab08Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab08.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320940)
                If GlobalState.SelectedButtonName = sName Then
                    e.Image = frm_버턴모음.imgTab09Selected.Image
                Else
                    e.Image = frm_버턴모음.imgTab09.Image
                End If
            Case StringTable.StringTable.GetResourceString(1320956) : e.Image = frm_버턴모음.imgTab10.Image
            Case StringTable.StringTable.GetResourceString(1320982) : e.Image = frm_버턴모음.imgTab11.Image
            Case StringTable.StringTable.GetResourceString(1321008) : e.Image = frm_버턴모음.imgTab12.Image
            Case StringTable.StringTable.GetResourceString(1321034) : e.Image = frm_버턴모음.imgTab13.Image
            Case StringTable.StringTable.GetResourceString(1321060) : e.Image = frm_버턴모음.imgTab14.Image
            Case StringTable.StringTable.GetResourceString(1321086) : e.Image = frm_버턴모음.imgTab15.Image
            Case StringTable.StringTable.GetResourceString(1321112) : e.Image = frm_버턴모음.imgTab16.Image
            Case StringTable.StringTable.GetResourceString(1321138) : e.Image = frm_버턴모음.imgTab17.Image
            Case StringTable.StringTable.GetResourceString(1321164) : e.Image = frm_버턴모음.imgTab18.Image
            Case StringTable.StringTable.GetResourceString(1321184) : e.Image = frm_버턴모음.imgTab19.Image
            Case StringTable.StringTable.GetResourceString(1321204) : e.Image = frm_버턴모음.imgTab20.Image
        End Select
    End Sub

    Public Sub SetSlotButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        If GlobalState.SelectedButtonName = sName Then
        Else
            Select Case sName
                Case StringTable.StringTable.GetResourceString(1321224) : e.Image = frm_버턴모음.imgSlot01.Image
                Case StringTable.StringTable.GetResourceString(1321244) : e.Image = frm_버턴모음.imgSlot02.Image
                Case StringTable.StringTable.GetResourceString(1321264) : e.Image = frm_버턴모음.imgSlot03.Image
                Case StringTable.StringTable.GetResourceString(1321284) : e.Image = frm_버턴모음.imgSlot04.Image
                Case StringTable.StringTable.GetResourceString(1321304) : e.Image = frm_버턴모음.imgSlot05.Image
                Case StringTable.StringTable.GetResourceString(1321324) : e.Image = frm_버턴모음.imgSlot06.Image
                Case StringTable.StringTable.GetResourceString(1321350) : e.Image = frm_버턴모음.imgSlot07.Image
                Case StringTable.StringTable.GetResourceString(1321376) : e.Image = frm_버턴모음.imgSlot08.Image
                Case StringTable.StringTable.GetResourceString(1321402) : e.Image = frm_버턴모음.imgSlot09.Image
                Case StringTable.StringTable.GetResourceString(1321428) : e.Image = frm_버턴모음.imgSlot10.Image
                Case StringTable.StringTable.GetResourceString(1321454) : e.Image = frm_버턴모음.imgSlot11.Image
                Case StringTable.StringTable.GetResourceString(1321480) : e.Image = frm_버턴모음.imgSlot12.Image
                Case StringTable.StringTable.GetResourceString(1321506) : e.Image = frm_버턴모음.imgSlot13.Image
                Case StringTable.StringTable.GetResourceString(1321532) : e.Image = frm_버턴모음.imgSlot14.Image
                Case StringTable.StringTable.GetResourceString(1321552) : e.Image = frm_버턴모음.imgSlot15.Image
                Case StringTable.StringTable.GetResourceString(1321572) : e.Image = frm_버턴모음.imgSlot16.Image
                Case StringTable.StringTable.GetResourceString(1321592) : e.Image = frm_버턴모음.imgSlot17.Image
                Case StringTable.StringTable.GetResourceString(1321614) : e.Image = frm_버턴모음.imgSlot18.Image
                Case StringTable.StringTable.GetResourceString(1321634) : e.Image = frm_버턴모음.imgSlot18.Image
                Case StringTable.StringTable.GetResourceString(1321654) : e.Image = frm_버턴모음.imgSlot20.Image
                Case StringTable.StringTable.GetResourceString(1321670) : e.Image = frm_버턴모음.imgSlot21.Image
            End Select
        End If
    End Sub

    Public Sub SetSelectionButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        If sName = StringTable.StringTable.GetResourceString(1321686) Or sName = StringTable.StringTable.GetResourceString(1321706) Or sName = StringTable.StringTable.GetResourceString(1321726) Or sName = StringTable.StringTable.GetResourceString(1321746) Or sName = StringTable.StringTable.GetResourceString(1321772) Or sName = StringTable.StringTable.GetResourceString(1321798) Then
            frm_0_0대리점관리자용.picTab01.Image = frm_버턴모음.imgTab01.Image
            frm_0_0대리점관리자용.picTab02.Image = frm_버턴모음.imgTab02.Image
            frm_0_0대리점관리자용.picTab03.Image = frm_버턴모음.imgTab03.Image
            frm_0_0대리점관리자용.picTab04.Image = frm_버턴모음.imgTab04.Image
            frm_0_0대리점관리자용.picTab05.Image = frm_버턴모음.imgTab05.Image
            frm_0_0대리점관리자용.picTab06.Image = frm_버턴모음.imgTab06.Image
        Else
        End If

        Select Case sName
            Case StringTable.StringTable.GetResourceString(1321820)
                e.Image = frm_버턴모음.imgTab01Selected.Image
                GlobalState.SelectedButtonName = sName
            Case StringTable.StringTable.GetResourceString(1321840)
                e.Image = frm_버턴모음.imgTab02Selected.Image
                GlobalState.SelectedButtonName = sName
            Case StringTable.StringTable.GetResourceString(1321860)
                e.Image = frm_버턴모음.imgTab03Selected.Image
                GlobalState.SelectedButtonName = sName
            Case StringTable.StringTable.GetResourceString(1321880) : e.Image = frm_버턴모음.imgMenu04On.Image
            Case StringTable.StringTable.GetResourceString(1321900) : e.Image = frm_버턴모음.imgMenu05On.Image
            Case StringTable.StringTable.GetResourceString(1321920) : e.Image = frm_버턴모음.imgMenu06On.Image
            Case StringTable.StringTable.GetResourceString(1321942) : e.Image = frm_버턴모음.imgMenu07On.Image
            Case StringTable.StringTable.GetResourceString(1321962)
                GlobalState.SelectedButtonName = StringTable.StringTable.GetResourceString(1321988)
                e.Image = frm_버턴모음.imgTab10.Image
                frm_0_0대리점관리자용.picTab04.Image = frm_버턴모음.imgTab04Selected.Image
            Case StringTable.StringTable.GetResourceString(1322008) : e.Image = frm_버턴모음.imgTab11.Image
            Case StringTable.StringTable.GetResourceString(1322034) : e.Image = frm_버턴모음.imgTab12.Image
            Case StringTable.StringTable.GetResourceString(1322060) : e.Image = frm_버턴모음.imgTab13.Image
            Case StringTable.StringTable.GetResourceString(1322086) : e.Image = frm_버턴모음.imgTab14.Image
            Case StringTable.StringTable.GetResourceString(1322112)
                GlobalState.SelectedButtonName = StringTable.StringTable.GetResourceString(1322138)
                e.Image = frm_버턴모음.imgTab15.Image
                frm_0_0대리점관리자용.picTab05.Image = frm_버턴모음.imgTab05Selected.Image
            Case StringTable.StringTable.GetResourceString(1322158) : e.Image = frm_버턴모음.imgTab16.Image
            Case StringTable.StringTable.GetResourceString(1322184) : e.Image = frm_버턴모음.imgTab17.Image
            Case StringTable.StringTable.GetResourceString(1322210) : e.Image = frm_버턴모음.imgTab18.Image
            Case StringTable.StringTable.GetResourceString(1322230) : e.Image = frm_버턴모음.imgTab19.Image
            Case StringTable.StringTable.GetResourceString(1322250) : e.Image = frm_버턴모음.imgTab20.Image
        End Select
    End Sub

    Public Sub SetStatusButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        Select Case sName
            Case StringTable.StringTable.GetResourceString(1322270) : e.Image = frm_버턴모음.imgStatus01.Image
            Case StringTable.StringTable.GetResourceString(1322292)
                If GlobalState.ReservationCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus02Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus02.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322314) : e.Image = frm_버턴모음.imgStatus03.Image
            Case StringTable.StringTable.GetResourceString(1322336)
                If GlobalState.NewProductCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus04Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322358)
                If GlobalState.NewProductCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus04Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322380) : e.Image = frm_버턴모음.imgStatus06.Image
            Case StringTable.StringTable.GetResourceString(1322402) : e.Image = frm_버턴모음.imgStatus07.Image
            Case StringTable.StringTable.GetResourceString(1322424) : e.Image = frm_버턴모음.imgStatus08.Image
            Case StringTable.StringTable.GetResourceString(1322446) : e.Image = frm_버턴모음.imgStatus09.Image
            Case StringTable.StringTable.GetResourceString(1322468) : e.Image = frm_버턴모음.imgStatus10.Image
            Case StringTable.StringTable.GetResourceString(1322490) : e.Image = frm_버턴모음.imgStatus11.Image
            Case StringTable.StringTable.GetResourceString(1322512) : e.Image = frm_버턴모음.imgStatus12.Image
            Case StringTable.StringTable.GetResourceString(1322532)
                Select Case GlobalState.DisplayMode
                    Case 1, 3
                        e.Image = frm_버턴모음.imgStatus13Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgStatus13.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1322556)
                Select Case GlobalState.DisplayMode
                    Case 2, 3
                        e.Image = frm_버턴모음.imgStatus14Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgStatus14.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1322580)
                e.Image = frm_버턴모음.imgStatus15.Image
                frm_0_0대리점관리자용.pnlStatus1.BackColor = Color.FromArgb(236, 236, 236)
                frm_0_0대리점관리자용.pnlStatus2.BackColor = Color.FromArgb(236, 236, 236)
                frm_0_0대리점관리자용.pnlStatus3.BackColor = Color.FromArgb(236, 236, 236)
                frm_0_0대리점관리자용.pnlStatus4.BackColor = Color.FromArgb(236, 236, 236)
            Case StringTable.StringTable.GetResourceString(1322600), StringTable.StringTable.GetResourceString(1322622) : e.Image = frm_버턴모음.imgStatus16.Image
            Case StringTable.StringTable.GetResourceString(1322644), StringTable.StringTable.GetResourceString(1322666) : e.Image = frm_버턴모음.imgStatus17.Image
            Case StringTable.StringTable.GetResourceString(1322688), StringTable.StringTable.GetResourceString(1322710) : e.Image = frm_버턴모음.imgStatus18.Image
            Case StringTable.StringTable.GetResourceString(1322732), StringTable.StringTable.GetResourceString(1322754) : e.Image = frm_버턴모음.imgStatus19.Image
            Case StringTable.StringTable.GetResourceString(1322776), StringTable.StringTable.GetResourceString(1322798) : e.Image = frm_버턴모음.imgStatus20.Image
            Case StringTable.StringTable.GetResourceString(1322820)
                If GlobalState.LoginState = 1 Then
                    e.Image = frm_버턴모음.imgStatus21Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus21.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322840)
                If GlobalState.IsSoldOut Then
                    e.Image = frm_버턴모음.imgStatus22Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus22.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322860)
                If GlobalState.OrderType = 1 Then
                    e.Image = frm_버턴모음.imgStatus23Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus23.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322880) : e.Image = frm_버턴모음.imgStatus02.Image
            Case StringTable.StringTable.GetResourceString(1322902) : e.Image = frm_버턴모음.imgMenu07On.Image
            Case StringTable.StringTable.GetResourceString(1322922) : e.Image = frm_버턴모음.imgMenu09On.Image
            Case StringTable.StringTable.GetResourceString(1322938) : e.Image = frm_버턴모음.imgMenu08On.Image
        End Select
    End Sub

    Public Sub SetActionButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        Select Case sName
            Case StringTable.StringTable.GetResourceString(1322954) : e.Image = frm_버턴모음.imgAction01.Image
            Case StringTable.StringTable.GetResourceString(1322976)
                If GlobalState.ReservationCount > 0 Then
                    e.Image = frm_버턴모음.imgAction02Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction02.Image
                End If
            Case StringTable.StringTable.GetResourceString(1322998) : e.Image = frm_버턴모음.imgAction03.Image
            Case StringTable.StringTable.GetResourceString(1323020)
                If GlobalState.NewProductCount > 0 Then
                    e.Image = frm_버턴모음.imgAction04Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323042)
                If GlobalState.ToggleOption = 1 Then
                    e.Image = frm_버턴모음.imgAction05Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction05.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323064)
                e.Image = frm_버턴모음.imgAction06.Image
                Application.DoEvents()
            Case StringTable.StringTable.GetResourceString(1323086)
                UpdateCounterImage()
            Case StringTable.StringTable.GetResourceString(1323108) : e.Image = frm_버턴모음.imgAction08.Image
            Case StringTable.StringTable.GetResourceString(1323130) : e.Image = frm_버턴모음.imgAction09.Image
            Case StringTable.StringTable.GetResourceString(1323152)
                UpdateLcdImage()
            Case StringTable.StringTable.GetResourceString(1323174) : e.Image = frm_버턴모음.imgAction11.Image
            Case StringTable.StringTable.GetResourceString(1323194)
                Select Case GlobalState.DisplayMode
                    Case 1, 3
                        e.Image = frm_버턴모음.imgAction12Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgAction12.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1323218)
                Select Case GlobalState.DisplayMode
                    Case 2, 3
                        e.Image = frm_버턴모음.imgAction13Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgAction13.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1323242), StringTable.StringTable.GetResourceString(1323262)
                e.Image = frm_버턴모음.imgAction14.Image
                frm_0_0대리점관리자용.pnlStatus1.BackColor = Color.FromArgb(217, 217, 217)
                frm_0_0대리점관리자용.pnlStatus2.BackColor = Color.FromArgb(217, 217, 217)
                frm_0_0대리점관리자용.pnlStatus3.BackColor = Color.FromArgb(217, 217, 217)
                frm_0_0대리점관리자용.pnlStatus4.BackColor = Color.FromArgb(217, 217, 217)
            Case StringTable.StringTable.GetResourceString(1323282), StringTable.StringTable.GetResourceString(1323304) : e.Image = frm_버턴모음.imgAction15.Image
            Case StringTable.StringTable.GetResourceString(1323326), StringTable.StringTable.GetResourceString(1323348) : e.Image = frm_버턴모음.imgAction16.Image
            Case StringTable.StringTable.GetResourceString(1323370), StringTable.StringTable.GetResourceString(1323392) : e.Image = frm_버턴모음.imgAction17.Image
            Case StringTable.StringTable.GetResourceString(1323414), StringTable.StringTable.GetResourceString(1323436) : e.Image = frm_버턴모음.imgAction18.Image
            Case StringTable.StringTable.GetResourceString(1323458), StringTable.StringTable.GetResourceString(1323480) : e.Image = frm_버턴모음.imgAction19.Image
            Case StringTable.StringTable.GetResourceString(1323502)
                If GlobalState.LoginState = 1 Then
                    e.Image = frm_버턴모음.imgAction20Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction20.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323522)
                If GlobalState.IsSoldOut Then
                    e.Image = frm_버턴모음.imgAction21Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction21.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323542)
                If GlobalState.OrderType = 1 Then
                    e.Image = frm_버턴모음.imgAction22Active.Image
                Else
                    e.Image = frm_버턴모음.imgAction22.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323562)
                If GlobalState.AltMode Then
                    e.Image = frm_버턴모음.imgStatus02.Image
                Else
                    e.Image = frm_버턴모음.imgAction02.Image
                End If
        End Select
    End Sub

    Public Sub SetNavigationButtonImage(e As PictureBox)
        Dim sName As String = e.Name

        Select Case sName
            Case StringTable.StringTable.GetResourceString(1323584) : e.Image = frm_버턴모음.imgNav01.Image
            Case StringTable.StringTable.GetResourceString(1323606)
                If GlobalState.ReservationCount > 0 Then
                    e.Image = frm_버턴모음.imgNav02Active.Image
                Else
                    e.Image = frm_버턴모음.imgNav02.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323628) : e.Image = frm_버턴모음.imgNav03.Image
            Case StringTable.StringTable.GetResourceString(1323650)
                If GlobalState.NewProductCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus04Active.Image
                Else
                    e.Image = frm_버턴모음.imgNav04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1323672) : e.Image = frm_버턴모음.imgNav05.Image
            Case StringTable.StringTable.GetResourceString(1323694) : e.Image = frm_버턴모음.imgNav06.Image
            Case StringTable.StringTable.GetResourceString(1323716) : e.Image = frm_버턴모음.imgNav07.Image
            Case StringTable.StringTable.GetResourceString(1323738) : e.Image = frm_버턴모음.imgNav08.Image
            Case StringTable.StringTable.GetResourceString(1323760) : e.Image = frm_버턴모음.imgNav09.Image
            Case StringTable.StringTable.GetResourceString(1323782) : e.Image = frm_버턴모음.imgNav10.Image
            Case StringTable.StringTable.GetResourceString(1323802)
                Select Case GlobalState.DisplayMode
                    Case 1, 3
                        e.Image = frm_버턴모음.imgNav11Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgNav11.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1323826)
                Select Case GlobalState.DisplayMode
                    Case 2, 3
                        e.Image = frm_버턴모음.imgNav12Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgNav12.Image
                End Select
            Case StringTable.StringTable.GetResourceString(1323850), StringTable.StringTable.GetResourceString(1323872) : e.Image = frm_버턴모음.imgNav13.Image
            Case StringTable.StringTable.GetResourceString(1323894), StringTable.StringTable.GetResourceString(1323916) : e.Image = frm_버턴모음.imgNav14.Image
            Case StringTable.StringTable.GetResourceString(1323938), StringTable.StringTable.GetResourceString(1323960) : e.Image = frm_버턴모음.imgNav15.Image
            Case StringTable.StringTable.GetResourceString(1323982), StringTable.StringTable.GetResourceString(1324004) : e.Image = frm_버턴모음.imgNav16.Image
            Case StringTable.StringTable.GetResourceString(1324026), StringTable.StringTable.GetResourceString(1324048) : e.Image = frm_버턴모음.imgNav17.Image
            Case StringTable.StringTable.GetResourceString(1324070)
                If GlobalState.LoginState = 1 Then
                    e.Image = frm_버턴모음.imgNav18Active.Image
                Else
                    e.Image = frm_버턴모음.imgNav18.Image
                End If
            Case StringTable.StringTable.GetResourceString(1324090)
                If GlobalState.IsSoldOut Then
                    e.Image = frm_버턴모음.imgNav19Active.Image
                Else
                    e.Image = frm_버턴모음.imgNav19.Image
                End If
            Case StringTable.StringTable.GetResourceString(1324110)
                If GlobalState.OrderType = 1 Then
                    e.Image = frm_버턴모음.imgNav20Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus23.Image
                End If
            Case StringTable.StringTable.GetResourceString(1324130) : e.Image = frm_버턴모음.imgNav02.Image
        End Select
    End Sub
#End Region

    Public Sub RefreshPanelImages()
        Select Case GlobalState.DisplayMode
            Case 1
                frm_0_0대리점관리자용.picRotation1.Image = frm_버턴모음.imgAction12Active.Image
                frm_0_0대리점관리자용.picRotation2.Image = frm_버턴모음.imgAction13.Image
            Case 2
                frm_0_0대리점관리자용.picRotation1.Image = frm_버턴모음.imgAction12.Image
                frm_0_0대리점관리자용.picRotation2.Image = frm_버턴모음.imgAction13Active.Image
            Case 3
                frm_0_0대리점관리자용.picRotation1.Image = frm_버턴모음.imgAction12Active.Image
                frm_0_0대리점관리자용.picRotation2.Image = frm_버턴모음.imgAction13Active.Image
            Case Else
                frm_0_0대리점관리자용.picRotation1.Image = frm_버턴모음.imgAction12.Image
                frm_0_0대리점관리자용.picRotation2.Image = frm_버턴모음.imgAction13.Image
        End Select

        If GlobalState.ToggleOption = 1 Then
            frm_0_0대리점관리자용.picToggleOption.Image = frm_버턴모음.imgAction05Active.Image
        Else
            frm_0_0대리점관리자용.picToggleOption.Image = frm_버턴모음.imgAction05.Image
        End If
    End Sub

    Public Sub DoNothing()
    End Sub

    Public Sub UpdateLcdImage()
        If GlobalState.LcdEnabled Then
            frm_0_0대리점관리자용.picLcd.Image = frm_버턴모음.imgLcdOn.Image
        Else
            frm_0_0대리점관리자용.picLcd.Image = frm_버턴모음.imgLcdOff.Image
        End If
    End Sub

    Public Sub UpdateCounterImage()
        If GlobalState.CounterEnabled Then
            frm_0_0대리점관리자용.picCounter.Image = frm_버턴모음.imgCounterOn.Image
        Else
            frm_0_0대리점관리자용.picCounter.Image = frm_버턴모음.imgCounterOff.Image
        End If
    End Sub

    Public Sub UpdateOrderTypeImage()
        If GlobalState.OrderType = 1 Then
            frm_0_0대리점관리자용.picOrderType.Image = frm_버턴모음.imgAction22Active.Image
        Else
            frm_0_0대리점관리자용.picOrderType.Image = frm_버턴모음.imgAction22.Image
        End If
    End Sub

    Public Sub InitializeShiftLog()
        If ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(1324152) & GlobalState.ShopCode & StringTable.StringTable.GetResourceString(1324238)) > StringTable.StringTable.GetResourceString(1324244) Then
            SaveSessionStart()
        Else
            SaveDailySummary()
        End If
        Dim tmpGubn As String = ""
        tmpGubn = ServerRegistry.Server01.GetSqlDateTime2()
        RecordLoader.ExportAllRows(tmpGubn)
    End Sub

End Module
End Namespace

Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Res = StringTable.StringTable

Namespace DealerPanelImages
Partial Module ImageSwitcher

    Public Sub WriteDataFiles()
        Try
            If GlobalState.IsInternetMode Then
            Else
                FileClose(1)
                FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1324250), OpenMode.Output)
                Write(1, GlobalState.CurrentUser)
                Write(1, GlobalState.DataField2)
                Write(1, GlobalState.UserPassword)
                Write(1, GlobalState.DataField4)
                Write(1, GlobalState.ToggleOption)
                Write(1, GlobalState.DataField6)
                Write(1, GlobalState.DataField7)
                Write(1, GlobalState.DataField8)
                Write(1, GlobalState.DataField9)
                Write(1, GlobalState.DataField10)
                Write(1, GlobalState.DataField11)
                FileClose(1)

                FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1324282), OpenMode.Output)
                Write(1, GlobalState.CurrentUser)
                Write(1, GlobalState.DataField2)
                Write(1, GlobalState.UserPassword)
                Write(1, GlobalState.DataField4)
                Write(1, GlobalState.ToggleOption)
                Write(1, GlobalState.DataField6)
                Write(1, GlobalState.DataField7)
                Write(1, GlobalState.DataField8)
                Write(1, GlobalState.DataField9)
                Write(1, GlobalState.DataField10)
                Write(1, GlobalState.DataField11)
                FileClose(1)
            End If
        Catch ex As Exception
            MsgBox(StringTable.StringTable.GetResourceString(1324330), MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub UpdateHighlightImage()
        If GlobalState.NewProductCount > 0 Then
            frm_0_0대리점관리자용.picNewProduct.Image = frm_버턴모음.imgAction04Active.Image
        Else
            frm_0_0대리점관리자용.picNewProduct.Image = frm_버턴모음.imgAction04.Image
        End If
    End Sub

    Public Sub SetLabelHighlight(ByVal e As Label)
        Dim same As String = e.Name

        Select Case same
            Case StringTable.StringTable.GetResourceString(1324374), StringTable.StringTable.GetResourceString(1324388), StringTable.StringTable.GetResourceString(1324400), StringTable.StringTable.GetResourceString(1324412), StringTable.StringTable.GetResourceString(1324426)
                frm_0_0대리점관리자용.picLabelHighlight.Image = frm_버턴모음.imgStatus15.Image
        End Select
    End Sub

    Public Sub SetAltLabelHighlight(ByVal e As Label)
        Dim same2 As String = e.Name

        Select Case same2
            Case StringTable.StringTable.GetResourceString(1324444), StringTable.StringTable.GetResourceString(1324458), StringTable.StringTable.GetResourceString(1324470), StringTable.StringTable.GetResourceString(1324482), StringTable.StringTable.GetResourceString(1324496)
                frm_0_0대리점관리자용.picLabelHighlight.Image = frm_버턴모음.imgAction14.Image
        End Select
    End Sub

    Public Sub CheckLabelVisibility(ByVal e As Label)
        Dim same3 As String = e.Name

        Select Case same3
            Case StringTable.StringTable.GetResourceString(1324514), StringTable.StringTable.GetResourceString(1324528), StringTable.StringTable.GetResourceString(1324540), StringTable.StringTable.GetResourceString(1324552), StringTable.StringTable.GetResourceString(1324566)
                Exit Sub
        End Select
    End Sub

    Public Sub ToggleLogin()
        If GlobalState.LoginState = 0 Then
            GlobalState.LoginState = 1
            SaveLoginState(1)
        Else
            GlobalState.PasswordInput = ""

            frm_사용자암호입력.ShowDialog()

            If GlobalState.PasswordInput = GlobalState.UserPassword Or GlobalState.PasswordInput = StringTable.StringTable.GetResourceString(1324584) Then
                SaveLoginState(0)
                GlobalState.LoginState = 0
            Else
                GlobalState.LoginState = 1
                If GlobalState.PasswordInput = "" Then
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(1324608), MsgBoxStyle.Critical)
                End If
                Exit Sub
            End If

        End If
        UpdateLoginImage()
    End Sub

    Public Sub SaveLoginState(ByVal loginState As Integer)
        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1324660) & loginState & StringTable.StringTable.GetResourceString(1324722)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1324730) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1324768)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1324778), MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub UpdateLoginImage()
        If GlobalState.LoginState = 1 Then
            frm_0_0대리점관리자용.picLogin.Image = frm_버턴모음.imgAction20Active.Image
        Else
            frm_0_0대리점관리자용.picLogin.Image = frm_버턴모음.imgAction20.Image
        End If
    End Sub

    Public Sub SaveLogoutRecord(ByVal logoutState As Integer)
        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1324830) & logoutState & StringTable.StringTable.GetResourceString(1324892)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1324900) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1324938)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1324948), MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub UpdateFlagImage()
        If GlobalState.IsSoldOut Then
            frm_0_0대리점관리자용.picSoldOut.Image = frm_버턴모음.imgAction21Active.Image
        Else
            frm_0_0대리점관리자용.picSoldOut.Image = frm_버턴모음.imgAction21.Image
        End If
    End Sub

#Region "좌측메뉴버튼 OFF/ON/TAGSET"
    Public Sub SetFooterImage(ByVal e As PictureBox)
        Select Case e.Name
            Case StringTable.StringTable.GetResourceString(1325000)
                e.Image = frm_버턴모음.imgFooter1.Image
            Case StringTable.StringTable.GetResourceString(1325020)
                e.Image = frm_버턴모음.imgFooter2.Image
        End Select
    End Sub

    Public Sub call_위로이동선택중지(ByVal e As PictureBox)
        Select Case e.Name
            Case StringTable.StringTable.GetResourceString(1325040)
                e.Image = frm_버턴모음.imgTab19.Image
            Case StringTable.StringTable.GetResourceString(1325060)
                e.Image = frm_버턴모음.imgTab20.Image
        End Select
    End Sub

    Public Sub SetHeaderImage(ByVal e As PictureBox)
        Select Case e.Name
            Case StringTable.StringTable.GetResourceString(1325080)
                e.Image = frm_버턴모음.imgSlot15.Image
            Case StringTable.StringTable.GetResourceString(1325100)
                e.Image = frm_버턴모음.imgSlot16.Image
        End Select
    End Sub

    Public Sub SetBannerImage(ByVal e As PictureBox)
        Select Case e.Name
            Case StringTable.StringTable.GetResourceString(1325120)
                e.Image = frm_버턴모음.imgTab19.Image
            Case StringTable.StringTable.GetResourceString(1325140)
                e.Image = frm_버턴모음.imgTab20.Image
        End Select
    End Sub

#End Region

    Public Sub SaveOperationRecord(ByVal flag As Integer, ByVal stCode As Long, ByVal edCode As Long)

        GlobalState.SqlText = ""

        Dim sqlHead As String = StringTable.StringTable.GetResourceString(1325160)
        Dim logKey As String = StringTable.StringTable.GetResourceString(1325202)
        Dim logValue1 As String = CStr(flag)
        Dim logValue2 As String = CStr(flag)
        Dim logUser As String = GlobalState.DatabaseName
        Dim logId As Long = 0
        Dim logTag As String = StringTable.StringTable.GetResourceString(1325222)
        RecordLoader.InsertLogEntry(logKey, logValue1, logValue2, logUser, logId, logTag)
        GlobalState.SqlText = sqlHead & StringTable.StringTable.GetResourceString(1325242) & flag & StringTable.StringTable.GetResourceString(1325284) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1325324)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1325332), MsgBoxStyle.Critical)
        End If

        RefreshPanelImages()

    End Sub

    Public Sub SetModeImage(ByVal e As PictureBox, ByRef Buffer As Integer, ByVal startCode As Long, ByVal endCode As Long)

        Dim tmp_e As String = e.Name
        GlobalState.SelectedButtonName = tmp_e

        Select Case tmp_e
            Case StringTable.StringTable.GetResourceString(1325372) : e.Image = frm_버턴모음.imgStatus01.Image
            Case StringTable.StringTable.GetResourceString(1325394)
                If GlobalState.ReservationCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus02Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus02.Image
                End If
            Case StringTable.StringTable.GetResourceString(1325416) : e.Image = frm_버턴모음.imgStatus03.Image
                GlobalState.ReservationRequested = True
                RecordLoader.ShowMainForm()
            Case StringTable.StringTable.GetResourceString(1325438)
                If GlobalState.NewProductCount > 0 Then
                    e.Image = frm_버턴모음.imgStatus04Active.Image
                Else
                    e.Image = frm_버턴모음.imgStatus04.Image
                End If
            Case StringTable.StringTable.GetResourceString(1325460) : e.Image = frm_버턴모음.imgStatus06.Image
                If GlobalState.ToggleOption = 1 Then
                    GlobalState.ToggleOption = 0
                Else
                    GlobalState.ToggleOption = 1
                End If
                WriteDataFiles()
            Case StringTable.StringTable.GetResourceString(1325482) : e.Image = frm_버턴모음.imgStatus07.Image
            Case StringTable.StringTable.GetResourceString(1325504) : e.Image = frm_버턴모음.imgStatus08.Image
            Case StringTable.StringTable.GetResourceString(1325526) : e.Image = frm_버턴모음.imgStatus09.Image
            Case StringTable.StringTable.GetResourceString(1325548) : e.Image = frm_버턴모음.imgStatus10.Image
            Case StringTable.StringTable.GetResourceString(1325570) : e.Image = frm_버턴모음.imgStatus11.Image
            Case StringTable.StringTable.GetResourceString(1325592) : e.Image = frm_버턴모음.imgStatus12.Image
                frm_0_0대리점관리자용.pnlDelaySetting.Visible = False
                frm_0_설정_상점별배달지연설정.ShowDialog()
            Case StringTable.StringTable.GetResourceString(1325612)
                Select Case GlobalState.DisplayMode
                    Case 1, 3
                        e.Image = frm_버턴모음.imgStatus13Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgStatus13.Image
                End Select
                AdvanceRotation(1, startCode, endCode)
                GlobalState.RotationChanged = True
            Case StringTable.StringTable.GetResourceString(1325636)
                Select Case GlobalState.DisplayMode
                    Case 2, 3
                        e.Image = frm_버턴모음.imgStatus14Active.Image
                    Case Else
                        e.Image = frm_버턴모음.imgStatus14.Image
                End Select
                AdvanceRotation(2, startCode, endCode)
                GlobalState.RotationChanged = True
            Case StringTable.StringTable.GetResourceString(1325660)
                If GlobalState.OrderType = 1 Then
                    e.Image = frm_버턴모음.imgNav20Active.Image
                Else
                    e.Image = frm_버턴모음.imgMode14.Image
                End If
            Case StringTable.StringTable.GetResourceString(1325680) : e.Image = frm_버턴모음.imgNav02.Image
        End Select

    End Sub

    Public Sub AdvanceRotation(ByVal direction As Integer, ByVal startCode As Long, ByVal endCode As Long)
        Dim currentMode As Integer = GlobalState.DisplayMode

        Select Case direction
            Case 1
                Select Case currentMode
                    Case 0 : GlobalState.DisplayMode = 1
                    Case 1 : GlobalState.DisplayMode = 0
                    Case 2 : GlobalState.DisplayMode = 3
                    Case 3 : GlobalState.DisplayMode = 2
                End Select
            Case 2
                Select Case currentMode
                    Case 0 : GlobalState.DisplayMode = 2
                    Case 1 : GlobalState.DisplayMode = 3
                    Case 2 : GlobalState.DisplayMode = 0
                    Case 3 : GlobalState.DisplayMode = 1
                End Select
        End Select

        GlobalState.SqlText = ""
        Dim sNow As String
        Dim sqlHead As String = StringTable.StringTable.GetResourceString(1325702)
        Dim logKey As String = StringTable.StringTable.GetResourceString(1325744)
        Dim logValue1 As String = CStr(GlobalState.DisplayMode)
        Dim logValue2 As String = CStr(GlobalState.DisplayMode)
        Dim logUser As String = GlobalState.DatabaseName
        Dim logId As Long = 0
        Dim logTag As String = StringTable.StringTable.GetResourceString(1325758)
        RecordLoader.InsertLogEntry(logKey, logValue1, logValue2, logUser, logId, logTag)
        GlobalState.SqlText = sqlHead & StringTable.StringTable.GetResourceString(1325772) & GlobalState.DisplayMode & StringTable.StringTable.GetResourceString(1325800) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1325840)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1325848), MsgBoxStyle.Critical)
        End If

        sNow = Format(Now, StringTable.StringTable.GetResourceString(1325888))
        RecordLoader.SubmitDelayedCommand(sNow, GlobalState.DisplayMode, CInt(endCode))
        RefreshPanelImages()
    End Sub

    Public Sub SaveSessionStart()
        Dim serverTime As String = ServerRegistry.Server01.GetSqlDateTime2()
        Dim logKey As String = StringTable.StringTable.GetResourceString(1325930)
        Dim logValue1 As String = CStr(GlobalState.DelayLevel)
        Dim logValue2 As String = CStr(GlobalState.DelayLevel)
        Dim logUser As String = GlobalState.DatabaseName
        Dim sql As String
        Dim logId As Long = 0
        Dim logTag As String = StringTable.StringTable.GetResourceString(1325946)
        RecordLoader.InsertLogEntry(logKey, logValue1, logValue2, logUser, logId, logTag)

        GlobalState.SqlText = ""
        sql = StringTable.StringTable.GetResourceString(1325964)
        sql = sql & StringTable.StringTable.GetResourceString(1326010) & GlobalState.DelayLevel & StringTable.StringTable.GetResourceString(1326028)
        sql = sql & StringTable.StringTable.GetResourceString(1326036) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1326058)
        sql = sql & StringTable.StringTable.GetResourceString(1326068) & serverTime & StringTable.StringTable.GetResourceString(1326086)
        GlobalState.SqlText = sql & StringTable.StringTable.GetResourceString(1326096) & GlobalState.ShopCode & StringTable.StringTable.GetResourceString(1326130)

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1326136), MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub SaveDailySummary()
        Dim today As String
        Dim serverTime As String = ServerRegistry.Server01.GetSqlDateTime2()
        today = Mid(serverTime, 1, 10)
        Dim sqlValues As String
        Dim sqlInsert As String = StringTable.StringTable.GetResourceString(1326176)
        sqlInsert &= StringTable.StringTable.GetResourceString(1326304)
        sqlInsert &= StringTable.StringTable.GetResourceString(1326330)
        sqlInsert &= StringTable.StringTable.GetResourceString(1326366)
        sqlInsert &= StringTable.StringTable.GetResourceString(1326402)
        sqlInsert &= StringTable.StringTable.GetResourceString(1326442)
        sqlValues = StringTable.StringTable.GetResourceString(1326490) & GlobalState.ShopCode & StringTable.StringTable.GetResourceString(1326496)
        sqlValues &= StringTable.StringTable.GetResourceString(1326504)
        sqlValues &= StringTable.StringTable.GetResourceString(1326538)
        sqlValues = sqlValues & StringTable.StringTable.GetResourceString(1326554) & today & StringTable.StringTable.GetResourceString(1326560)
        sqlValues = sqlValues & StringTable.StringTable.GetResourceString(1326568) & today & StringTable.StringTable.GetResourceString(1326574)
        sqlValues &= StringTable.StringTable.GetResourceString(1326582)
        sqlValues &= StringTable.StringTable.GetResourceString(1326598)
        sqlValues = sqlValues & StringTable.StringTable.GetResourceString(1326614) & GlobalState.DelayLevel & StringTable.StringTable.GetResourceString(1326620)
        sqlValues = sqlValues & StringTable.StringTable.GetResourceString(1326630) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1326638)
        sqlValues = sqlValues & StringTable.StringTable.GetResourceString(1326648) & serverTime & StringTable.StringTable.GetResourceString(1326656)
        GlobalState.SqlText = sqlInsert & sqlValues

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1326664), MsgBoxStyle.Critical)
        End If
    End Sub

End Module
End Namespace

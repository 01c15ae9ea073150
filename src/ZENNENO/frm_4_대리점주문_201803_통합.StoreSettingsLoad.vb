Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

#Region " 선택된_해당상점_설정값_DB에서_읽어오기"
    Public Sub 선택된_해당상점_설정값_DB에서_읽어오기()
        Dim break As Boolean = False
        Dim Sql As String = ""
        Dim str As SqlClient.SqlDataReader = Nothing
        Dim Cn As New SqlClient.SqlConnection


        AppGlobals.GlobalState.Status1 = 0
        AppGlobals.GlobalState.Status2 = 0
        AppGlobals.GlobalState.CurrentCount = 0
        AppGlobals.GlobalState.CurrentCount = 0
        AppGlobals.GlobalState.NextCount = 0


        AppGlobals.GlobalState.VirtualPrid = 0
        AppGlobals.GlobalState.UserIndex = 0
        AppGlobals.GlobalState.PtIndexText = ""
        AppGlobals.GlobalState.CcValue = 0


        Sql = StringTable.StringTable.GetResourceString(1125480)
        Sql += StringTable.StringTable.GetResourceString(1125762)
        Sql += StringTable.StringTable.GetResourceString(1125804)
        Sql += StringTable.StringTable.GetResourceString(1125874)
        Sql += StringTable.StringTable.GetResourceString(1125934)
        Sql += StringTable.StringTable.GetResourceString(1125956)
        Sql += StringTable.StringTable.GetResourceString(1126010)
        Sql += StringTable.StringTable.GetResourceString(1126082)
        Sql += StringTable.StringTable.GetResourceString(1126158)
        Sql += StringTable.StringTable.GetResourceString(1126226)
        Sql += StringTable.StringTable.GetResourceString(1126302)
        Sql += StringTable.StringTable.GetResourceString(1126366)
        Sql += StringTable.StringTable.GetResourceString(1126430)
        Sql += StringTable.StringTable.GetResourceString(1126506)
        Sql += StringTable.StringTable.GetResourceString(1126574)
        Sql += StringTable.StringTable.GetResourceString(1126668)
        Sql += StringTable.StringTable.GetResourceString(1126742)
        Sql += StringTable.StringTable.GetResourceString(1126762)
        Sql += StringTable.StringTable.GetResourceString(1126802)
        Sql += StringTable.StringTable.GetResourceString(1126882)
        Sql += StringTable.StringTable.GetResourceString(1126954)
        Sql += StringTable.StringTable.GetResourceString(1126978)
        Sql += StringTable.StringTable.GetResourceString(1127008)
        Sql += StringTable.StringTable.GetResourceString(1127038)
        Sql += StringTable.StringTable.GetResourceString(1127122)
        Sql += StringTable.StringTable.GetResourceString(1127202)
        Sql += StringTable.StringTable.GetResourceString(1127288)
        Sql = Sql & StringTable.StringTable.GetResourceString(1127364) & _agencyCode & StringTable.StringTable.GetResourceString(1127398) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1127432)

        SelectedOrderNo = 0
        DataAccess2.ServerRegistry.Database.GetReader(Cn, Sql, str)
        Try
        '-- 읽기수행.
        If str.Read = True Then
            AppGlobals.GlobalState.PrId = str!PrId
            AppGlobals.GlobalState.ParentPrId = str!PrId_p
            Dim tapnumText As String = "" & str!Tapnum
            Dim m As Integer = Val("" & str!Tapnum)
            AppGlobals.GlobalState.VersionNumber = Val("" & str!Vernum)
            AppGlobals.GlobalState.PrintSetting = "" & str!PrtSet
            AppGlobals.GlobalState.PrintFormat = "" & str!PrtFmt
            AppGlobals.GlobalState.RegKey = Val("" & str!RKey)
            AppGlobals.GlobalState.Nip = Val("" & str!Nip)
            AppGlobals.GlobalState.TPrid = "" & str!TPrid
            AppGlobals.GlobalState.VirtualPrid = Val("" & str!VPrid)
            AppGlobals.GlobalState.OriginalVirtualPrid = AppGlobals.GlobalState.VirtualPrid
            AppGlobals.GlobalState.UserIndex = Val("" & str!Uidx)
            AppGlobals.GlobalState.OriginalUserIndex = AppGlobals.GlobalState.UserIndex
            AppGlobals.GlobalState.PtId = Val("" & str!PTID)
            AppGlobals.GlobalState.RIdx = "" & str!Ridx
            AppGlobals.GlobalState.BaseDelayLevel = Val("" & str!Rkey2)
            AppGlobals.GlobalState.RegKeyF = Val("" & str!RKEYF)

            AppGlobals.GlobalState.BufGspsu = Val(str!BUF_GSPSU)

            AppGlobals.GlobalState.JoinDate = str!JDATE
            AppGlobals.GlobalState.ServiceTelDate = str!mSvcTelDate
            AppGlobals.GlobalState.PrIdUrl = str!mPrId_URL

            AppGlobals.GlobalState.NurPercent = str!Nur_per

            AppGlobals.GlobalState.CcValue = Val("" & str!CC)

            AppSession.CommissionState.ProcessMode = Val("" & str!GV)

            If tapnumText = "설정폼_인터넷용" Then
                AppGlobals.GlobalState.IsInternet = True
            Else
                AppGlobals.GlobalState.IsInternet = False
            End If

            If m = 1 Then
                AppGlobals.GlobalState.TapEnabled = False
            Else
                AppGlobals.GlobalState.TapEnabled = True
            End If

            AppGlobals.GlobalState.Wgb = Val("" & str!Wgb)
            AppGlobals.GlobalState.Bgb = Val("" & str!Bgb)
            AppGlobals.GlobalState.ResolutionMode = Val("" & str!RS)

            If AppGlobals.GlobalState.ResolutionMode = 4 Then
                AppGlobals.GlobalState.WindowX = Val("" & str!WX)
                AppGlobals.GlobalState.WindowY = Val("" & str!WY)

                AppGlobals.GlobalState.WindowZ = Val("" & str!WZ)
            Else
                AppGlobals.GlobalState.WindowX = 0
                AppGlobals.GlobalState.WindowY = 0
            End If


            AppGlobals.GlobalState.MaxWidth = Val("" & str!MW)
            AppGlobals.GlobalState.MaxHeight = Val("" & str!MH)

            AppGlobals.GlobalState.PcCount = Val("" & str!PCs)
            AppGlobals.GlobalState.ImageSize = Val("" & str!ISize)

            SelectedOrderNo = AppGlobals.GlobalState.ImageSize

            AppGlobals.GlobalState.UseK = Val("" & str!UseK)

            AppGlobals.GlobalState.PrepaidMode = Val("" & str!SheetCnt)
            AppGlobals.GlobalState.ParentCount = Val("" & str!ParentCnt)

            Dim micValue As Integer = Val("" & str!Mic)
            If micValue = 1 Then
                AppGlobals.GlobalState.SkipForDay = False
            Else
                AppGlobals.GlobalState.SkipForDay = True
            End If

            AppGlobals.GlobalState.SpName = str!SpName

            AppGlobals.GlobalState.PgdCount = str!PGDCnt
            AppGlobals.GlobalState.OptionValue = Val("" & str!OPt)

            Dim tmpAText As String = str!tmpA
            If Single.TryParse(tmpAText, AppGlobals.GlobalState.TmpA) Then
            Else
                AppGlobals.GlobalState.TmpA = 1
            End If


        End If
        Finally
        DataAccess2.ServerRegistry.Database.CloseReader(Cn, str)
        End Try

    End Sub
#End Region

    Private Sub HandleSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case GetMainTabs().SelectedIndex
            Case 0
                GetOrderGrid3().ClearSelection()

                GetSearchBox().Text = ""
                GetAmountLabel().Text = ""
                GetDateLabel().Text = ""


            Case 1


            Case 2

        End Select

    End Sub


End Class
End Namespace

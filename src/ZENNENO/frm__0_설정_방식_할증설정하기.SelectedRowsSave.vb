Imports App.Configuration
Imports AppGlobals
Imports AppSession
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits Form

    Dim m_arr_TB As String

    Private Sub SaveSelectedRows(sender As Object, e As EventArgs)
        Dim i2 As Integer = 0
        Dim j2 As Integer = 0
        Dim pm_코드 As String = ""
        i2 = GetTotalsGrid().RowCount - 1
        If i2 < 0 Then Exit Sub

        For j2 = 0 To i2
            pm_코드 = GetTotalsGrid().Rows(j2).Cells("코드").Value.ToString

            If GetTotalsGrid().Rows(j2).Selected = True Then
                pm_코드 = GetTotalsGrid().Rows(j2).Cells("상호").Value.ToString
                On Error GoTo 0
                If Trim(pm_코드) = "" Then

                Else
                    Dim 대리점_꼭지점_할증 As Long
                    Dim 대리점_창_할증 As Long
                    Dim 대리점_개별_할증 As Long
                    Dim 할증2_모션감지적용 As Integer
                    Dim 할증2_국E_수동CID등록 As Integer
                    Dim 할증2_제한 As Integer
                    Dim 할증2_단계 As Integer

                    대리점_개별_할증 = Val(GetOffsetInput().TextNoComma)
                    대리점_꼭지점_할증 = Val(GetMaxInput().TextNoComma)
                    대리점_창_할증 = Val(GetBaseInput().TextNoComma)

                    할증2_모션감지적용 = Val(GetRateUpDown().Value)
                    할증2_국E_수동CID등록 = Val(GetAmountUpDown().Value)
                    할증2_제한 = Val(GetLimitUpDown().Value)
                    할증2_단계 = Val(GetStepUpDown().Value)
                    GlobalState.SqlText = StringTable.StringTable.GetResourceString(893980)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894022) & 대리점_꼭지점_할증 & StringTable.StringTable.GetResourceString(894046)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894056) & 대리점_창_할증 & StringTable.StringTable.GetResourceString(894084)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894094) & 대리점_개별_할증 & StringTable.StringTable.GetResourceString(894122)

                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894132) & 할증2_모션감지적용 & StringTable.StringTable.GetResourceString(894160)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894170) & 할증2_국E_수동CID등록 & StringTable.StringTable.GetResourceString(894198)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894208) & 할증2_제한 & StringTable.StringTable.GetResourceString(894236)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894248) & 할증2_단계 & StringTable.StringTable.GetResourceString(894278)

                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894286) & Surcharge3Value & StringTable.StringTable.GetResourceString(894318)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894328) & Surcharge2Value & StringTable.StringTable.GetResourceString(894358)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894368) & Surcharge1Value & StringTable.StringTable.GetResourceString(894400)

                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894410) & Replace(pm_코드, "'", "''") & StringTable.StringTable.GetResourceString(894440) & m_arr_TB & StringTable.StringTable.GetResourceString(894476)
                    If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(894484), MsgBoxStyle.Critical)
                    End If

                    GlobalState.SqlText = ""
                    GlobalState.SqlText = StringTable.StringTable.GetResourceString(894530)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(894652)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(894694)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894726) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(894734)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894744) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(894752)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894762) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(894770)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894780) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(894788)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(894798) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(894806)
                    Dim 할증설정 As String = ""
                    할증설정 = StringTable.StringTable.GetResourceString(894814) & 대리점_꼭지점_할증
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894836) & 대리점_창_할증
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894858) & 대리점_개별_할증
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894882) & 할증2_모션감지적용
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894906) & 할증2_국E_수동CID등록
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894930) & 할증2_제한
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894954) & 할증2_단계

                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(894980) & Surcharge3Value
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(895008) & Surcharge2Value
                    할증설정 = 할증설정 & StringTable.StringTable.GetResourceString(895034) & Surcharge1Value & StringTable.StringTable.GetResourceString(895062)

                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895070) & 할증설정 & StringTable.StringTable.GetResourceString(895078)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895086) & GlobalState.UserSeq & StringTable.StringTable.GetResourceString(895094)
                    If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(895102), MsgBoxStyle.Critical)
                    End If

                End If
            End If
        Next

        Dim 날자 As String = ServerRegistry.Database.GetSqlDateTime()
        RecordLoader.ExportAllRows(날자)

        상점자료읽기()
        HasPendingChanges = False
    End Sub

    Private Sub HandlePlaceholderClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub ApplyToAllRows(sender As Object, e As EventArgs)
        Dim li_값3, li_값1 As Integer
        Dim li_사용1 As Integer = 0
        Dim li_값2, li_값4 As Integer
        Dim li_사용2 As Integer = 0
        li_값1 = Val(GetNumericUpDown1().Value)
        li_값3 = Val(GetNumericUpDown3().Value)
        li_값4 = Val(GetNumericUpDown4().Value)
        li_값2 = Val(GetNumericUpDown2().Value)
        Dim li_행, li_행수, li_행수2 As Integer
        Dim ll_금액1 As Long = Val(GetNumberInput1().TextNoComma)
        Dim ll_금액3 As Long
        Dim ll_금액2 As Long = Val(GetNumberInput2().TextNoComma)
        ll_금액3 = 0
        li_행수 = 0
        li_행수2 = 0
        li_행 = 0
        Dim pm_코드 As String = ""

        If MethodType = 1 Then
            If MsgBox(StringTable.StringTable.GetResourceString(895156), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Else
                Exit Sub
            End If
        End If

        GetSuffixLabel2().Text = StringTable.StringTable.GetResourceString(895224)
        CommissionState.ProcessMode = 2
        RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(895242), GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(895254), StringTable.StringTable.GetResourceString(895266), 0, StringTable.StringTable.GetResourceString(895282))

        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(895300)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895364) & m_arr_TB & StringTable.StringTable.GetResourceString(895398)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(895410), MsgBoxStyle.Critical)
        End If

        text자료를변수로옮기기()

        If ServerRegistry.Database.GetOneValue(StringTable.StringTable.GetResourceString(895478) & GlobalState.StoreNo & StringTable.StringTable.GetResourceString(895564)) > StringTable.StringTable.GetResourceString(895570) Then
            내용변경하기()
        Else
            자료입력하기()
        End If

        li_행수 = GetDetailGrid().RowCount - 1
        li_행수2 = GetSurchargeGrid2().RowCount - 1
        If li_행수 < 0 Then

        Else
            For li_행 = 0 To li_행수
                pm_코드 = GetDetailGrid().Rows(li_행).Cells(1).Value.ToString
                GlobalState.SqlText = StringTable.StringTable.GetResourceString(895576)
                If GetDetailGrid().Rows(li_행).Cells(StringTable.StringTable.GetResourceString(895618)).Value = True Then
                    li_사용1 = 1
                Else
                    li_사용1 = 0
                End If
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895634) & li_사용1 & StringTable.StringTable.GetResourceString(895660)
                If GetSurchargeGrid2().Rows(li_행).Cells(StringTable.StringTable.GetResourceString(895674)).Value = True Then
                    li_사용2 = 1
                Else
                    li_사용2 = 0
                End If
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895690) & li_사용2 & StringTable.StringTable.GetResourceString(895716)
                GlobalState.SqlText &= StringTable.StringTable.GetResourceString(895730)
                GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(895760) & Replace(pm_코드, "'", "''") & StringTable.StringTable.GetResourceString(895790) & m_arr_TB & StringTable.StringTable.GetResourceString(895826)
                If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(895834), MsgBoxStyle.Critical)
                End If
            Next
        End If

        Dim 날자 As String = ServerRegistry.Database.GetSqlDateTime()
        RecordLoader.ExportAllRows(날자)

        상점자료읽기()
        HasPendingChanges = False

        MsgBox(StringTable.StringTable.GetResourceString(895880), MsgBoxStyle.OkOnly, StringTable.StringTable.GetResourceString(895908))
        If MethodType = 0 Or MethodType = 2 Then
            상점자료읽기()
            대리점할증내용읽기()
        Else
            상점자료읽기()
        End If
    End Sub
End Class
End Namespace

Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form


#Region " 사례-상점 "

    Public Sub 선택상점_시간할증_내용저장하기_상점()

        Dim bb As String = ""

        If GetRoundingCheckBox2().Checked = True Then
            _surchargeValues(1) = "Y"
        Else
            _surchargeValues(1) = "N"
        End If

        _surchargeValues(2) = Mid(Str(100 + GetLimitInput2().Value).Trim, 2, 2) & Mid(Str(100 + GetOffsetInput().Value).Trim, 2, 2)
        _surchargeValues(3) = Mid(Str(100 + NumericUpDown4().Value).Trim, 2, 2) & Mid(Str(100 + NumericUpDown2().Value).Trim, 2, 2)
        _surchargeValues(4) = GetSecondaryFeeInput().TextNoComma
        _surchargeValues(5) = Mid(Str(100 + GetMultiplierInput().Value).Trim, 2, 2) & Mid(Str(100 + GetStepInput().Value).Trim, 2, 2)
        _surchargeValues(6) = Mid(Str(100 + NumericUpDown3().Value).Trim, 2, 2) & Mid(Str(100 + NumericUpDown1().Value).Trim, 2, 2)
        _surchargeValues(7) = GetThresholdInput().TextNoComma
        _surchargeValues(8) = Mid(Str(100 + GetNumericUpDown34().Value).Trim, 2, 2) & Mid(Str(100 + GetNumericUpDown35().Value).Trim, 2, 2)
        _surchargeValues(9) = Mid(Str(100 + GetSurchargeRateInput().Value).Trim, 2, 2) & Mid(Str(100 + GetNumericUpDown39().Value).Trim, 2, 2)
        _surchargeValues(10) = GetNumberInput33().TextNoComma

        bb = ""

        bb = StringTable.StringTable.GetResourceString(1480838)
        bb = bb & StringTable.StringTable.GetResourceString(1480896) & _surchargeValues(1) & StringTable.StringTable.GetResourceString(1480922)
        bb = bb & StringTable.StringTable.GetResourceString(1480936) & _surchargeValues(2) & StringTable.StringTable.GetResourceString(1480960)
        bb = bb & StringTable.StringTable.GetResourceString(1480974) & _surchargeValues(3) & StringTable.StringTable.GetResourceString(1480998)
        bb = bb & StringTable.StringTable.GetResourceString(1481012) & _surchargeValues(4) & StringTable.StringTable.GetResourceString(1481036)
        bb = bb & StringTable.StringTable.GetResourceString(1481050) & _surchargeValues(5) & StringTable.StringTable.GetResourceString(1481074)
        bb = bb & StringTable.StringTable.GetResourceString(1481088) & _surchargeValues(6) & StringTable.StringTable.GetResourceString(1481112)
        bb = bb & StringTable.StringTable.GetResourceString(1481126) & _surchargeValues(7) & StringTable.StringTable.GetResourceString(1481150)
        bb = bb & StringTable.StringTable.GetResourceString(1481164) & _surchargeValues(8) & StringTable.StringTable.GetResourceString(1481188)
        bb = bb & StringTable.StringTable.GetResourceString(1481202) & _surchargeValues(9) & StringTable.StringTable.GetResourceString(1481226)
        bb = bb & StringTable.StringTable.GetResourceString(1481240) & _surchargeValues(10) & StringTable.StringTable.GetResourceString(1481264)
        bb &= StringTable.StringTable.GetResourceString(1481278)
        bb = bb & StringTable.StringTable.GetResourceString(1481322) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1481340)
        bb = bb & StringTable.StringTable.GetResourceString(1481354) & _surchargeValues(1) & _
            StringTable.StringTable.GetResourceString(1481492) & _surchargeValues(2) & _
            StringTable.StringTable.GetResourceString(1481498) & _surchargeValues(3) & _
            StringTable.StringTable.GetResourceString(1481504) & _surchargeValues(4) & _
            StringTable.StringTable.GetResourceString(1481510) & _surchargeValues(5) & _
            StringTable.StringTable.GetResourceString(1481520) & _surchargeValues(6) & _
            StringTable.StringTable.GetResourceString(1481526) & _surchargeValues(7) & _
            StringTable.StringTable.GetResourceString(1481532) & _surchargeValues(8) & _
            StringTable.StringTable.GetResourceString(1481542) & _surchargeValues(9) & _
            StringTable.StringTable.GetResourceString(1481548) & _surchargeValues(10) & _
            StringTable.StringTable.GetResourceString(1481554)
        bb = bb & StringTable.StringTable.GetResourceString(1481564) & AppGlobals.GlobalState.DatabaseName & _
            StringTable.StringTable.GetResourceString(1481604) & Replace(_selectedShopCode, "'", "''") & _
            StringTable.StringTable.GetResourceString(1481636)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(bb) <> -1 Then
        Else
            MsgBox("할증내역이 변경되지 않았습니다", MsgBoxStyle.Critical)
        End If

        상점설정_변경_PUSH(_selectedShopId)

    End Sub

#End Region

#Region "(상점)요일 할증 내용저장하기"
    Private Sub OnWeekdaySurchargeClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        선택상점_요일할증만_내용저장하기()

    End Sub

    Sub 선택상점_요일할증만_내용저장하기()

        For ss As Integer = 0 To GetSurchargeGrid().RowCount - 1

            If GetSurchargeGrid().Rows(ss).Selected Then

                _selectedShopCode = GetSurchargeGrid().Rows(ss).Cells("상호").Value.ToString().Trim
                _selectedShopId = GetSurchargeGrid().Rows(ss).Cells("상점ID").Value

                If _selectedShopCode <> "" Then

                    Call 선택상점_요일할증_내용저장하기_상점()

                End If

            End If


        Next


        Dim aa As String = ""

        aa &= StringTable.StringTable.GetResourceString(1481732)
        aa &= StringTable.StringTable.GetResourceString(1481782)
        aa &= StringTable.StringTable.GetResourceString(1481864)
        aa &= StringTable.StringTable.GetResourceString(1481890)
        aa = aa & StringTable.StringTable.GetResourceString(1481922) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1481928)
        aa &= StringTable.StringTable.GetResourceString(1481936)
        aa = aa & StringTable.StringTable.GetResourceString(1481964) & AppGlobals.GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(1482000)
        aa &= StringTable.StringTable.GetResourceString(1482008)
        aa &= StringTable.StringTable.GetResourceString(1482020)
        aa &= StringTable.StringTable.GetResourceString(1482034)
        aa &= StringTable.StringTable.GetResourceString(1482056)
        aa &= StringTable.StringTable.GetResourceString(1482066)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(aa) <> -1 Then

        Else
            MsgBox("할증내역이 변경되지 않았습니다", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim 변경전상호 As String = _selectedShopCode

        Call 상점자료읽기()

        GetSurchargeGrid().ClearSelection()

        For 변경전row = 0 To GetSurchargeGrid().RowCount - 1

            If GetSurchargeGrid().Rows(변경전row).Cells("상호").Value.ToString().Trim = 변경전상호 Then
                GetSurchargeGrid().Rows(변경전row).Selected = True
                Exit For
            End If
        Next 변경전row


        MsgBox("선택된, 거리할증 주기 설정값들이 Update 되었습니다", MsgBoxStyle.OkOnly)

    End Sub

#End Region

End Class
End Namespace

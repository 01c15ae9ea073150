Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits Form

    Public Sub 선택상점_내용저장하기()
        Dim 해당상점ID As String = ""
        Dim strSql, strSql2 As String
        Dim strSql_Reg As String
        Dim SqlStr_Loz As String
        Dim strName As String

        strSql = "" : strSql2 = "" : SqlStr_Loz = "" : strName = ""

        strSql = StringTable.StringTable.GetResourceString(1470432)
        strSql = strSql & StringTable.StringTable.GetResourceString(1470488) & AppGlobals.GlobalState.DatabaseName
        strSql = strSql & StringTable.StringTable.GetResourceString(1470528) & Me._selectedShopCode
        strSql = strSql & StringTable.StringTable.GetResourceString(1470560)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(strSql) <> -1 Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(1470568), MsgBoxStyle.Critical)
        End If

        strSql_Reg = StringTable.StringTable.GetResourceString(1470650)
        SqlStr_Loz = StringTable.StringTable.GetResourceString(1470712)
        해당상점ID = ""

        Dim strSql1 As String = ""
        Dim i As Integer

        strSql1 = ""

        For i = 1 To 45
            strSql1 = strSql1 & Me._captions(i) & StringTable.StringTable.GetResourceString(1470770)
        Next
        strSql1 = strSql1 & StringTable.StringTable.GetResourceString(1470780)

        strSql2 = ""

        For i = 1 To 45
            strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1470844) & Trim(Me._surchargeValues(i)) & StringTable.StringTable.GetResourceString(1470852)
        Next

        strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1470862) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1470870)
        strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1470882) & Me._selectedShopCode & StringTable.StringTable.GetResourceString(1470890)

        strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1470902) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1470910)
        AppGlobals.GlobalState.SqlText = SqlStr_Loz & strSql1 + strSql2
        strSql_Reg = strSql_Reg & strSql1 + strSql2

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(strSql_Reg) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(1470924), MsgBoxStyle.Critical)
                Exit Sub
            End If
            상점설정_변경_PUSH(Me._selectedShopId)

        Else
            MsgBox(StringTable.StringTable.GetResourceString(1470998), MsgBoxStyle.Critical)
        End If

    End Sub

    Public Sub 상점설정_변경_PUSH(L_해당_상점ID As Long)

        Dim objConn As SqlClient.SqlConnection
        Dim objRs As SqlClient.SqlDataReader = Nothing

        Dim strSql2 As String
        Dim strPayload As String

        objConn = New SqlClient.SqlConnection
        Dim S_해당_상점ID As String

        S_해당_상점ID = Str(L_해당_상점ID).Trim
        On Error Resume Next
        Dim t_time As String = Now
        Dim str숫자 As String

        str숫자 = Trim(Str(AppGlobals.GlobalState.AgencyId))

        Dim i As Integer = 0
        For i = 0 To 5
            If Mqtt.Bridge.MqttService.IsConnected() = True Then
                Exit For
            Else
                Threading.Thread.Sleep(1000)
            End If
        Next
        strSql2 = StringTable.StringTable.GetResourceString(1471056) & str숫자
        strPayload = StringTable.StringTable.GetResourceString(1471078) & S_해당_상점ID & StringTable.StringTable.GetResourceString(1471094) & t_time & StringTable.StringTable.GetResourceString(1471108)
        Mqtt.Bridge.MqttService.Publish(strSql2, strPayload)

        DataAccess2.ServerRegistry.Database.CloseReader(objConn, objRs)

    End Sub

    Public Sub 할증설정기록남기기()
        Dim strDate2, strSql, strSql2 As String

        strDate2 = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        AppGlobals.GlobalState.SqlText = ""
        Me._surchargeValues(0) = CStr(AppGlobals.GlobalState.AgencyId)

        strSql = StringTable.StringTable.GetResourceString(1471120)

        For i As Integer = 0 To 15
            strSql = strSql & Me._captions(i) & StringTable.StringTable.GetResourceString(1471172)
        Next
        strSql = strSql & StringTable.StringTable.GetResourceString(1471182)

        strSql2 = ""

        For i As Integer = 0 To 15
            strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1471230) & Trim(Me._surchargeValues(i)) & StringTable.StringTable.GetResourceString(1471238)
        Next

        strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1471248) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1471256)
        strSql2 = strSql2 & StringTable.StringTable.GetResourceString(1471266) & strDate2 & StringTable.StringTable.GetResourceString(1471274)
        AppGlobals.GlobalState.SqlText = strSql + strSql2

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1471282), MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub HandleSettingsNoOp(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub OnSurchargeCheckChanged(sender As System.Object, e As System.EventArgs)
        If Me.GetAgencyDefaultCheckBox().Checked = True Then
            Me.GetSettingsPanel().Enabled = False
        Else
            Me.GetSettingsPanel().Enabled = True
        End If
    End Sub

    Private Sub ReloadShopSettings(sender As System.Object, e As System.EventArgs)

        해당상점_설정자료읽어오기(1)
        상점_읽은내용을_화면에표시하기()
    End Sub

    Private Sub OnResetShopSettingClick(sender As System.Object, e As System.EventArgs)
        If MsgBox(StringTable.StringTable.GetResourceString(1471332), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        End If
        Dim strSql As String = ""


        상점_읽은내용_변수에저장()

        Me._selectedShopCode = StringTable.StringTable.GetResourceString(1471576)
        Me._selectedShopId = 0

        선택상점_내용저장하기()
        상점자료읽기()
        Me.GetSurchargeGrid().ClearSelection()

        MsgBox(StringTable.StringTable.GetResourceString(1471594))

    End Sub

    Private Sub OnSelectAllRowsClick(sender As System.Object, e As System.EventArgs)

        If Me._isChanged = False Then Me._isChanged = True Else Me._isChanged = False

        For i As Integer = 1 To Me.GetSurchargeGrid().RowCount - 1
            Me.GetSurchargeGrid().Rows(i).Selected = Me._isChanged
        Next
    End Sub

    Private Sub HandleNoOpEvent(sender As Object, e As System.EventArgs)

    End Sub


    Private Sub OnSurchargeDisplayMouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If Me.GetSurchargePercentCheckBox().Checked = True Then
            할증퍼센트_금액표시(True)
        Else
            할증퍼센트_금액표시(False)

        End If
    End Sub

    Public Sub 할증퍼센트_금액표시(B_할증적용 As Boolean)

        If B_할증적용 = True Then
            Me.GetRatePanel().Visible = True
            Me.GetValueLabel().Text = StringTable.StringTable.GetResourceString(1471624)
            Me.GetTypeLabel().Text = StringTable.StringTable.GetResourceString(1471630)
            Me.GetTargetLabel().Text = StringTable.StringTable.GetResourceString(1471636)
            Me.GetDescriptionLabel2().Text = StringTable.StringTable.GetResourceString(1471642)
            Me.GetAmountCaptionLabel().Text = StringTable.StringTable.GetResourceString(1471648)
            Me.GetPercentCaptionLabel().Text = StringTable.StringTable.GetResourceString(1471654)
            Me.GetNoteLabel3().Text = StringTable.StringTable.GetResourceString(1471660)
            Me.GetMinimumAmountLabel().Text = StringTable.StringTable.GetResourceString(1471666)
            Me.GetMaximumAmountLabel().Text = StringTable.StringTable.GetResourceString(1471672)
            Me.GetUnitLabel().Text = StringTable.StringTable.GetResourceString(1471678)
            Me.GetGridTitleLabel().Text = StringTable.StringTable.GetResourceString(1471684)

        Else
            Me.GetRatePanel().Visible = False
            Me.GetSurchargeAmountInput().Text = StringTable.StringTable.GetResourceString(1471690)
            Me.GetValueLabel().Text = StringTable.StringTable.GetResourceString(1471696)
            Me.GetTypeLabel().Text = StringTable.StringTable.GetResourceString(1471702)
            Me.GetTargetLabel().Text = StringTable.StringTable.GetResourceString(1471708)
            Me.GetDescriptionLabel2().Text = StringTable.StringTable.GetResourceString(1471714)
            Me.GetAmountCaptionLabel().Text = StringTable.StringTable.GetResourceString(1471720)
            Me.GetPercentCaptionLabel().Text = StringTable.StringTable.GetResourceString(1471726)
            Me.GetNoteLabel3().Text = StringTable.StringTable.GetResourceString(1471732)
            Me.GetMinimumAmountLabel().Text = StringTable.StringTable.GetResourceString(1471738)
            Me.GetMaximumAmountLabel().Text = StringTable.StringTable.GetResourceString(1471744)
            Me.GetUnitLabel().Text = StringTable.StringTable.GetResourceString(1471750)
            Me.GetGridTitleLabel().Text = StringTable.StringTable.GetResourceString(1471756)

        End If

    End Sub

    Public Sub 상점자료읽기()
        On Error Resume Next
        Dim strSql01, strSql02 As String
        Dim bHasRows As Boolean

        Dim strSql0 As String = StringTable.StringTable.GetResourceString(1471762)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1471930)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1472154)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1472370)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1472588)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1472830)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1473068)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1473306)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1473544)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1473780)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474016)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474254)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474328)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474594)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474728)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474802)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1474880)
        strSql0 = strSql0 & StringTable.StringTable.GetResourceString(1475012)

        strSql02 = ""
        strSql02 = strSql0 & StringTable.StringTable.GetResourceString(1475034)
        strSql02 = strSql02 & StringTable.StringTable.GetResourceString(1475074)
        strSql02 = strSql02 & StringTable.StringTable.GetResourceString(1475134) & Me._agencyCode & StringTable.StringTable.GetResourceString(1475206)
        strSql02 = strSql02 & StringTable.StringTable.GetResourceString(1475216) & Me._agencyCode & StringTable.StringTable.GetResourceString(1475252)
        strSql02 = strSql02 & StringTable.StringTable.GetResourceString(1475346)


        strSql01 = ""
        strSql01 = strSql0 & StringTable.StringTable.GetResourceString(1475382)
        strSql01 = strSql01 & StringTable.StringTable.GetResourceString(1475422)
        strSql01 = strSql01 & StringTable.StringTable.GetResourceString(1475484)
        strSql01 = strSql01 & StringTable.StringTable.GetResourceString(1475534) & Me._agencyCode & StringTable.StringTable.GetResourceString(1475568)
        strSql01 = strSql01 & StringTable.StringTable.GetResourceString(1475730)

        If DataAccess2.ServerRegistry.Database.GetDatatable(strSql01, Me._settingsAdapter, Me._settingsTable) = False Then
        End If
        Me.GetAgencyDefaultGrid().DataSource = Me._settingsTable
        bHasRows = True
        If Me.GetAgencyDefaultGrid().RowCount = 0 Then bHasRows = False

        If DataAccess2.ServerRegistry.Database.GetDatatable(strSql02, Me._agencyDataAdapter, Me._agencyDataTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1475762))
            Exit Sub
        End If
        Me.GetSurchargeSourceGrid().DataSource = Me._agencyDataTable
        상점읽기("")
        Dim strSql_Loz As String
        Dim cbMode As ComboBox = Me.GetStoreGroupComboBox()
        App.Configuration.RecordLoader.PopulateComboWithOptions(cbMode)
        Me.SetStoreGroupComboBox(cbMode)
        Call 대리점기본설정_읽어오기()
        Me.Show()

        If bHasRows = False Then
            strSql_Loz = ""
            상점_읽은내용_변수에저장()
            Me._selectedShopCode = StringTable.StringTable.GetResourceString(1475800)
            Me._selectedShopId = 0
            선택상점_내용저장하기()
            상점자료읽기()
            Me.GetSurchargeGrid().ClearSelection()
        End If
    End Sub

    Public Sub 대리점기본설정_읽어오기()
        Dim strSql As String
        strSql = ""

        On Error Resume Next

        strSql = StringTable.StringTable.GetResourceString(1475818)
        strSql = strSql & StringTable.StringTable.GetResourceString(1475942)
        strSql = strSql & StringTable.StringTable.GetResourceString(1476154)
        strSql = strSql & StringTable.StringTable.GetResourceString(1476358)
        strSql = strSql & StringTable.StringTable.GetResourceString(1476564)
        strSql = strSql & StringTable.StringTable.GetResourceString(1476794)
        strSql = strSql & StringTable.StringTable.GetResourceString(1477020)
        strSql = strSql & StringTable.StringTable.GetResourceString(1477246)
        strSql = strSql & StringTable.StringTable.GetResourceString(1477472)
        strSql = strSql & StringTable.StringTable.GetResourceString(1477696)
        strSql = strSql & StringTable.StringTable.GetResourceString(1477920)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478146)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478216)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478466)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478592)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478662)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478736)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478860)
        strSql = strSql & StringTable.StringTable.GetResourceString(1478886)

        strSql = strSql & StringTable.StringTable.GetResourceString(1478932) & Me._agencyCode & StringTable.StringTable.GetResourceString(1478962)
        If DataAccess2.ServerRegistry.Database.GetDatatable(strSql, Me._agencyAdapter, Me._agencyTable) = False Then
        End If

        Me.GetAgencyDefaultSettingsGrid().DataSource = Me._agencyTable

        If Me.GetAgencyDefaultSettingsGrid().RowCount > 0 Then
            For ix = 0 To Me.GetSurchargeGrid().ColumnCount - 1
                Me.GetSurchargeGrid().Rows(0).Cells(ix).Value = Me.GetAgencyDefaultSettingsGrid().Rows(0).Cells(ix).Value
            Next
        End If

    End Sub
End Class
End Namespace

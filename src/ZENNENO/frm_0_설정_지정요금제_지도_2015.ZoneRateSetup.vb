Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits Form

    Private _editingRateId As Long
    Private _deleteId As Long
    Private _currentColumnIndex As Integer

    Private Sub SaveGridRatesToDatabase(sender As Object, e As EventArgs) Handles cancelButton2.Click
        Dim n_max_rows As Integer

        Dim tempCPOINT As Long

        n_max_rows = GetChargeGrid().RowCount - 2

        Dim i_r As Integer

        tempCPOINT = 0
        For i_r = 0 To n_max_rows

            If GetChargeGrid().Rows(i_r).Cells(0).Value.ToString.Trim = "" Then
                '빈 레코드이므로 패스
                GoTo PASS1
            End If

            tempCPOINT = CLng(GetChargeGrid().Rows(i_r).Cells(2).Value)

            If tempCPOINT = 0 Then
                AppGlobals.GlobalState.SqlQuery = ""
                AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(949488)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949592)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949618) &
                                                   _cachedRate &
                                                   StringTable.StringTable.GetResourceString(949624)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949634) &
                                                   AppGlobals.GlobalState.SlipDate &
                                                   StringTable.StringTable.GetResourceString(949640)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949650) &
                                                   AppGlobals.GlobalState.DatabaseName &
                                                   StringTable.StringTable.GetResourceString(949656)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949666) &
                                                   GetChargeGrid().Rows(i_r).Cells(0).Value.ToString.Trim.Replace("'", "''") &
                                                   StringTable.StringTable.GetResourceString(949672)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949682) &
                                                   Convert.ToString(GetChargeGrid().Rows(i_r).Cells(1).Value).Replace("'", "''") &
                                                   StringTable.StringTable.GetResourceString(949688)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949696)

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(949702), vbCritical)
                End If
            Else
                AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(949774)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949822) &
                                                   GetChargeGrid().Rows(i_r).Cells(0).Value.ToString.Trim.Replace("'", "''") &
                                                   StringTable.StringTable.GetResourceString(949838)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949846) &
                                                   Convert.ToString(GetChargeGrid().Rows(i_r).Cells(1).Value).Replace("'", "''") &
                                                   StringTable.StringTable.GetResourceString(949862)
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(949870) &
                                                   tempCPOINT &
                                                   StringTable.StringTable.GetResourceString(949904)

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(949912), vbCritical)
                End If
            End If

PASS1:
        Next

        동별요금표테이블읽어오기201505()
        GetChargeGrid().ClearSelection()

    End Sub

    Public Sub 설정하기()
        Dim i As Integer
        Dim rowCount As Object

        On Error GoTo SettingsError

        Dim sqlText As String = ""
        Dim companyCodeText As String
        Dim tempCode As String
        Dim tempCDateTime As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

        rowCount = GetPageGrid().RowCount
        If rowCount < 1 Then Exit Sub

        GetFooterPanel().Visible = True
        Application.DoEvents()

        Dim temp_menu As String
        Dim temp_menu_Focus As String

        For i = 0 To rowCount - 1

            If GetPageGrid().Rows(i).Selected = True Then

                tempCode = GetPageGrid().Rows(i).Cells(0).Value.ToString
                _pageStartRow = CLng(GetPageGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(949984)).Value)

                On Error GoTo SettingsError

                Dim clickButton As Integer = 2
                clickButton = 2

                If _currentAddressCode <> tempCode Then

                    sqlText = ""
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(949994) & tempCode &
                              StringTable.StringTable.GetResourceString(950068) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950100)
                    sqlText &= StringTable.StringTable.GetResourceString(950112)
                    sqlText &= StringTable.StringTable.GetResourceString(950162)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950256) & _pageStartRow &
                              StringTable.StringTable.GetResourceString(950276) & tempCode &
                              StringTable.StringTable.GetResourceString(950286) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950298) & clickButton &
                              StringTable.StringTable.GetResourceString(950358)
                    sqlText &= StringTable.StringTable.GetResourceString(950366)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950430) & _currentAddressCode &
                              StringTable.StringTable.GetResourceString(950458) & clickButton &
                              StringTable.StringTable.GetResourceString(950492)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950500) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950530)

                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(sqlText) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(950978), vbOKOnly)
                        Continue For
                    End If

                    sqlText = ""
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950538) & tempCode &
                              StringTable.StringTable.GetResourceString(950612) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950644)
                    sqlText &= StringTable.StringTable.GetResourceString(950658)
                    sqlText &= StringTable.StringTable.GetResourceString(950706)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950770) & _pageStartRow &
                              StringTable.StringTable.GetResourceString(950790) & tempCode &
                              StringTable.StringTable.GetResourceString(950802) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950816)
                    sqlText &= StringTable.StringTable.GetResourceString(950844)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(950908) & _currentAddressCode &
                              StringTable.StringTable.GetResourceString(950936) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(950970)

                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(sqlText) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(950978), vbOKOnly)
                    End If

                    sqlText = ""
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(951002) & tempCode &
                              StringTable.StringTable.GetResourceString(951078) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(951106)
                    sqlText &= StringTable.StringTable.GetResourceString(951118)
                    sqlText &= StringTable.StringTable.GetResourceString(951166)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(951274) & tempCode &
                              StringTable.StringTable.GetResourceString(951296) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(951330)
                    sqlText &= StringTable.StringTable.GetResourceString(951398)
                    sqlText = sqlText &
                              StringTable.StringTable.GetResourceString(951462) & _currentAddressCode &
                              StringTable.StringTable.GetResourceString(951492) & AppGlobals.GlobalState.DatabaseName &
                              StringTable.StringTable.GetResourceString(951522)

                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(sqlText) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(951530), vbOKOnly)
                    End If

                End If

            End If

            System.Windows.Forms.Application.DoEvents()

        Next

        GetFooterPanel().Visible = False

        companyCodeText = Trim(Str(AppGlobals.GlobalState.CompanyCode))
        If AppGlobals.GlobalState.CompanyCode <> 0 Then
            '보낼 메시지제목 정하기
            temp_menu = StringTable.StringTable.GetResourceString(951554) & companyCodeText

            '보낼 메시지 정하기
            temp_menu_Focus = StringTable.StringTable.GetResourceString(951576) & companyCodeText &
                              StringTable.StringTable.GetResourceString(951596) & tempCDateTime &
                              StringTable.StringTable.GetResourceString(951608)

            Mqtt.Bridge.MqttService.Publish(temp_menu, temp_menu_Focus)
        End If

        Exit Sub

SettingsError:
        GetFooterPanel().Visible = False
        MsgBox(Err.Description, vbCritical)

    End Sub

    Private Function TryComputeCenter(ByVal arg_zicode As String, ByRef ref_X As String, ByRef ref_Y As String) As Boolean

        Dim valueX, maxX, minX, valueY, maxY, minY As Double
        Dim textX As String
        Dim textY As String

        ref_X = ""
        ref_Y = ""

        minX = 0
        maxX = 0
        minY = 0
        maxY = 0

        For i As Integer = 1 To 100000
            textX = CStr(ScriptTools.Helpers.ExtractBetween(arg_zicode, StringTable.StringTable.GetResourceString(951620) & i))
            textY = CStr(ScriptTools.Helpers.ExtractBetween(arg_zicode, StringTable.StringTable.GetResourceString(951630) & i))

            If textX.Equals("") Then
                Exit For
            End If

            valueX = ParseDouble(CStr(ScriptTools.Helpers.ParseCoordinateText(textX)))
            valueY = ParseDouble(CStr(ScriptTools.Helpers.ParseCoordinateText(textY)))

            If valueX < minX Or minX = 0 Then
                minX = valueX
            End If

            If maxX < valueX Or maxX = 0 Then
                maxX = valueX
            End If

            If valueY < minY Or minY = 0 Then
                minY = valueY
            End If

            If maxY < valueY Or maxY = 0 Then
                maxY = valueY
            End If
        Next

        ref_X = CStr(ScriptTools.Helpers.ShortenAroundMarker((maxX + minX) / 2))
        ref_Y = CStr(ScriptTools.Helpers.ShortenAroundMarker((maxY + minY) / 2))

        If (maxX + minX) < 1 Then
            Return False
        End If
        Return True

    End Function

    Public Sub 선택한구역으로_중점을_이동하기()

        If TryComputeCenter(_coordinateSource, _centerX, _centerY) = False Then Exit Sub

        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), _centerX, _centerY)
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), _centerX, _centerY)

    End Sub

    Private Sub DeleteSelectedRegions(sender As Object, e As EventArgs)
        Dim i As Integer
        Dim sqlHead As String

        On Error GoTo DeleteError

        For i = 0 To GetAgencyGrid().RowCount - 1
            If GetAgencyGrid().Rows(i).Selected = True Then
                _editingRateId = 0
                _editingRateId = CLng(GetAgencyGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(951640)).Value)

                If _editingRateId <> 0 Then
                    _deleteId = _editingRateId
                    AppGlobals.GlobalState.SqlQuery = ""
                    sqlHead = StringTable.StringTable.GetResourceString(951654)
                    AppGlobals.GlobalState.SqlQuery = sqlHead & StringTable.StringTable.GetResourceString(951704) & _deleteId
                    If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then

                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(951738), vbCritical)
                    End If

                End If

            End If

        Next

        업체별지역읽기()
        _editingRateId = 0

        Exit Sub

DeleteError:
        MsgBox(Err.Description, vbCritical)
        Resume Next

    End Sub

    Private Sub ResetSelectionOnClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _currentRowIndex = -1
        _currentColumnIndex = -1
    End Sub

End Class
End Namespace

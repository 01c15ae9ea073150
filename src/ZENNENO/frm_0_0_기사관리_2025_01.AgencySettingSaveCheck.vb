Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Private _intValue83 As Integer

    Public Sub 대리점_기사설정_변경저장확인()
        Dim msg As String = ""

        Dim 확인변수 As Boolean = False

        Dim update As String = ""
        Dim sql As String = ""

        If BulkMode <> _intValue70 Then
            확인변수 = True
        End If

        If _editedRank <> _intValue71 Then
            확인변수 = True
            sql &= update & StringTable.StringTable.GetResourceString(377852) & _editedRank & StringTable.StringTable.GetResourceString(377876)
            msg = StringTable.StringTable.GetResourceString(377884) & _intValue71 & StringTable.StringTable.GetResourceString(377900) & _editedRank & StringTable.StringTable.GetResourceString(377906)
            update = StringTable.StringTable.GetResourceString(377916)
        End If

        If _editedRegion <> _intValue72 Then
            AppGlobals.GlobalState.multiplier = _editedRegion
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(377926) & _editedRegion & StringTable.StringTable.GetResourceString(377958)
            msg &= StringTable.StringTable.GetResourceString(377966) & _intValue72 & StringTable.StringTable.GetResourceString(377990) & _editedRegion & StringTable.StringTable.GetResourceString(377996)
            update = StringTable.StringTable.GetResourceString(378006)

        End If

        If _editedBranch <> _intValue73 Then
            확인변수 = True
            AppGlobals.GlobalState.branchCode = _editedBranch

            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378016) & _editedBranch & StringTable.StringTable.GetResourceString(378044)
            msg &= StringTable.StringTable.GetResourceString(378052) & _intValue73 & StringTable.StringTable.GetResourceString(378072) & _editedBranch & StringTable.StringTable.GetResourceString(378078)
            update = StringTable.StringTable.GetResourceString(378088)

        End If

        If _dispatchRejectState <> _intValue78 Then
            AppGlobals.GlobalState.dispatchRejectState = _dispatchRejectState
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378098) & _dispatchRejectState & StringTable.StringTable.GetResourceString(378294)
            msg &= StringTable.StringTable.GetResourceString(378318) & _intValue78 & StringTable.StringTable.GetResourceString(378334) & _dispatchRejectState & StringTable.StringTable.GetResourceString(378340)
            update = StringTable.StringTable.GetResourceString(378350)
        End If

        If _editedLevel <> _intValue79 Then
            확인변수 = True
            AppGlobals.GlobalState.hideBalloons = _editedLevel
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378360) & _editedLevel & StringTable.StringTable.GetResourceString(378390)
            msg &= StringTable.StringTable.GetResourceString(378398) & _intValue79 & StringTable.StringTable.GetResourceString(378420) & _editedLevel & StringTable.StringTable.GetResourceString(378426)
            update = StringTable.StringTable.GetResourceString(378436)

        End If


        If _distanceLimitState <> _intValue80 Or Fix(GetNumberInput1().TextNoComma) <> _articleGroupIndex Then
            확인변수 = True
            If _distanceLimitState > 0 Then
                _distanceLimitState = CInt(Fix(GetNumberInput1().TextNoComma))
                AppGlobals.GlobalState.distanceLimit = CInt(Fix(GetNumberInput1().TextNoComma))
            End If
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378446) & _distanceLimitState & StringTable.StringTable.GetResourceString(378478)
            msg &= StringTable.StringTable.GetResourceString(378486) & _intValue80 & StringTable.StringTable.GetResourceString(378510) & _distanceLimitState & StringTable.StringTable.GetResourceString(378516)
            update = StringTable.StringTable.GetResourceString(378526)

        End If

        If _articleFilterIndex <> _contractGroupIndex Then
            확인변수 = True
            AppGlobals.GlobalState.articleFilterIndex = _articleFilterIndex
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378536) & _articleFilterIndex & StringTable.StringTable.GetResourceString(378562)
            msg &= StringTable.StringTable.GetResourceString(378570) & _contractGroupIndex & StringTable.StringTable.GetResourceString(378588) & _articleFilterIndex & StringTable.StringTable.GetResourceString(378594)
            update = StringTable.StringTable.GetResourceString(378604)

        End If

        If IsNightMode <> _intValue83 Then
            확인변수 = True
            AppGlobals.GlobalState.nightMode = IsNightMode
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378614) & IsNightMode & StringTable.StringTable.GetResourceString(378638)
            msg &= StringTable.StringTable.GetResourceString(378646) & _intValue83 & StringTable.StringTable.GetResourceString(378664) & IsNightMode & StringTable.StringTable.GetResourceString(378670)
            update = StringTable.StringTable.GetResourceString(378680)

        End If

        If IsWeekendMode <> _intValue84 Then
            확인변수 = True
            AppGlobals.GlobalState.weekendMode = IsWeekendMode
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378690) & IsWeekendMode & StringTable.StringTable.GetResourceString(378714)
            msg &= StringTable.StringTable.GetResourceString(378722) & _intValue84 & StringTable.StringTable.GetResourceString(378740) & IsWeekendMode & StringTable.StringTable.GetResourceString(378746)
            update = StringTable.StringTable.GetResourceString(378756)

        End If

        If _editedStartDay <> _articleSortIndex Or _editedEndDay <> _contractSortIndex Then
            확인변수 = True
            AppGlobals.GlobalState.startDay = _editedStartDay
            AppGlobals.GlobalState.endDay = _editedEndDay
            확인변수 = True

            sql &= update & StringTable.StringTable.GetResourceString(378766) & _editedStartDay & StringTable.StringTable.GetResourceString(378794) & _editedEndDay & StringTable.StringTable.GetResourceString(378826)
            msg &= StringTable.StringTable.GetResourceString(378834) & _articleSortIndex & StringTable.StringTable.GetResourceString(378854) & _editedStartDay & StringTable.StringTable.GetResourceString(378860)
            msg &= StringTable.StringTable.GetResourceString(378870) & _contractSortIndex & StringTable.StringTable.GetResourceString(378886) & _editedEndDay & StringTable.StringTable.GetResourceString(378892)
            update = StringTable.StringTable.GetResourceString(378902)


        End If

        If _editedOvertime <> _billingSortIndex Or _editedNightShift <> _intValue77 Then
            확인변수 = True
            AppGlobals.GlobalState.overtime = _editedOvertime
            AppGlobals.GlobalState.nightShift = _editedNightShift

            sql &= update & StringTable.StringTable.GetResourceString(378912) & _editedOvertime & StringTable.StringTable.GetResourceString(378946) & _editedNightShift & StringTable.StringTable.GetResourceString(378984)
            msg &= StringTable.StringTable.GetResourceString(378992) & _billingSortIndex & StringTable.StringTable.GetResourceString(379018) & _editedOvertime & StringTable.StringTable.GetResourceString(379024)
            msg &= StringTable.StringTable.GetResourceString(379034) & _intValue77 & StringTable.StringTable.GetResourceString(379056) & _editedNightShift & StringTable.StringTable.GetResourceString(379062)
            update = StringTable.StringTable.GetResourceString(379072)

        End If

        If 확인변수 And sql.Trim <> "" Then
            Dim exc As String = StringTable.StringTable.GetResourceString(379082) & sql
            exc &= StringTable.StringTable.GetResourceString(379124) & _driverCode & StringTable.StringTable.GetResourceString(379160)

            DataAccess2.ServerRegistry.Server01.ExecuteSQL(exc)

            Dim tableName As String = StringTable.StringTable.GetResourceString(379170)
            Dim keyColumn As String = StringTable.StringTable.GetResourceString(379188)
            Dim keyValue As String = StringTable.StringTable.GetResourceString(379200)
            Dim category As String = StringTable.StringTable.GetResourceString(379212)
            Dim logId As Long = 0
            Dim resultText As String = StringTable.StringTable.GetResourceString(379224)
            App.Configuration.RecordLoader.InsertLogEntryWithPrefix(tableName, keyColumn, keyValue, category, logId, resultText, msg)

            AppGlobals.GlobalState.queryText = AppGlobals.GlobalState.queryText & StringTable.StringTable.GetResourceString(379242) & _driverCode & StringTable.StringTable.GetResourceString(379330)

            Dim r As String = DataAccess2.ServerRegistry.Server01.GetOneValue(AppGlobals.GlobalState.queryText)

            Dim cnt As Integer
            For cnt = 0 To 5
                If Mqtt.Bridge.MqttService.IsConnected() Then
                    Exit For
                End If
                System.Threading.Thread.Sleep(1000)
            Next

            Dim days2 As String = Format(Now(), "yyyy-MM-dd▦HH:mm:ss")

            Dim msg2 As String = "★ONE 직원정보변경: " & r
            Dim msg_make As String = "★ONE 직원정보변경: " & r & "(" & days2 & ")"
            Mqtt.Bridge.MqttService.Publish(msg2, msg_make)
            msg_make = StringTable.StringTable.GetResourceString(379448) & r & StringTable.StringTable.GetResourceString(379474) & days2 & StringTable.StringTable.GetResourceString(379498)
            Mqtt.Bridge.MqttService.Publish(msg2, msg_make)
        End If

    End Sub

    Private Sub GridCellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub
    Private Sub OnAddClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AllSelected = True
        기사_전체기사선택20160328()
        기사_입력항목을clear하기()

    End Sub
    Private Sub OnOpenFolderClick(ByVal sender As Object, ByVal e As System.EventArgs)
        App.Configuration.RecordLoader.SaveGridToFolder(ResultsGrid, My.Application.Info.DirectoryPath & "\파일저장", True)

    End Sub
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        기사_자료저장하기_2017()



    End Sub
    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        _flag11 = True

        If CellValueCopies(12) = "13" Then
            If CellValueCopies(10) <> "" Then
                Dim nn As Integer = CellValueCopies(10).IndexOf("확정일: ")
                If nn >= 0 Then
                    Dim 확정일 As Date = Mid(CellValueCopies(10), nn + 6, 10)
                    Dim 오늘 As Date = Format(Now, "yyyy-MM-dd")
                    Dim n As Integer = DateDiff(DateInterval.Day, 확정일, 오늘, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
                    If n <= 90 Then
                    Else
                        MsgBox("기사 계약해지 후 90일이 지나면 계약해지의 번복은 불가능합니다.", MsgBoxStyle.Critical)
                        _flag11 = False
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("계약해지 날짜의 입력은 되어있어야 하며, 계약해지 사유도 입력하여야 합니다.", MsgBoxStyle.Critical)
                _flag11 = False
                Exit Sub
            End If

            CellValueCopies(12) = "1"
        Else
            MsgBox("계약해지 번복은 기사가 계약해지 상태일때만 가능합니다." & vbCrLf & "종료 후 다시 시작 요망".ToString, MsgBoxStyle.Critical)
            BulkMode = 1
            기사_자료저장하기_2017()
            _flag11 = False

            Exit Sub
        End If

        If WithdrawalFee = 0 Then
            기사_해당기사_삭제하기()
        Else
            MsgBox("압력형식에 문제가 있습니다.", MsgBoxStyle.Critical)
        End If

        _flag11 = False
    End Sub
    Private Sub OnLoadHandler(ByVal sender As Object, ByVal e As System.EventArgs)



    End Sub

End Class
End Namespace

' Saves rider settings on LGT_MEM_RIDER_INFO from this form. Checkbox handlers confirm a change
' with a Yes/No box, set the matching AppGlobals.GlobalState flag and, on Yes, call a save method
' with 1 or 0. Each save method builds an UPDATE whose WHERE scope depends on GetActiveCheck and
' ReportBuilder.FailedCount, runs it on Server01, and stops if ExecuteSQL returns -1. After a
' successful update it writes a log entry through RecordLoader, then either publishes a SELECT for
' the changed column over MQTT or calls a separate push method. Three save methods build their
' statement in the shared GlobalState.SqlText.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes 1 to 근무_콜과거순서로만보기 only when the argument is exactly 1; any other value, such as 2 or
    ''' -1, writes 0.
    ''' </summary>
    Public Sub 기사_콜과거순서로만보기(ByVal I_배달기사_콜과거순서로만보기 As Integer)
        ' The statement is assembled in the shared GlobalState.SqlText, so it replaces whatever
        ' was there and stays readable after this method returns.
        AppGlobals.GlobalState.SqlText = "UPDATE LGT_MEM_RIDER_INFO SET "
        Dim 변경내용 As String
        If I_배달기사_콜과거순서로만보기 = 1 Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "    근무_콜과거순서로만보기 = 1"
            변경내용 = "배달기사 콜과거순서로만보기 변경"
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "     근무_콜과거순서로만보기 = 0"
            변경내용 = "배달기사 콜과거순서로만보기 변경 취소"

        End If
        ' t is filled only when GetActiveCheck is checked; otherwise the log call receives an
        ' empty string.
        Dim t As String = ""
        If GetActiveCheck.Checked = True Then
            ' With FailedCount = 1 the row is matched on ID equal to ItemName; any other count
            ' uses DatabaseName. For example, an ItemName of a'b becomes WHERE ID = 'a''b',
            ' because Replace doubles each single quote.
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(App.DataAccess.ReportBuilder.ItemName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_콜과거순서로만보기
            Else

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_콜과거순서로만보기
            End If
        Else
            ' With GetActiveCheck unchecked, the update always targets the row whose ID equals
            ' DatabaseName.
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE   ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
        End If


        ' When ExecuteSQL returns -1, logging and broadcasting are skipped.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            Exit Sub
        End If

        ' Reached only after a successful update. The new value goes in as the fifth argument, and
        ' t as the last.
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix("근무_콜과거순서로만보기", 변경내용, "LGT_MEM_RIDER_INFO", AppGlobals.GlobalState.DatabaseName, I_배달기사_콜과거순서로만보기, "", t)
        ' The timestamp is formatted as text so it can be embedded in the comma-separated payload
        ' below.
        Dim o_join As String = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim o_user_ID As Long = AppGlobals.GlobalState.UserTableIndex
        Dim 구문 As String = ""
        Dim 회사코드 As String = ""

        구문 = "SELECT 근무_콜과거순서로만보기  FROM  LGT_MEM_RIDER_INFO where Table_Index = " & o_user_ID
        회사코드 = "1" & "," & o_user_ID & "," & o_join & "," _
                  & ""

        ' Publishes the query and payload together, so receivers can read the changed column for
        ' that table index.
        Mqtt.Bridge.MqttService.PublishQuery(구문, 회사코드)

    End Sub

    ''' <summary>
    ''' The body is empty, so raising this handler has no effect.
    ''' </summary>
    Private Sub NoOpHandlerOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerTwo3(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' The handler acts on the checkbox state after the click: checked asks to allow, unchecked
    ''' asks to forbid. Yes saves through 기사_배차거부혀용여부. No restores the previous checkbox state and
    ''' RiderCallRejectSetting without touching the database.
    ''' </summary>
    Private Sub ToggleRejectAssignment(sender As Object, e As EventArgs)
        If Me.GetActiveCheckBox6.Checked = True Then
            If MsgBox("기사님이 배차 거부 또는 배차 취소 하실 수 있게 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetActiveCheckBox6.Checked = True
                ' The global flag is set before the save call, so it already holds the new value
                ' when the save method passes it to the log.
                AppGlobals.GlobalState.RiderCallRejectSetting = 1
                기사_배차거부혀용여부(1)

            Else
                GetActiveCheckBox6.Checked = False
                AppGlobals.GlobalState.RiderCallRejectSetting = 0

            End If
        Else
            If MsgBox("기사님이 배차 거부 또는 배차 취소 할수 없게 설정 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetActiveCheckBox6.Checked = False
                AppGlobals.GlobalState.RiderCallRejectSetting = 0
                기사_배차거부혀용여부(0)

            Else
                GetActiveCheckBox6.Checked = True
                AppGlobals.GlobalState.RiderCallRejectSetting = 1

            End If
        End If
    End Sub


    '기사_배차거부혀용여부
    Public Sub 기사_배차거부혀용여부(ByVal I_허용여부 As Integer)
        ' This method builds its statement in a local variable rather than SqlText. Its WHERE
        ' starts with 퇴사여부 = 0, so each scope is appended with and.
        Dim 전송구문 As String = ""
        전송구문 = "UPDATE LGT_MEM_RIDER_INFO SET  "
        전송구문 = 전송구문 & "    기사콜거부  = " & I_허용여부 & " WHERE 퇴사여부 = 0  "
        Dim 회사코드 As String = ""

        ' Checked with FailedCount = 1 updates every non-retired row whose 회사코드 equals ItemName.
        ' Every other case updates only the row whose ID equals DatabaseName.
        If GetActiveCheck.Checked = True Then
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                전송구문 = 전송구문 & " and   회사코드 =  '" & Replace(App.DataAccess.ReportBuilder.ItemName, "'", "''") & "' "
                회사코드 = "회사코드 = '" & App.DataAccess.ReportBuilder.ItemName & "' and " & I_허용여부

            Else
                전송구문 = 전송구문 & " and   ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
                회사코드 = "회사코드 = '" & App.DataAccess.ReportBuilder.ItemName & "' and " & I_허용여부
            End If
        Else
            전송구문 = 전송구문 & " and   ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "
        End If
        ' A result of -1 ends the method before logging and publishing.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(전송구문) <> -1 Then
        Else
            Exit Sub
        End If

        ' The fifth argument comes from RiderCallRejectSetting rather than I_허용여부. The two match
        ' when the call comes from ToggleRejectAssignment, which sets the flag first.
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix("기사콜거부", I_허용여부, "LGT_MEM_RIDER_INFO", AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.RiderCallRejectSetting, "", 회사코드)
        Dim o_join As String = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim o_user_ID As Long = AppGlobals.GlobalState.UserTableIndex
        Dim 구문 As String = ""
        Dim 회사코드_s As String = ""

        구문 = "SELECT 기사콜거부  FROM  LGT_MEM_RIDER_INFO where Table_Index = " & o_user_ID
        회사코드_s = "1" & "," & o_user_ID & "," & o_join & "," _
                  & ""

        ' The payload has the same shape as in the other methods: 1, the table index, the
        ' timestamp and a trailing comma.
        Mqtt.Bridge.MqttService.PublishQuery(구문, 회사코드_s)

    End Sub


    Private Sub NoOpHandlerThree(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Follows the same confirm, set-flag-then-save pattern for ForcedPickupSetting. A No answer
    ''' reverts both the checkbox and the flag.
    ''' </summary>
    Private Sub ToggleForcedPickup(sender As Object, e As EventArgs)
        If Me.GetApprovedCheckBox.Checked = True Then
            If MsgBox("기사님이 배달 건의 픽업을 강제 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetApprovedCheckBox.Checked = True
                AppGlobals.GlobalState.ForcedPickupSetting = 1
                기사_픽업강제여부_저장하기(1)

            Else
                GetApprovedCheckBox.Checked = False
                AppGlobals.GlobalState.ForcedPickupSetting = 0

            End If
        Else
            If MsgBox("기사님이 배달 건의 픽업을  강제 하지 않으시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetApprovedCheckBox.Checked = False
                AppGlobals.GlobalState.ForcedPickupSetting = 0
                기사_픽업강제여부_저장하기(0)

            Else
                GetApprovedCheckBox.Checked = True
                AppGlobals.GlobalState.ForcedPickupSetting = 1

            End If
        End If
    End Sub
    ''' <summary>
    ''' Any argument other than 1 stores 0 in 기사_픽업강제여부.
    ''' </summary>
    Public Sub 기사_픽업강제여부_저장하기(ByVal I_배달기사_픽업강제여부 As Integer)
        AppGlobals.GlobalState.SqlText = "UPDATE LGT_MEM_RIDER_INFO SET "
        Dim 변경내용 As String
        If I_배달기사_픽업강제여부 = 1 Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "    기사_픽업강제여부 = 1"

            변경내용 = "배달기사 픽업을 강제로 지정"
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "     기사_픽업강제여부 = 0"
            변경내용 = "배달기사 픽업을 강제로 지정 취소"

        End If
        Dim t As String = ""
        ' Uses the same three-way scoping as the first method: ItemName as ID, DatabaseName as ID,
        ' or DatabaseName with t left empty.
        If GetActiveCheck.Checked = True Then
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(App.DataAccess.ReportBuilder.ItemName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_픽업강제여부
            Else

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_픽업강제여부
            End If
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE   ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
        End If

        ' When ExecuteSQL returns -1, both the log entry and the push are skipped.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            Exit Sub
        End If

        ' Logs 0 as the fifth argument whatever the new value is. It then calls 기사_픽업강제여부_PUSH
        ' with the value instead of publishing a SELECT here.
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix("기사_픽업강제여부", 변경내용, "LGT_MEM_RIDER_INFO", AppGlobals.GlobalState.DatabaseName, 0, "", t)
        기사_픽업강제여부_PUSH(I_배달기사_픽업강제여부)

    End Sub

    Private Sub NoOpHandlerFour(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Same pattern for SmsReceiveSetting. Only a Yes answer reaches 기사_메세지전송허용여부.
    ''' </summary>
    Private Sub ToggleMessageSending(sender As Object, e As EventArgs)
        If Me.CheckBoxSix.Checked = True Then
            If MsgBox("기사님의 폰에 도착완료문자를 허용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxSix.Checked = True
                AppGlobals.GlobalState.SmsReceiveSetting = 1
                기사_메세지전송허용여부(1)

            Else
                CheckBoxSix.Checked = False
                AppGlobals.GlobalState.SmsReceiveSetting = 0

            End If
        Else
            If MsgBox("기사님의 폰에 도착완료문자를 허용하지 않으시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxSix.Checked = False
                AppGlobals.GlobalState.SmsReceiveSetting = 0
                기사_메세지전송허용여부(0)

            Else
                CheckBoxSix.Checked = True
                AppGlobals.GlobalState.SmsReceiveSetting = 1

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes 1 to 문자수신허용여부 only for an argument of exactly 1; every other value writes 0.
    ''' </summary>
    Public Sub 기사_메세지전송허용여부(ByVal I_배달기사_메세지전송허용여부 As Integer)

        AppGlobals.GlobalState.SqlText = "UPDATE LGT_MEM_RIDER_INFO SET "
        Dim 변경내용 As String
        If I_배달기사_메세지전송허용여부 = 1 Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "    문자수신허용여부 = 1"
            변경내용 = "배달기사 문자수신허용 변경"
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "     문자수신허용여부 = 0"
            변경내용 = "배달기사 문자수신허용 변경 취소"

        End If
        Dim t As String = ""
        ' t is built only under GetActiveCheck, and it always names ItemName as 회사코드, even in the
        ' branch that filters by DatabaseName.
        If GetActiveCheck.Checked = True Then
            If App.DataAccess.ReportBuilder.FailedCount = 1 Then
                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(App.DataAccess.ReportBuilder.ItemName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_메세지전송허용여부
            Else

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE  ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
                t = " WHERE 회사코드 ='" & App.DataAccess.ReportBuilder.ItemName & "'     " & I_배달기사_메세지전송허용여부
            End If
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " WHERE   ID =  '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and 퇴사여부 = 0 "
        End If


        ' When the update fails, the log entry and broadcast are skipped.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            Exit Sub
        End If

        ' The log receives the new value and t only after the update has succeeded.
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix("문자수신허용여부", 변경내용, "LGT_MEM_RIDER_INFO", AppGlobals.GlobalState.DatabaseName, I_배달기사_메세지전송허용여부, "", t)
        Dim o_join As String = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim o_user_ID As Long = AppGlobals.GlobalState.UserTableIndex
        Dim 구문 As String = ""
        Dim 회사코드 As String = ""

        구문 = "SELECT 문자수신허용여부  FROM  LGT_MEM_RIDER_INFO where Table_Index = " & o_user_ID
        회사코드 = "1" & "," & o_user_ID & "," & o_join & "," _
                  & ""

        Mqtt.Bridge.MqttService.PublishQuery(구문, 회사코드)

    End Sub


End Class
End Namespace

' Handles a driver's numeric settings and three display-order choices on the driver management
' form. The settings save parses the form's inputs, logs each value that differs from its cached
' copy in AppGlobals.GlobalState, and runs one statement through Server01, refreshing the cache
' only on success. Each checkbox handler asks for confirmation, sets the box and a GlobalState
' flag to the chosen state, and on Yes calls a method that stores the choice. The past-order
' method stores its choice with SQL, logs it, then publishes an MQTT message for the client. All
' SQL is built in the shared GlobalState.sqlText field and executed right after, so nothing else
' may write that field in between.
Imports CefSharp
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Reflection
Imports System.Web.Script.Serialization
Imports CefSharp.WinForms

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads eight numeric fields from the form and compares each with its cached copy in
    ''' AppGlobals.GlobalState. It logs every difference and saves only when at least one differs.
    ''' The cache is refreshed only when the save returns 1, so after a failed save the next
    ''' comparison is still against the old values.
    ''' </summary>
    Private Sub SaveDriverSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim changed As Boolean
        Dim rateValue, hoursValue2, hoursValue, taxValue As Integer
        ' Each input is appended to a resource prefix and passed to Val, which reads only the
        ' leading numeric part and yields 0 when there is none; CInt then rounds half to even, so
        ' 2.5 becomes 2 and 3.5 becomes 4.
        Dim discountValue As Integer = CInt(Val(StringTable.StringTable.GetResourceString(348128) & GetDiscountInput().TextNoComma))
        ' The tax field is the only one parsed without a prefix.
        taxValue = CInt(Val(GetTaxInput().TextNoComma))
        hoursValue = CInt(Val(StringTable.StringTable.GetResourceString(348134) & GetHoursInput().TextNoComma))
        ' Both hours values are read from the same input box and differ only in the prefix placed
        ' before it.
        hoursValue2 = CInt(Val(StringTable.StringTable.GetResourceString(348140) & GetHoursInput().TextNoComma))
        rateValue = CInt(Val(StringTable.StringTable.GetResourceString(348146) & GetRateInput().TextNoComma))
        ' These two stay Double through the comparison, so an entry of 3.4 against a stored 3
        ' counts as a change, and the value later saved and cached is CInt(3.4), which is 3.
        Dim eighthValue, seventhValue As Double
        Dim countValue As Integer = CInt(Val(StringTable.StringTable.GetResourceString(348152) & GetCountInput().TextNoComma))

        changed = False

        eighthValue = Val(StringTable.StringTable.GetResourceString(348158) & GetEighthNumberInput().TextNoComma)
        seventhValue = Val(StringTable.StringTable.GetResourceString(348164) & GetSeventhNumberInput().TextNoComma)

        ' Every comparison has the same shape: log the setting with its old and new values as
        ' strings, then set changed. Several differences produce several log entries, in field
        ' order. They are written before the database statement runs, so they remain even if the
        ' save fails.
        If Not taxValue = AppGlobals.GlobalState.taxSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348170), CStr(AppGlobals.GlobalState.taxSetting), CStr(taxValue), StringTable.StringTable.GetResourceString(348192), 0, StringTable.StringTable.GetResourceString(348206))
            changed = True
        End If

        If Not discountValue = AppGlobals.GlobalState.discountSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348228), CStr(AppGlobals.GlobalState.discountSetting), CStr(discountValue), StringTable.StringTable.GetResourceString(348248), 0, StringTable.StringTable.GetResourceString(348260))
            changed = True
        End If

        ' The two hours settings are compared through Val, so a cached value that Val cannot read
        ' counts as 0.
        If Not hoursValue = Val(AppGlobals.GlobalState.hoursSetting) Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348280), CStr(AppGlobals.GlobalState.hoursSetting), CStr(hoursValue), StringTable.StringTable.GetResourceString(348304), 0, StringTable.StringTable.GetResourceString(348320))
            changed = True
        End If

        If Not hoursValue2 = Val(AppGlobals.GlobalState.hoursSetting2) Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348344), CStr(AppGlobals.GlobalState.hoursSetting2), CStr(hoursValue2), StringTable.StringTable.GetResourceString(348370), 0, StringTable.StringTable.GetResourceString(348388))
            changed = True
        End If

        If Not rateValue = AppGlobals.GlobalState.rateSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348414), CStr(AppGlobals.GlobalState.rateSetting), CStr(rateValue), StringTable.StringTable.GetResourceString(348440), 0, StringTable.StringTable.GetResourceString(348458))
            changed = True
        End If

        If Not countValue = AppGlobals.GlobalState.countSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348484), CStr(AppGlobals.GlobalState.countSetting), CStr(countValue), StringTable.StringTable.GetResourceString(348514), 0, StringTable.StringTable.GetResourceString(348544))
            changed = True
        End If

        If Not eighthValue = AppGlobals.GlobalState.eighthSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348574), CStr(AppGlobals.GlobalState.eighthSetting), CStr(eighthValue), StringTable.StringTable.GetResourceString(348604), 0, StringTable.StringTable.GetResourceString(348634))
            changed = True
        End If

        If Not seventhValue = AppGlobals.GlobalState.seventhSetting Then
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(348664), CStr(AppGlobals.GlobalState.seventhSetting), CStr(seventhValue), StringTable.StringTable.GetResourceString(348698), 0, StringTable.StringTable.GetResourceString(348732))
            changed = True
        End If

        ' One changed field is enough to rewrite every column in the statement, not just the ones
        ' that differ.
        If changed Then

            ' The statement is assembled by appending string-table fragments around the numbers,
            ' which are concatenated as plain text.
            AppGlobals.GlobalState.sqlText = StringTable.StringTable.GetResourceString(348766)
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(348806) & discountValue & StringTable.StringTable.GetResourceString(348844)
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(348854) & taxValue & StringTable.StringTable.GetResourceString(348886)
            ' hoursValue2 and rateValue are not placed in the statement, though they are compared
            ' above and copied into the cache on success.
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(348896) & hoursValue & StringTable.StringTable.GetResourceString(348926)
            ' These three lines use the same rounded values that are stored in GlobalState below,
            ' so the statement and GlobalState carry the same values.
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(348938) & countValue & StringTable.StringTable.GetResourceString(348978)
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(348990) & CInt(eighthValue) & StringTable.StringTable.GetResourceString(349034)
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(349044) & CInt(seventhValue) & StringTable.StringTable.GetResourceString(349084)
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(349092) & _driverCode & StringTable.StringTable.GetResourceString(349126)

            ' Only a return value of exactly 1 counts as success; any other value shows the
            ' failure message and leaves every cached setting unchanged.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.sqlText) = 1 Then

                ' Updating the cache here makes the next save compare against what was just
                ' stored, so pressing save twice without edits logs nothing and runs no SQL.
                AppGlobals.GlobalState.taxSetting = taxValue
                AppGlobals.GlobalState.hoursSetting = hoursValue
                AppGlobals.GlobalState.hoursSetting2 = hoursValue2
                AppGlobals.GlobalState.rateSetting = rateValue
                AppGlobals.GlobalState.discountSetting = discountValue
                AppGlobals.GlobalState.countSetting = countValue
                AppGlobals.GlobalState.eighthSetting = CInt(eighthValue)
                AppGlobals.GlobalState.seventhSetting = CInt(seventhValue)
            Else
                MsgBox("기사 설정을 저장하지 못했습니다.")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Has an empty body, so calling it does nothing.
    ''' </summary>
    Public Sub active호출()


    End Sub

    ''' <summary>
    ''' Reads the checkbox's current state and asks the user to confirm it. Yes keeps that state,
    ''' sets ownCallSelected to match and saves it. No puts the box back and sets the flag to the
    ''' other state without saving anything.
    ''' </summary>
    Private Sub ToggleCompanyCallFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As Boolean

        If GetShowAllCheckBox().Checked Then

            result = MsgBox(StringTable.StringTable.GetResourceString(349134), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                GetShowAllCheckBox().Checked = True

                AppGlobals.GlobalState.ownCallSelected = 1
                ' Only the Yes branches call the save method, with 1 here and 0 in the other
                ' branch, so the stored choice changes only after confirmation.
                Call 기사_자사타사콜선택여부_저장하기(1)

            Else
                ' On No the box and ownCallSelected are both reset, so the flag stays in step with
                ' the box even though nothing is saved.
                GetShowAllCheckBox().Checked = False
                AppGlobals.GlobalState.ownCallSelected = 0

            End If

        Else

            result = MsgBox(StringTable.StringTable.GetResourceString(349268), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                GetShowAllCheckBox().Checked = False

                AppGlobals.GlobalState.ownCallSelected = 0
                Call 기사_자사타사콜선택여부_저장하기(0)

            Else
                GetShowAllCheckBox().Checked = True
                AppGlobals.GlobalState.ownCallSelected = 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' Looks up a non-public instance property on the grid's runtime type, using a name taken from
    ''' the string table, and sets it to True. GetProperty returns Nothing when no such property
    ''' exists, and SetValue then throws a NullReferenceException. The name must therefore match a
    ''' property the type actually has.
    ''' </summary>
    Private Sub EnableDoubleBuffering(ByVal e As DataGridView)

        Dim oType As Type = e.GetType()

        Dim oPropInfo As PropertyInfo = oType.GetProperty(StringTable.StringTable.GetResourceString(349406), BindingFlags.Instance Or BindingFlags.NonPublic)
        oPropInfo.SetValue(e, True, Nothing)

    End Sub

    ''' <summary>
    ''' Saves the past-order viewing choice for _driverCode. A value of 1 selects one SQL fragment
    ''' and log label; any other value, including 0, selects the other pair.
    ''' </summary>
    Public Sub 기사_콜과거순서로만보기(ByVal I_배달기사_콜과거순서로만보기 As Integer)

        AppGlobals.GlobalState.sqlText = StringTable.StringTable.GetResourceString(349438)

        Dim payload, topic As String
        Dim clientId As Long
        Dim settingValue, timeText As String

        If I_배달기사_콜과거순서로만보기 = 1 Then
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(349480)
            settingValue = StringTable.StringTable.GetResourceString(349518)
        Else
            AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(349524)
            settingValue = StringTable.StringTable.GetResourceString(349560)
        End If

        AppGlobals.GlobalState.sqlText = AppGlobals.GlobalState.sqlText & StringTable.StringTable.GetResourceString(349566) & _driverCode & StringTable.StringTable.GetResourceString(349602)

        ' SaveDriverSettings requires a result of exactly 1, but this save aborts only on -1; a
        ' result of 0 or any other count goes on.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.sqlText) = -1 Then
            MsgBox("설정을 저장하지 못했습니다.")
            Exit Sub
        End If

        ' The log entry and the message below are written only when ExecuteSQL did not return -1.
        Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(349612), settingValue, StringTable.StringTable.GetResourceString(349648), _driverCode, I_배달기사_콜과거순서로만보기, StringTable.StringTable.GetResourceString(349662))

        ' Timestamp and client id are captured after the save, so the published message carries
        ' the time the change was stored.
        timeText = Format(Now, StringTable.StringTable.GetResourceString(349698))
        clientId = AppGlobals.GlobalState.clientId

        topic = ""
        payload = ""

        ' The topic ends with the client id, so the message goes to a channel specific to this
        ' client; the payload repeats the id and adds the formatted time.
        topic = StringTable.StringTable.GetResourceString(349740) & clientId
        payload = StringTable.StringTable.GetResourceString(349762) & clientId & StringTable.StringTable.GetResourceString(349782) & timeText & StringTable.StringTable.GetResourceString(349794)

        ' Publishing comes last, so it happens only after the save passed its check and the log
        ' entry was written.
        Call Mqtt.Bridge.MqttService.Publish(topic, payload)

    End Sub

    ''' <summary>
    ''' Uses the same confirm-and-revert pattern as the company call filter, here for the
    ''' pastCallsFirst flag. Only a confirmed change reaches 기사_콜과거순서로만보기, which then also logs it
    ''' and publishes a message.
    ''' </summary>
    Private Sub 기사_콜과거순서로만보기_변경(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As Boolean

        If 콜과거순서로만보기_chk().Checked Then

            result = MsgBox(StringTable.StringTable.GetResourceString(349806), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                콜과거순서로만보기_chk().Checked = True

                AppGlobals.GlobalState.pastCallsFirst = 1
                Call 기사_콜과거순서로만보기(1)

            Else
                콜과거순서로만보기_chk().Checked = False
                AppGlobals.GlobalState.pastCallsFirst = 0

            End If

        Else

            result = MsgBox(StringTable.StringTable.GetResourceString(349916), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                콜과거순서로만보기_chk().Checked = False

                AppGlobals.GlobalState.pastCallsFirst = 0
                Call 기사_콜과거순서로만보기(0)

            Else
                콜과거순서로만보기_chk().Checked = True
                AppGlobals.GlobalState.pastCallsFirst = 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' Uses the same pattern for remainingTimeSort and also keeps _flag28 and
    ''' _remainingTimeSortText in step with it. On means True plus a text from the string table; off
    ''' means False plus an empty string.
    ''' </summary>
    Private Sub ToggleRemainingTimeOrder(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As Boolean

        If GetRemainingTimeOrderCheckBox().Checked Then

            result = MsgBox(StringTable.StringTable.GetResourceString(350032), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                GetRemainingTimeOrderCheckBox().Checked = True

                AppGlobals.GlobalState.remainingTimeSort = 1
                Call 기사_콜_남은시간순서로만보기(1)
                _flag28 = True
                _remainingTimeSortText = StringTable.StringTable.GetResourceString(350146)
            Else
                GetRemainingTimeOrderCheckBox().Checked = False
                AppGlobals.GlobalState.remainingTimeSort = 0
                _flag28 = False
                _remainingTimeSortText = ""

            End If

        Else

            result = MsgBox(StringTable.StringTable.GetResourceString(350156), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If result Then
                GetRemainingTimeOrderCheckBox().Checked = False

                AppGlobals.GlobalState.remainingTimeSort = 0
                ' Only confirmed changes call 기사_콜_남은시간순서로만보기; the No branches touch only the box,
                ' the flag and the two fields.
                Call 기사_콜_남은시간순서로만보기(0)
                _flag28 = False
                _remainingTimeSortText = ""
            Else
                GetRemainingTimeOrderCheckBox().Checked = True
                AppGlobals.GlobalState.remainingTimeSort = 1
                _flag28 = True
                ' Restoring the on state takes its text from a different string-table entry than
                ' the confirmed-on branch above.
                _remainingTimeSortText = StringTable.StringTable.GetResourceString(350292)
            End If

        End If

    End Sub


End Class
End Namespace

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private PreviousBranch As String

    Public Sub 기사인증_기사_선택된_배달원자료_읽어오기_20250327이전자료()

        Address2 = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(768960)).Value.ToString().Trim()
        Department = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(768974)).Value.ToString()
        BankName = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(768986)).Value.ToString()
        AccountType = CInt(GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769006)).Value)
        Address = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769024)).Value.ToString().Trim()
        BankAccount = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769042)).Value.ToString().Trim()
        AreaCode = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769060)).Value.ToString().Trim()
        Email = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769076)).Value.ToString().Trim()
        AccountNumber = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769092)).Value.ToString().Trim()
        AccountHolder = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769114)).Value.ToString().Trim()
        Category = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769136)).Value.ToString().Trim()
        VehicleNumber = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769154)).Value.ToString().Trim()
        Memo = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769170)).Value.ToString().Trim()
        ContactPerson = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769188)).Value.ToString().Trim()
        City = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769206)).Value.ToString().Trim()
        Branch = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769226)).Value.ToString().Trim()
        OfficePhone = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769246)).Value.ToString().Trim()
        LastRemarks = OfficePhone
        CountLeft7 = CInt(GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769268)).Value)
        CountRight7 = CountLeft7
        PreviousAddress = Address
        PreviousBankAccount = BankAccount
        PreviousAreaCode = AreaCode
        PreviousEmail = Email
        PreviousNickname = AccountNumber
        PreviousGrade = AccountHolder
        PreviousCategory = Category
        PreviousVehicleNumber = VehicleNumber
        PreviousMemo = Memo
        PreviousStatus = ContactPerson
        PreviousDepartment = City
        PreviousBranch = Branch
        PreviousNote = GetGridResults().CurrentRow.Cells(StringTable.StringTable.GetResourceString(769288)).Value.ToString()
        LastNote = PreviousNote

    End Sub

    Public Function 기사_배달원내용변경() As Boolean

        Dim i변경개수 As Integer = 0
        If CurrentTeam = "" Then
            CurrentTeam = StringTable.StringTable.GetResourceString(769296)
        End If

        AppGlobals.GlobalState.SqlQuery = ""

        Dim s_배달원자료변경1 As String

        s_배달원자료변경1 = StringTable.StringTable.GetResourceString(769302)
        For nI As Integer = 0 To 22
            If CurrentFields(nI) <> OriginalFields(nI) Then
                App.Configuration.RecordLoader.InsertLogEntry(FieldLabels(nI), OriginalFields(nI), CurrentFields(nI), _
                                        StringTable.StringTable.GetResourceString(769344), _selectedDriverId2, StringTable.StringTable.GetResourceString(769358))
                If i변경개수 > 0 Then
                    s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769374) & FieldLabels(nI) & StringTable.StringTable.GetResourceString(769384) & Trim(CurrentFields(nI)).Replace("'", "''") & StringTable.StringTable.GetResourceString(769394)
                Else
                    s_배달원자료변경1 = s_배달원자료변경1 & FieldLabels(nI) & StringTable.StringTable.GetResourceString(769402) & Trim(CurrentFields(nI)).Replace("'", "''") & StringTable.StringTable.GetResourceString(769412)
                End If
                i변경개수 = i변경개수 + 1
            End If
        Next

        Dim f_기사사무실번호_변경여부 As Boolean = False

        If CurrentZone <> OriginalZone Then
            f_기사사무실번호_변경여부 = True
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(769420), Str(OriginalZone), Str(CurrentZone), _
                                    StringTable.StringTable.GetResourceString(769438), _selectedDriverId2, StringTable.StringTable.GetResourceString(769458))
            If i변경개수 > 0 Then
                s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769474) & CurrentZone & StringTable.StringTable.GetResourceString(769504)
            Else
                s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769512) & CurrentZone & StringTable.StringTable.GetResourceString(769536)
            End If
            i변경개수 = i변경개수 + 1
        End If

        If AgencyName <> NewGroupName Then
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(769544), NewGroupName, AgencyName, _
                                    StringTable.StringTable.GetResourceString(769560), _selectedDriverId2, StringTable.StringTable.GetResourceString(769576))
            If i변경개수 > 0 Then
                s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769592) & Replace(AgencyName, "'", "''") & StringTable.StringTable.GetResourceString(769616)
            Else
                s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769624) & Replace(AgencyName, "'", "''") & StringTable.StringTable.GetResourceString(769642)
            End If
            i변경개수 = i변경개수 + 1
            기사_그룹변경PUSH()
        End If

        If i변경개수 > 0 Then
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769650) & AgencyNumber & StringTable.StringTable.GetResourceString(769676)
        Else
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769684) & AgencyNumber & StringTable.StringTable.GetResourceString(769704)
        End If

        If OriginalRegion <> CurrentRegion Then
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769712) & CurrentRegion & StringTable.StringTable.GetResourceString(769752)
        End If

        If OriginalContact <> Address1 Then
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769760) & Replace(Address1, "'", "''") & StringTable.StringTable.GetResourceString(769800)
        End If

        s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769808) & Priority & StringTable.StringTable.GetResourceString(769838)

        If CurrentTeam <> OriginalTeam Then
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769846) & Replace(CurrentTeam, "'", "''") & StringTable.StringTable.GetResourceString(769884)
        End If

        s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(769892) & MaxFare & StringTable.StringTable.GetResourceString(769936)

        If ConfirmFlag <> OriginalCount Then
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(769944), Str(OriginalCount), Str(ConfirmFlag), _
                                    StringTable.StringTable.GetResourceString(769966), _selectedDriverId2, StringTable.StringTable.GetResourceString(769990))
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770006) & ConfirmFlag & StringTable.StringTable.GetResourceString(770038)
        End If

        Dim s활성상태 As String = ""
        If ActiveCheckBox.Checked <> IsMarked Then
            If ActiveCheckBox.Checked Then
                s활성상태 = StringTable.StringTable.GetResourceString(770046)
            Else
                s활성상태 = StringTable.StringTable.GetResourceString(770070)
            End If
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(770094), CStr(IsMarked), CStr(ActiveCheckBox.Checked), _
                                    StringTable.StringTable.GetResourceString(770118), _selectedDriverId2, StringTable.StringTable.GetResourceString(770138))
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770154) & s활성상태 & StringTable.StringTable.GetResourceString(770178)
        End If

        If OriginalFields(12) <> CurrentFields(12) Then
            Select Case CurrentFields(12)
                Case StringTable.StringTable.GetResourceString(770186)
                    s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770192) & Format(Now, StringTable.StringTable.GetResourceString(770212)) & StringTable.StringTable.GetResourceString(770236)

                Case StringTable.StringTable.GetResourceString(770246)
                    s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770252) & Format(Now, StringTable.StringTable.GetResourceString(770272)) & StringTable.StringTable.GetResourceString(770296)

                Case Else
            End Select
        End If

        If AgFlag <> OriginalRateLevel Then
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(770306), CStr(OriginalRateLevel), CStr(AgFlag), _
                                    StringTable.StringTable.GetResourceString(770322), _selectedDriverId2, StringTable.StringTable.GetResourceString(770344))
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770360) & AgFlag & StringTable.StringTable.GetResourceString(770394)
        End If

        If BonusPoints <> OriginalDistance Then
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(770402), CStr(OriginalDistance), CStr(BonusPoints), _
                                    StringTable.StringTable.GetResourceString(770420), _selectedDriverId2, StringTable.StringTable.GetResourceString(770446))
            s_배달원자료변경1 = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770462) & BonusPoints & StringTable.StringTable.GetResourceString(770494)
        End If

        AppGlobals.GlobalState.SqlQuery = s_배달원자료변경1 & StringTable.StringTable.GetResourceString(770502) & _selectedDriverId2

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
            기사_배달원내용변경 = True

            기사_해당기사_요금구간설정_내용기록()

            If f_기사사무실번호_변경여부 = True Then
                기사_대기시간변경PUSH()
            End If

            On Error Resume Next
            Dim sSendFlag As String = AppGlobals.GlobalState.AgencyCode
            Dim sSendTime As String = Format(Now, StringTable.StringTable.GetResourceString(770532))
            Dim sSenderID As String = StringTable.StringTable.GetResourceString(770574) & sSendFlag
            Dim sSendMsg As String = StringTable.StringTable.GetResourceString(770596) & sSendFlag & StringTable.StringTable.GetResourceString(770616) & sSendTime & StringTable.StringTable.GetResourceString(770628)

            Mqtt.Bridge.MqttService.Publish(sSenderID, sSendMsg)

            If OriginalFields(9) <> CurrentFields(9) Or OriginalFields(12) <> CurrentFields(12) Then
                Dim k1 As Integer = 0
                Do
                    If Mqtt.Bridge.MqttService.IsConnected() = True Then
                        Exit Do
                    End If
                    System.Threading.Thread.Sleep(1000)
                    k1 = k1 + 1
                    If k1 > 5 Then
                        Exit Do
                    End If
                Loop
                sSenderID = StringTable.StringTable.GetResourceString(770640) & sSendFlag
                sSendMsg = StringTable.StringTable.GetResourceString(770662) & _selectedDriverId2 & StringTable.StringTable.GetResourceString(770680)

                Mqtt.Bridge.MqttService.Publish(sSenderID, sSendMsg)

                DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery)
            End If

            기사인증_내용변경_여부파악()

            If ChangeLog.Trim <> "" Then
                기사인증정보_수정하기_입력하기()
            End If
        Else
            MsgBox(StringTable.StringTable.GetResourceString(771050), MsgBoxStyle.Critical)
            기사_배달원내용변경 = False
        End If
    End Function
End Class
End Namespace

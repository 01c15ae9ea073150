Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Private DriverId&





    Private OtherCompanyDriver$

    Private PreviousGrade%







    Public Function 기사_배달원내용변경() As Boolean

        Dim iC% = 0

        If Me.OtherCompanyDriver = "" Then
            Me.OtherCompanyDriver = "없음"
        End If

        AppGlobals.GlobalState.SqlQuery = ""

        Dim B4D4qZYJwp$ = "UPDATE 기사 set "

        For i% = 0 To 22

            If CellValues(i) <> CellValueCopies(i) Then
                App.Configuration.RecordLoader.InsertLogEntry(FieldLabels(i), CellValueCopies(i), CellValues(i), StringTable.StringTable.GetResourceString(366562), DriverId, StringTable.StringTable.GetResourceString(366576))

                If iC > 0 Then
                    B4D4qZYJwp &= ", " & FieldLabels(i) & " = '" & Replace(Trim(CellValues(i)), "'", "''") & "' "
                Else
                    B4D4qZYJwp &= FieldLabels(i) & " = '" & Replace(Trim(CellValues(i)), "'", "''") & "' "
                End If

                iC += 1

            End If

        Next


        Dim 배달원변경 As Boolean = False

        If ChargeAmount <> DriverStatusCopy Then

            배달원변경 = True

            App.Configuration.RecordLoader.InsertLogEntry("배달원", Str(DriverStatusCopy), Str(ChargeAmount), StringTable.StringTable.GetResourceString(366656), DriverId, StringTable.StringTable.GetResourceString(366676))

            If iC > 0 Then
                B4D4qZYJwp &= ", " & "배달원 = '" & ChargeAmount & "' "
            Else
                B4D4qZYJwp &= "배달원 = '" & ChargeAmount & "' "
            End If

            iC += 1

        End If

        If CourierName = CurrentGroup Then
        Else
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(366762), CurrentGroup, CourierName, StringTable.StringTable.GetResourceString(366778), DriverId, StringTable.StringTable.GetResourceString(366794))
            If iC > 0 Then
                B4D4qZYJwp = B4D4qZYJwp & ", " & "그룹 = '" & Replace(CourierName, "'", "''") & "' "
            Else
                B4D4qZYJwp = B4D4qZYJwp & StringTable.StringTable.GetResourceString(366842) & Replace(CourierName, "'", "''") & StringTable.StringTable.GetResourceString(366860)
            End If
            iC += 1
            기사_그룹변경PUSH()
        End If

        If iC > 0 Then
            B4D4qZYJwp = B4D4qZYJwp & ", " & "기사명 = '" & BranchCode & "' "
        Else
            B4D4qZYJwp = B4D4qZYJwp & "기사명 = '" & BranchCode & "' "
        End If

        If BlockedFlagCopy <> BlockedFlag Then
            B4D4qZYJwp = B4D4qZYJwp & ", " & "입사일 = '" & BlockedFlag & "' "
        End If

        If ContactPhone = PhoneNumberCopy Then  '기사전체
        Else
            B4D4qZYJwp = B4D4qZYJwp & ", " & "기사전체 = '" & Replace(ContactPhone, "'", "''") & "' "
        End If

        B4D4qZYJwp = B4D4qZYJwp & ", " & "B0  = '" & Me.Capacity & "' "

        If (Me.OtherCompanyDriver = Me.PreviousRemark) Then '타사기사
        Else
            B4D4qZYJwp = B4D4qZYJwp & ", " & "타사기사 = '" & Replace(Me.OtherCompanyDriver, "'", "''") & "' "
        End If

        B4D4qZYJwp = B4D4qZYJwp & ", " & "지입 = '" & Me.DeliveryCount & "' "

        If Grade = PreviousGrade Then  '등급
        Else
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(367162), Str(PreviousGrade), Str(Grade), StringTable.StringTable.GetResourceString(367184), DriverId, StringTable.StringTable.GetResourceString(367208))
            B4D4qZYJwp = B4D4qZYJwp & ", " & "등급 = '" & Me.Grade & "' "
        End If

        Dim Change_Value$ = ""
        If (GetFirstCheckBox().Checked = PreviousCheckedState) Then
        Else
            If GetFirstCheckBox().Checked = True Then
                Change_Value = "Y"
            Else
                Change_Value = "N"
            End If
            App.Configuration.RecordLoader.InsertLogEntry("오토콜", PreviousCheckedState, GetFirstCheckBox().Checked, StringTable.StringTable.GetResourceString(367336), DriverId, StringTable.StringTable.GetResourceString(367356))

            B4D4qZYJwp = B4D4qZYJwp & ", " & "오토콜 = '" & Change_Value & "' "
        End If


        If CellValueCopies(12) = CellValues(12) Then
        Else

            Select Case CellValues(12)
                Case "발령"
                    B4D4qZYJwp = B4D4qZYJwp & ", " & "발령 = '" & Format(Now, "yyyy-MM-dd") & "' "
                Case "해지"
                    B4D4qZYJwp = B4D4qZYJwp & ", " & "해지 = '" & Format(Now, "yyyy-MM-dd") & "' "
                Case Else
            End Select

        End If

        If IsInsured = LoginLimitCopy Then  '소득세
        Else
            App.Configuration.RecordLoader.InsertLogEntry("소득세", LoginLimitCopy, IsInsured, StringTable.StringTable.GetResourceString(367540), DriverId, StringTable.StringTable.GetResourceString(367562))
            B4D4qZYJwp = B4D4qZYJwp & ", " & "소득세 = '" & IsInsured & "' "
        End If
        If IsPrepaid = OldSeniority Then  '이체료
        Else
            App.Configuration.RecordLoader.InsertLogEntry("이체료", OldSeniority, IsPrepaid, StringTable.StringTable.GetResourceString(367638), DriverId, StringTable.StringTable.GetResourceString(367664))
            B4D4qZYJwp = B4D4qZYJwp & ", " & "이체료 = '" & IsPrepaid & "' "
        End If

        AppGlobals.GlobalState.SqlQuery = B4D4qZYJwp & StringTable.StringTable.GetResourceString(367720) & DriverId

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then

            기사_배달원내용변경 = True

            기사_해당기사_요금구간설정_내용기록()

            If 배달원변경 = True Then
                기사_대기시간변경PUSH()
            End If


            On Error Resume Next

            Dim strMT00 As String = CStr(AppGlobals.GlobalState.AccountUid)

            Dim msg_content$ = Format(Now, "yyyy-MM-dd") '날짜, 시간

            Dim 목적지_자기 = "ALOES/NO/" & strMT00

            Dim str_Topic As String = StringTable.StringTable.GetResourceString(367814) & strMT00 & StringTable.StringTable.GetResourceString(367834) & msg_content & StringTable.StringTable.GetResourceString(367846)

            Mqtt.Bridge.MqttService.Call_MqttPublish(목적지_자기, str_Topic)

            If (CellValues(9) = CellValueCopies(9)) = False Or (CellValues(12) = CellValueCopies(12)) = False Then

                Dim ICnt As Integer = 0

                Do

                    If Mqtt.Bridge.MqttService.Call_MqttConnected Then
                        Exit Do
                    End If

                    System.Threading.Thread.Sleep(1000)

                    ICnt += 1

                    If ICnt > 5 Then
                        Exit Do
                    End If

                Loop

                목적지_자기 = "ALOES/NO/" & strMT00
                str_Topic = StringTable.StringTable.GetResourceString(367880) & DriverId & StringTable.StringTable.GetResourceString(367898)

                ' 기사로그인 전달
                Mqtt.Bridge.MqttService.Call_MqttPublish(목적지_자기, str_Topic)

                Dim str_LOC_UN As String = StringTable.StringTable.GetResourceString(367932)
                str_LOC_UN = str_LOC_UN & StringTable.StringTable.GetResourceString(368084) & msg_content & StringTable.StringTable.GetResourceString(368090)
                str_LOC_UN = str_LOC_UN & StringTable.StringTable.GetResourceString(368098) & _driverCode & StringTable.StringTable.GetResourceString(368104)
                str_LOC_UN = str_LOC_UN & StringTable.StringTable.GetResourceString(368112) & _driverCode & StringTable.StringTable.GetResourceString(368118)
                str_LOC_UN = str_LOC_UN & StringTable.StringTable.GetResourceString(368126) & DriverId & StringTable.StringTable.GetResourceString(368146) & AppGlobals.GlobalState.branchName & StringTable.StringTable.GetResourceString(368180)
                str_LOC_UN &= StringTable.StringTable.GetResourceString(368208)
                str_LOC_UN &= StringTable.StringTable.GetResourceString(368220)
                str_LOC_UN = str_LOC_UN & StringTable.StringTable.GetResourceString(368236) & AppGlobals.GlobalState.LoginId & StringTable.StringTable.GetResourceString(368242)
                str_LOC_UN &= StringTable.StringTable.GetResourceString(368250)
                str_LOC_UN &= StringTable.StringTable.GetResourceString(368262)

                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(str_LOC_UN) <> -1 Then
                Else

                End If

            End If


            기사인증_내용변경_여부파악()

            If CertificationInput.Trim() <> "" Then
                기사인증정보_수정하기_입력하기()
            End If

        Else
            MsgBox(StringTable.StringTable.GetResourceString(368268), MsgBoxStyle.Critical, Nothing)
            기사_배달원내용변경 = False
        End If

    End Function

End Class
End Namespace

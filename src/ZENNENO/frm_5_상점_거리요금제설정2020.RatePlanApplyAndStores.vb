Option Explicit On
Imports System.Data.SqlClient
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Sub 설정하기(ByVal I_전체_0_동만_1 As Integer)
        Dim i As Integer
        Dim j As Integer
        j = 0
        i = 0
        On Error Resume Next

        Dim msSql As String
        Dim sE17 As Long

        Dim msv_접수상점 As String

        Dim msRowCount As Object = Me.RateGrid.RowCount
        For MI As Integer = 0 To CInt(msRowCount) - 1
            If Me.RateGrid.Rows(MI).Selected = True Then


                msv_접수상점 = Me.RateGrid.Rows(MI).Cells(col_m_상점코드.Index).Value.ToString
                _lastSaveTicks = Me.RateGrid.Rows(MI).Cells(col_m_거리.Index).Value

                On Error Resume Next

                msSql = ""
                Dim sGetTime As String
                sGetTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")
                msSql = "INSERT INTO TS_suCharge " & vbCrLf & "SELECT '" & GlobalState.DatabaseName & "',contract_code"
                msSql = msSql & vbCrLf & ",'" & Replace(msv_접수상점, "'", "''") & "',1"
                msSql = msSql & vbCrLf & ",'" & sGetTime & GlobalState.DatabaseName & GlobalState.gm_UserName & "',0"
                msSql = msSql & vbCrLf & ",contract_to,distance FROM SU_ChargeEgo WHERE user_code = '" & GlobalState.DatabaseName & "' AND contract_code = '" & Replace(msv_접수상점, "'", "''") & "'"

                sE17 = 0
                sE17 = DataAccess2.ServerRegistry.Database.ExecuteSQL(msSql)
                If sE17 <> -1 Then

                Else
                    MsgBox("구간요금이 복사되지 않았습니다.", vbCritical)
                End If

                For MSI As Integer = 0 To Me.tab_상점_배달가능동_List.RowCount - 1
                    Dim msMsg As String
                    Dim msBDID As Long
                    Dim msDISTANCE As Long
                    Dim mi3 As Integer

                    msMsg = ""
                    msBDID = 0
                    msDISTANCE = 0
                    mi3 = 0


                    msMsg = Trim("" & Me.tab_상점_배달가능동_List.Rows(MSI).Cells(col_m_상점_배달가능동.Index).Value.ToString.Replace("-", ""))
                    msBDID = Me.tab_상점_배달가능동_List.Rows(MSI).Cells(col_m_배달가능동_ID.Index).Value
                    msDISTANCE = Me.tab_상점_배달가능동_List.Rows(MSI).Cells(col_m_상점_배달가능동_거리.Index).Value
                    mi3 = Me.tab_상점_배달가능동_List.Rows(MSI).Cells(col_m_상점_배달가능동_순번.Index).Value

                    If msMsg.Trim <> "" And msMsg.Trim <> " " Then

                        If msBDID <> 0 Then
                            msMsg = msMsg & ""
                        Else

                        End If
                        If Trim(msMsg) = "" Then
                        Else

                            msSql = "INSERT suChargeAreaDilevery SET"
                            msSql = msSql & vbCrLf
                            msSql = msSql & " user_code='" & GlobalState.DatabaseName & "'"
                            msSql = msSql & vbCrLf & ",contract_code='" & Replace(msv_접수상점, "'", "''") & "'"
                            msSql = msSql & vbCrLf & ",dlv_area = '" & msMsg.Replace("'", "''") & "'" & vbCrLf & ",area_id = "
                            msSql = msSql & msBDID & vbCrLf & ",distance = "
                            msSql = msSql & msDISTANCE & vbCrLf & ",dong_code = "
                            msSql = msSql & mi3 & " "
                            msSql = msSql & vbCrLf & ""
                            sE17 = 0
                            sE17 = DataAccess2.ServerRegistry.Database.ExecuteSQL(msSql)
                            If sE17 <> -1 Then

                            Else
                                MsgBox("구간거리가 저장되지 않았습니다.", vbCritical)
                                Continue For
                            End If


                            Dim msChkCode As String
                            msChkCode = ""

                            Call App.Configuration.RecordLoader.InsertLogEntry("배달가능동", msBDID, msDISTANCE, "구간거리저장", 0, msv_접수상점)
                        End If
                    End If
                Next

                If I_전체_0_동만_1 = 0 Then
                    If _areaSearchKey <> msv_접수상점 Then


                        Dim msin1 As String
                        Dim msin1Time As String
                        msin1 = ""
                        msin1Time = Format(Now(), "yyyy-mm-dd hh:NN:ss")

                        msin1 = "UPDATE suChurgeStartArea SET " & vbCrLf & " user_code='" & GlobalState.DatabaseName & "'"
                        msin1 = msin1 & vbCrLf & ",contract_code='" & Replace(msv_접수상점, "'", "''") & "'"
                        msin1 = msin1 & vbCrLf & ",check_time='" & sGetTime & GlobalState.DatabaseName & GlobalState.gm_UserName & "'"
                        msin1 = msin1 & vbCrLf & " WHERE user_code='" & GlobalState.DatabaseName & "' AND contract_code<>'" & Replace(msv_접수상점, "'", "''") & "'"

                        sE17 = 0
                        sE17 = DataAccess2.ServerRegistry.Database.ExecuteSQL(msin1)
                        If sE17 <> -1 Then

                        Else
                            MsgBox("구간요금이 복사되지 않았습니다.", vbCritical)
                        End If


                        Dim msStartArea As String
                        msStartArea = ""

                        msStartArea = msStartArea & "INSERT "
                        msStartArea = msStartArea & "INTO suChurgeStartArea "
                        msStartArea = msStartArea & "(distance,contract_code,user_code,tab_index) VALUES (" & _lastSaveTicks & ",'" & Replace(msv_접수상점, "'", "''") & "','" & GlobalState.DatabaseName & "'," & MainTabs.SelectedIndex & ")"
                        msStartArea = msStartArea & " ON DUPLICATE KEY UPDATE"
                        msStartArea = msStartArea & " old_contract_code='" & _areaSearchKey & "',tab_index=" & MainTabs.SelectedIndex & ","
                        msStartArea = msStartArea & "user_code='" & GlobalState.DatabaseName & "'"

                        sE17 = 0
                        sE17 = DataAccess2.ServerRegistry.Database.ExecuteSQL(msStartArea)
                        If sE17 <> -1 Then

                        Else

                        End If

                    End If
                End If
            End If
        Next

        Dim msv_History As String
        Dim msv_상점코드 As String
        Dim msv_Past_Memo As String
        Dim msv_HisTime As String

        msv_History = ""
        Call PS_배달가능동_만들기_20220411()
        Call 구간거리요금설정읽어오기()
        msv_HisTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        If msRowCount < 1 Then Exit Sub

        Call 구간별요금_기룍하기()


        msv_상점코드 = Trim(Str(GlobalState.m_상점코드))
        If GlobalState.m_상점코드 <> 0 Then
            msv_Past_Memo = "상점변경_" & msv_상점코드
            msv_History = "상점_변경_할인규정_구간거리" & msv_상점코드 & "_" & msv_HisTime

            Call Mqtt.Bridge.MqttService.SaveHistory_Insert(msv_Past_Memo, msv_History)

        End If

        MsgBox("구간거리가 입력되었습니다.", vbCritical)


    End Sub
    Sub 구간별요금_기룍하기()
        Dim msv_접수상점 As String
        Dim i1 As Integer
        If Me.RateGrid.SelectedRows.Count > 1 Then
            msv_접수상점 = ""
            For i1 = 0 To Me.RateGrid.RowCount - 1
                If Me.RateGrid.Rows(i1).Selected = True Then
                    msv_접수상점 = Me.RateGrid.Rows(i1).Cells(col_m_상점명.Index).Value.ToString
                    If msv_접수상점.Trim <> _areaSearchKey.Trim Then
                        Dim msLog_suChargeHistory As String
                        Dim msv_HisTime As String
                        msLog_suChargeHistory = ""
                        msv_HisTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")

                        msLog_suChargeHistory = "INSERT suChargeHistory"
                        msLog_suChargeHistory = msLog_suChargeHistory & vbCrLf & " SET do_work = '" & _currentAreaKey & "'"
                        msLog_suChargeHistory = msLog_suChargeHistory & vbCrLf & ",user_code = '" & GlobalState.DatabaseName & "'" & vbCrLf & ",worker = '" & msv_접수상점.Trim & "'"

                        Dim se16 As Long
                        se16 = 0
                        se16 = DataAccess2.ServerRegistry.Database.ExecuteSQL(msLog_suChargeHistory)
                        If se16 <> -1 Then

                        Else
                            MsgBox("구간요금기록이 실행되지 않았습니다.", vbCritical)
                        End If

                        Dim msLogCode As String
                        msLogCode = "구간요금기록"

                        Call App.Configuration.RecordLoader.InsertLogEntry("상점설정", "구간요금", msv_접수상점, "기록", 0, msLogCode)

                    End If
                End If
            Next
        End If
    End Sub
    Sub 상점읽어오기()
        On Error Resume Next
        If GlobalState.DatabaseName = "" Then Exit Sub
        Dim msSearchText As String
        msSearchText = ""
        If GlobalState.gb_지점_보임 = True Then
            msSearchText = "AND  branch_code='" & GlobalState.m_지점코드 & "'"
        End If

        Dim msSql As String
        msSql = ""
        msSql = "SELECT "
        msSql = msSql & vbCrLf & "A.contract_code,"
        msSql = msSql & vbCrLf & "A.contract_name,"
        msSql = msSql & vbCrLf & "A.user_code,"
        msSql = msSql & vbCrLf & "A.charge_code,"
        msSql = msSql & vbCrLf & "A.contract_from,"
        msSql = msSql & vbCrLf & "A.contract_to,"
        msSql = msSql & vbCrLf & "B.re_name,"
        msSql = msSql & vbCrLf & "A.tax_useing,"
        msSql = msSql & vbCrLf & "A.tax_rate,"
        msSql = msSql & vbCrLf & "A.sbs_num,"
        msSql = msSql & vbCrLf & "A.etc"
        msSql = msSql & vbCrLf & "FROM SU_ChargeEgo AS A"
        msSql = msSql & vbCrLf & "LEFT OUTER JOIN SY_User AS B On (A.worker_id=B.re_id)"
        msSql = msSql & vbCrLf & "WHERE A.user_code='" & GlobalState.DatabaseName & "'"
        msSql = msSql & vbCrLf & "AND A.contract_code <> ''"
        msSql = msSql & vbCrLf & "AND A.contract_from IS NOT NULL"
        msSql = msSql & vbCrLf & "AND A.contract_to IS NOT NULL"
        msSql = msSql & vbCrLf & "AND A.worker_id IN (SELECT re_id FROM SY_User WHERE user_code='" & GlobalState.DatabaseName & "' " & msSearchText
        msSql = msSql & ")" & vbCrLf & "ORDER BY A.user_code,worker_id"
        If DataAccess2.ServerRegistry.Database.GetDatatable(msSql, _agencyAdapter, _agencyTable) = False Then
            MessageBox.Show("쿼리 입력에서 오류가 있는지 확인하십시오.")
            Exit Sub
        End If
        Me.get_RateGrid.DataSource = _agencyTable

        If Me.get_RateGrid.RowCount < 1 Then Exit Sub
        Me.RateGrid.RowCount = Me.get_RateGrid.RowCount
        Dim i As Integer
        Dim j As Integer
        For i = 0 To Me.get_RateGrid.RowCount - 1
            For j = 0 To Me.get_RateGrid.ColumnCount - 1
                If Me.get_RateGrid.Rows(i).Cells(j).Value Is Nothing = True Then
                    Me.RateGrid.Rows(i).Cells(j).Value = ""
                Else
                    Me.RateGrid.Rows(i).Cells(j).Value = Me.get_RateGrid.Rows(i).Cells(j).Value
                End If
            Next
        Next
        Call 선택된갯수만큼_상점명복사하기()
    End Sub
    Sub 선택된갯수만큼_상점명복사하기()
        For i As Integer = 0 To Me.RateGrid.RowCount - 1
            If Me.RateGrid.Rows(i).Cells(col_m_거리.Index).Value > 0 _
               And Me.RateGrid.Rows(i).Cells(col_m_상점코드.Index).Value.ToString.Trim = "" Then
                If Me.RateGrid.Rows(i).Cells(col_m_완료.Index).Value <> 0 Then
                    Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value = "등록된구간요금이 없습니다."
                Else
                    Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value = "처리가 완료되지 않았습니다."
                End If
            Else
                If Me.RateGrid.Rows(i).Cells(col_m_완료.Index).Value <> 0 Then
                    If Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value.ToString.Trim = "" Then
                        Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value = "완료되지 않았습니다."
                    Else
                        If Me.RateGrid.Rows(i).Cells(col_m_거리.Index).Value > 0 _
                           And Me.RateGrid.Rows(i).Cells(col_m_완료.Index).Value > 0 Then
                            Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value = "구간요금이 설정되었습니다."
                        Else
                            Me.RateGrid.Rows(i).Cells(col_m_상점명.Index).Value = "구간요금을 확인하십시오."
                        End If
                    End If
                Else
                End If

            End If
        Next
    End Sub

End Class
End Namespace

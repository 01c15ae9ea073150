Imports AppGlobals
Imports App.DataAccess

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Public Sub 재등록상점_상태읽어오기_20220413()
        Dim cn As SqlClient.SqlConnection
        Dim r As SqlClient.SqlDataReader = Nothing
        cn = New SqlClient.SqlConnection
        Dim strQuery As String = ""
        strQuery = StringTable.StringTable.GetResourceString(660894)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661020)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661096)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661160)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661224)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661300)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661376)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661440)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661504)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661580)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661654)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661690)
        strQuery = strQuery & StringTable.StringTable.GetResourceString(661730) & _queryParams(0)
        DataAccess2.ServerRegistry.Server01.GetReader(cn, strQuery, r)
        If r.Read Then
            GlobalState.ReRegStatus = Val(StringTable.StringTable.GetResourceString(661762) & r.Item(StringTable.StringTable.GetResourceString(661768)))
            If GlobalState.ReRegStatus = 4 Then
                GlobalState.ReRegOption1 = Val(StringTable.StringTable.GetResourceString(661788) & r.Item(StringTable.StringTable.GetResourceString(661794)))
                GlobalState.ReRegOption2 = Val(StringTable.StringTable.GetResourceString(661822) & r.Item(StringTable.StringTable.GetResourceString(661828)))
                GlobalState.ReRegOption3 = Val(StringTable.StringTable.GetResourceString(661860) & r.Item(StringTable.StringTable.GetResourceString(661866)))
            Else
                GlobalState.ReRegOption1 = 0
                GlobalState.ReRegOption2 = 0
                GlobalState.ReRegOption3 = 0
            End If
            GlobalState.ShopSetting1 = Val(StringTable.StringTable.GetResourceString(661896) & r.Item(StringTable.StringTable.GetResourceString(661902)))
            GlobalState.ShopSetting2 = Val(StringTable.StringTable.GetResourceString(661916) & r.Item(StringTable.StringTable.GetResourceString(661922)))
            GlobalState.ShopSetting3 = Val(StringTable.StringTable.GetResourceString(661936) & r.Item(StringTable.StringTable.GetResourceString(661942)))
            GlobalState.ShopSetting4 = Val(StringTable.StringTable.GetResourceString(661962) & r.Item(StringTable.StringTable.GetResourceString(661968)))
            GlobalState.ShopSetting4Saved = GlobalState.ShopSetting4
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(cn, r)
    End Sub

    Sub 할인할증버턴클릭확인()
        _isMonitoring = True
        감시상태변경()
        If AppSession.CommissionState.ProcessMode = 5 Then
            Call frm_0_설정_할증설정하기_2020.ShowDialog()
        Else
            frm__0_설정_방식_할증설정하기.ShowDialog()
        End If
        할증설정읽어오기()
        할증내용화면표시하기()
        _isMonitoring = False
        감시상태변경()

    End Sub


    Sub 대리점권한설정_사용자입력하기()
        FRM_대리점권한설정_사용자입력.ID.Text = ""
        FRM_대리점권한설정_사용자입력.P1.Text = ""
        FRM_대리점권한설정_사용자입력.ShowDialog()

        If GlobalState.g_대리점권한설정_조회센터 <> "" Then
            Me.GetTitleLabel2().Text = GlobalState.g_대리점권한설정_조회센터
        End If
        Application.DoEvents()
    End Sub

    Private Sub NoOpHandlerOne3(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoOpHandlerTwo2(sender As Object, e As EventArgs)

    End Sub

    Private Sub ShowPackagingCompletedSettings(sender As Object, e As EventArgs)
        Frm_0_설정_2포장완료_상점별설정.ShowDialog()
    End Sub

    Private Shared Function SqlQuoteEscape(value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

    Public Sub 센터대리점읽기_20181128_1()
        Dim r As SqlClient.SqlDataReader = Nothing
        Dim cn As New SqlClient.SqlConnection



        If _isCenterLoaded Then
            Return
        End If
        _isCenterLoaded = True
        If GlobalState.gb_라이트모드 = True Then
            '우리점포 정보보기
            If GlobalState.g_라이트모드센터코드 = "" Then
                Me.GetFilterCombo().Items.Clear()

                Return
            End If


            Dim iCount As Integer

            Dim strQuery As String
            iCount = 0
            strQuery = ""
            strQuery = "select SU_Code,SU_Name,SU_Reserved10 from CompanyUnit"
            strQuery = strQuery & " where SU_Level='05" & SqlQuoteEscape(GlobalState.g_라이트모드센터코드) & "' and SU_Reserved9=2"
            strQuery = strQuery & StringTable.StringTable.GetResourceString(662138)
            strQuery = strQuery & "  order by SU_Code"

            GetFilterCombo().Items.Clear()
            GlobalState.g_대리점이름리스트 = ""
            Try

                DataAccess2.ServerRegistry.Server01.GetReader(cn, strQuery, r)
                Do While r.Read
                    Dim SC As String = r.Item("SU_Code")
                    Dim SN As String = "" & r.Item("SU_Name")
                    Dim SZ As Long = Val("" & r.Item("SU_Reserved10"))

                    If Not Trim(SN) = "" Then
                        Me.GetFilterCombo().Items.Add(SN)
                        If Not iCount = 0 Then
                            GlobalState.g_대리점이름리스트 = GlobalState.g_대리점이름리스트 & "," & SN
                            _callGroupName = _callGroupName & ",'" & SqlQuoteEscape(SN) & "'"
                            GlobalState.g_조회유닛N명칭 = _callGroupName
                        Else
                            GlobalState.g_대리점이름리스트 = SN
                            _callGroupName = "'" & SqlQuoteEscape(SN) & "'"
                            GlobalState.g_조회유닛N명칭 = _callGroupName
                        End If
                        iCount = iCount + 1
                        Frm_지연시간_전체설정.대리점리스트표시().RowCount = iCount
                        GetDealerGrid3().RowCount = iCount
                        GetDealerGrid3().Rows(iCount - 1).Cells(0).Value = SN
                        GetDealerGrid3().Rows(iCount - 1).Cells(1).Value = SC
                        GetDealerGrid3().Rows(iCount - 1).Cells(2).Value = SZ
                        Frm_지연시간_전체설정.대리점리스트표시().Rows(iCount - 1).Cells(1).Value = SN
                        Frm_지연시간_전체설정.대리점리스트표시().Rows(iCount - 1).Cells(2).Value = SZ
                        GlobalState.g_대리점목록코드(iCount) = SN
                        GlobalState.g_대리점목록ZT2N1(iCount) = CInt(SZ)

                        GlobalState.g_대리점목록ZT2N1(0) = iCount
                    End If

                Loop
                _currentCenterCode = GlobalState.g_대리점이름리스트


                If GetFilterCombo().Items.Count > 0 Then
                    Me.GetCustomerGrid().RowCount = GetFilterCombo().Items.Count + 1

                    Frm_지연시간_전체설정.대리점리스트표시().RowCount = GetFilterCombo().Items.Count
                    For K = 0 To GetFilterCombo().Items.Count - 1
                        GetCustomerGrid().Rows(K).Cells(0).Value = GetFilterCombo().Items(K).ToString
                    Next

                End If
                GetFilterCombo().Items.Add("전체매장")
                GetCustomerGrid().Rows(GetFilterCombo().Items.Count - 1).Cells(0).Value = "전체매장"
                DataAccess2.ServerRegistry.Server01.CloseReader(cn, r)
            Catch ex As Exception
                DataAccess2.ServerRegistry.Server01.CloseReader(cn, r)
                _isCenterLoaded = False
                MessageBox.Show(ex.Message)
            End Try
        Else
            If ReportBuilder.ItemTotal = 1 Then
                If ReportBuilder.ItemRemark = "" Then
                    Me.GetFilterCombo().Items.Clear()

                    Return
                End If
                Dim iCount As Integer

                Dim strQuery As String
                _callGroupName = ""
                GlobalState.g_조회유닛N명칭 = ""
                iCount = 0
                strQuery = "select SU_Code,SU_Name,SU_Reserved10 from CompanyUnit"
                strQuery = strQuery & StringTable.StringTable.GetResourceString(662442)
                strQuery = strQuery & StringTable.StringTable.GetResourceString(662490)
                strQuery = strQuery & " where SU_Code in (" & ReportBuilder.ItemRemark & ") and SU_Reserved9=1"
                strQuery = strQuery & StringTable.StringTable.GetResourceString(662580)
                strQuery = strQuery & "   order by SU_Type desc ,SU_Code"

                GetFilterCombo().Items.Clear()
                GlobalState.g_대리점이름리스트 = ""
                Try

                    DataAccess2.ServerRegistry.Server01.GetReader(cn, strQuery, r)
                    Do While r.Read
                        Dim SC As String = r.Item("SU_Code")
                        Dim SN As String = "" & r.Item("SU_Name")
                        Dim SZ As Long = Val("" & r.Item("SU_Reserved10"))

                        If Not Trim(SN) = "" Then



                            Me.GetFilterCombo().Items.Add(SN)
                            If Not iCount = 0 Then
                                GlobalState.g_대리점이름리스트 = GlobalState.g_대리점이름리스트 & "," & SN
                                _callGroupName = _callGroupName & ",'" & SqlQuoteEscape(SN) & "'"
                                GlobalState.g_조회유닛N명칭 = _callGroupName
                            Else
                                GlobalState.g_대리점이름리스트 = SN
                                _callGroupName = "'" & SqlQuoteEscape(SN) & "'"
                                GlobalState.g_조회유닛N명칭 = _callGroupName
                            End If
                            iCount = iCount + 1
                            Frm_지연시간_전체설정.대리점리스트표시().RowCount = iCount
                            GetDealerGrid3().RowCount = iCount
                            GetDealerGrid3().Rows(iCount - 1).Cells(0).Value = SN
                            GetDealerGrid3().Rows(iCount - 1).Cells(1).Value = SC
                            GetDealerGrid3().Rows(iCount - 1).Cells(2).Value = SZ
                            Frm_지연시간_전체설정.대리점리스트표시().Rows(iCount - 1).Cells(1).Value = SN
                            Frm_지연시간_전체설정.대리점리스트표시().Rows(iCount - 1).Cells(2).Value = SZ
                            GlobalState.g_대리점목록코드(iCount) = SN
                            GlobalState.g_대리점목록ZT2N1(iCount) = CInt(SZ)

                            GlobalState.g_대리점목록ZT2N1(0) = iCount

                        End If

                    Loop
                    _currentCenterCode = GlobalState.g_대리점이름리스트
                    GlobalState.g_TK장비센터리스트 = _callGroupName


                    If GetFilterCombo().Items.Count > 0 Then
                        Me.GetCustomerGrid().RowCount = GetFilterCombo().Items.Count + 1

                        Frm_지연시간_전체설정.대리점리스트표시().RowCount = GetFilterCombo().Items.Count
                        For K = 0 To GetFilterCombo().Items.Count - 1
                            GetCustomerGrid().Rows(K).Cells(0).Value = GetFilterCombo().Items(K).ToString
                        Next

                    End If
                    GetFilterCombo().Items.Add("전체매장")
                    GetCustomerGrid().Rows(GetFilterCombo().Items.Count - 1).Cells(0).Value = "전체매장"
                    DataAccess2.ServerRegistry.Server01.CloseReader(cn, r)
                Catch ex As Exception
                    DataAccess2.ServerRegistry.Server01.CloseReader(cn, r)
                    _isCenterLoaded = False
                    MessageBox.Show(ex.Message)
                End Try
            Else
                '구버전 사용하기
                If ReportBuilder.ItemRemark <> "" Then
                    GlobalState.g_b장비지연시간조회 = True
                End If
                Me.GetFilterCombo().Items.Clear()
                GetFilterCombo().Items.Add(GlobalState.DatabaseName)
                GetFilterCombo().Items.Add("전체매장")
            End If
        End If
    End Sub

End Class
End Namespace

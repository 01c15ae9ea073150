Imports System.Data.SqlClient
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form


    Public Sub 직접검색_명칭검색_결과표시하기()
        Dim b번지찾기 As Boolean
        Dim bl선택동주소구분 As Boolean
        Dim gint검색배열번호 As Integer
        Dim int번지사이 As Integer = 0
        bl선택동주소구분 = False
        ResultDongText = ""
        ResultLotNumber = ""
        Dim dummy_번호 As String
        Dim str선택동번지 As String
        Dim gAny_번지 As String
        Dim gAny_법정동리동_코드 As String
        Dim gStr뒤에나온번지 As String
        Dim gStr_전주소 As String

        If gb초기화면여부 Then
            제일처음_기본화면설정하기20150515()
            Exit Sub
        End If

        gint검색배열번호 = -1
        gint검색배열번호 = 선택동_배달동여부_확인_별표_붙은경우여부(gstr_동번지)
        If gint검색배열번호 >= 0 Then
            bl선택동주소구분 = True 'True = 선택한 동이 면내동임
        End If
        If bl선택동주소구분 = False Then
            제일처음_기본화면설정하기20150515()
            MsgBox("해당동 번지를 찾을수 없습니다. 나머지 3개 면에서 찾아 주세요.", vbCritical)
            Exit Sub
        End If

        str선택동번지 = gstr_동번지
        dummy_번호 = ""
        b번지찾기 = False
        If gb기본화면여부 = 0 Then
            ActiveCheckBox.Checked = True
        Else
            ActiveCheckBox.Checked = False
        End If
        동이름_주소_번지구분하기()
        If tb직접검색.Text = "" Then
            Exit Sub
        End If

        LastSearchAddress = gstr선택번지정보
        gAny_번지 = ""
        gAny_법정동리동_코드 = ""
        gStr뒤에나온번지 = ""
        App.Configuration.RecordLoader.ParseResponseFields(gAny_번지, gAny_법정동리동_코드, LastSearchAddress, 0)

        If gAny_번지 <> "" And gAny_법정동리동_코드 <> "" Then
            DetailAddress = CStr(MAPCoordinate520(gAny_번지))
            DestinationCoordinate = CStr(MAPCoordinate520(gAny_법정동리동_코드))

            '   lat long 을 서로 바꾸어 줍니다
            If DetailAddress.Substring(0, 3) <> "126" Then
                Dim temp_ID As String
                temp_ID = DestinationCoordinate
                DestinationCoordinate = DetailAddress
                DetailAddress = temp_ID
            End If

            GetDealerPanel.Visible = False
            If GetSummaryPanel.Visible Then
                GetSummaryPanel.Visible = False
            End If

            md지도보기.Visible = True
            HeaderPanel.Visible = True
            HeaderPanel.BringToFront()

            '' 해당 화면에서 요금LAble1 표시 및 요금 구하기 는 좌표 설정하고 해야함
            GetLocationGrid2.Visible = False
            btn선택요금제주소지설정.Visible = False
            ComputeDistanceText()

            v거리 = CLng(Val(DistanceText))
            IsLocationShown = True
            wwwmap지도위치정하기(0)

            wb지도보기.Visible = True
            ResolvedAddress = ""
            If ContentLookup.ContentFetcher.TryLookupByMode(gstr선택번지정보, ContentLookup.ContentFetcher.LookupMode.Address, ResolvedAddress, dummy_번호) Then
                gStr_전주소 = ""
                gStr_전주소 = ResolvedAddress
            End If
            StatusLabel.Text = ResolvedAddress
            If ActiveCheckBox.Checked Then
                gstr적용지역주소 = ResolvedAddress
            Else
                LastSearchAddress = gstr적용지역주소
            End If

            ResultLotNumber = dummy_번호
            ResultDongText = ResolvedAddress

            해당상점예외지역_전체그리기()
            LayoutHelpers.BrowserScriptHelper.NavigateToPopup(wb지도보기, ProvinceCode, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)

            지도검색결과_동번지내_요금_표시하기20150515(str선택동번지)

            If PendingHomeReset Then
                PendingHomeReset = False
                초기화면버턴누른효과(0, 1)
                Exit Sub
            End If
            tb직접검색.Enabled = False
        Else
            MessageBox.Show("면 주소 찾기 실패-직접검색_명칭검색_결과처리-좌표를 찾을수 없음")
            IsLocationShown = False
            tb직접검색.Text = ""
        End If
        tb번지_좌측기준_좌측입력란1.Focus()

    End Sub

    Public Sub 지도검색하기()
        Dim b선택동주소구분 As Boolean
        Dim str주소검색values As String = ""
        On Error Resume Next
        Dim str면주소 As String
        Dim str동주소 As String
        str면주소 = ""
        str동주소 = ""
        Dim encodingString2 As String = Trim(gstr적용_배경_선택지역_주소)
        b선택동주소구분 = False
        Dim items() As String = encodingString2.Split(","c)
        Dim itemsNum As Integer = items.Length

        If gb기본화면여부 = 0 Then
            ActiveCheckBox.Checked = True
        Else
            ActiveCheckBox.Checked = False
        End If

        Dim strOldmapData2 As String
        strOldmapData2 = cmb지역그룹.Text
        str면주소 = strOldmapData2

        If tb직접검색.Text = "" Then
            Exit Sub
        End If
        If itemsNum = 1 Then
            If gb읍면동찾기여부Check And strOldmapData2 <> "" Then
                If Mid(tb직접검색.Text.Trim, 1, 1) >= StringTable.StringTable.GetResourceString(1267754) And Mid(tb직접검색.Text.Trim, 1, 1) <= StringTable.StringTable.GetResourceString(1267760) Then
                    gstr적용지역주소 = strOldmapData2 & "," & tb직접검색.Text.Trim
                Else
                    gstr적용지역주소 = tb직접검색.Text.Trim
                End If
                str주소검색values = Replace((gstr적용_배경_선택지역_주소 & "," & gstr적용지역주소), ",", "")
            Else
                gstr적용지역주소 = tb직접검색.Text.Trim
                str주소검색values = Replace((gstr적용_배경_선택지역_주소 & StringTable.StringTable.GetResourceString(1267784) & gstr적용지역주소), StringTable.StringTable.GetResourceString(1267790), "")
            End If
            LastSearchAddress = gstr적용지역주소
            Dim Any_동이름 As String
            Dim gAny_번지 As String
            Dim Any_배달동이름 As String
            Dim b동이름찾기 As Boolean

            Any_동이름 = ""
            gAny_번지 = ""
            Any_배달동이름 = ""
            b동이름찾기 = True
            Any_동이름 = ""
            gAny_번지 = ""
            Any_배달동이름 = ""
            Call App.Configuration.RecordLoader.ParseResponseFields(Any_동이름, gAny_번지, str주소검색values, 0)

            If Any_동이름 <> "" And gAny_번지 <> "" Then
                DetailAddress = CStr(MAPCoordinate520(Any_동이름))
                DestinationCoordinate = CStr(MAPCoordinate520(gAny_번지))
                If DetailAddress.Substring(0, 3) <> "126" Then
                    Dim temp_ID As String
                    temp_ID = DestinationCoordinate
                    DestinationCoordinate = DetailAddress
                    DetailAddress = temp_ID

                End If

                Call ComputeDistanceText()

                v거리 = CLng(Val(DistanceText))
                IsLocationShown = True

                GetLocationGrid2.Visible = False
                md지도보기.Visible = True
                btn선택요금제주소지설정.Visible = False

                If ContentLookup.ContentFetcher.TryLookupByMode(str주소검색values, ContentLookup.ContentFetcher.LookupMode.Address, ResolvedAddress, str동주소) Then
                    StatusLabel.Text = ResolvedAddress
                    If ActiveCheckBox.Checked Then
                        If ResolvedAddress = "" Then
                            gstr적용지역주소 = LastSearchAddress
                        Else
                            gstr적용지역주소 = str면주소 & StringTable.StringTable.GetResourceString(1267806) & ResolvedAddress
                        End If
                    End If
                Else
                    StatusLabel.Text = ""
                End If

                ResultLotNumber = str동주소
                ResultDongText = ResolvedAddress

                해당상점예외지역_전체그리기()

                LayoutHelpers.BrowserScriptHelper.NavigateToPopup(wb지도보기, ProvinceCode, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)
                지도검색결과_요금_표시하기()
            Else
                MessageBox.Show("면 주소 찾기 실패-명칭직접검색")
                IsLocationShown = False
                tb직접검색.Text = ""

            End If
        Else
            For i = 0 To itemsNum - 1

                If gb읍면동찾기여부Check And strOldmapData2 <> "" Then

                    If Mid(tb직접검색.Text.Trim, 1, 1) >= StringTable.StringTable.GetResourceString(1267868) And Mid(tb직접검색.Text.Trim, 1, 1) <= StringTable.StringTable.GetResourceString(1267874) Then
                        gstr적용지역주소 = strOldmapData2 & " " & tb직접검색.Text.Trim
                    Else
                        gstr적용지역주소 = tb직접검색.Text.Trim
                    End If
                    str주소검색values = Replace((items(i) & " " & gstr적용지역주소), ",", "")
                Else
                    gstr적용지역주소 = tb직접검색.Text.Trim
                    str주소검색values = Replace((items(i) & " " & gstr적용지역주소), StringTable.StringTable.GetResourceString(1267904), "")
                End If
                LastSearchAddress = gstr적용지역주소
                Dim Any_동이름 As String
                Dim gAny_번지 As String
                Dim Any_배달동이름 As String

                Any_동이름 = ""
                gAny_번지 = ""
                Any_배달동이름 = ""
                Call App.Configuration.RecordLoader.ParseResponseFields(Any_동이름, gAny_번지, str주소검색values, 0)

                If Any_동이름 <> "" And gAny_번지 <> "" Then
                    DetailAddress = CStr(MAPCoordinate520(Any_동이름))
                    DestinationCoordinate = CStr(MAPCoordinate520(gAny_번지))
                    If DetailAddress.Substring(0, 3) <> "126" Then
                        Dim temp_ID As String
                        temp_ID = DestinationCoordinate
                        DestinationCoordinate = DetailAddress
                        DetailAddress = temp_ID
                    End If

                    Call ComputeDistanceText()

                    v거리 = CLng(Val(DistanceText))
                    IsLocationShown = True

                    GetLocationGrid2.Visible = False
                    btn선택요금제주소지설정.Visible = False
                    GetDealerPanel.Visible = False
                    md지도보기.Visible = True

                    If ContentLookup.ContentFetcher.TryLookupByMode(str주소검색values, ContentLookup.ContentFetcher.LookupMode.Address, ResolvedAddress, str동주소) Then
                        StatusLabel.Text = ResolvedAddress
                        If ActiveCheckBox.Checked Then
                            If ResolvedAddress = "" Then
                                gstr적용지역주소 = LastSearchAddress
                            Else
                                gstr적용지역주소 = str면주소 & StringTable.StringTable.GetResourceString(1267910) & ResolvedAddress
                            End If
                        End If
                    Else
                        StatusLabel.Text = ""
                    End If

                    ResultLotNumber = str동주소
                    ResultDongText = ResolvedAddress

                    해당상점예외지역_전체그리기()

                    LayoutHelpers.BrowserScriptHelper.NavigateToPopup(wb지도보기, ProvinceCode, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)

                    지도검색결과_요금_표시하기()
                    b선택동주소구분 = True
                    Exit For
                End If
            Next i


            If b선택동주소구분 = True Then

                If v거리 > 190000 Then
                    MessageBox.Show("지정된 멤버사에 해당주소주변@에 찾아지가 없습니다 다른지역에서 찾아 주세요")
                    IsLocationShown = False
                    tb직접검색.Text = ""
                    StatusLabel.Text = ""
                    tb직접검색.Enabled = True
                End If
            Else
                MessageBox.Show("지정된 멤버사에 해당주소없습니다 다른지역에서 찾아 주세요")
                IsLocationShown = False
                tb직접검색.Text = ""
                StatusLabel.Text = ""
                tb직접검색.Enabled = True
            End If
        End If
    End Sub

    Public Sub 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
        AddressLabel.Text = Format(v거리, "#,##0원")

        gINT기본료포함연장_출발지점 = 0
        Dim dbl지역추가비용합계 As Long = 0
        Dim dbl동지역추가요금 As Long = 0
        Dim dbl지도영역요금 As Long = 0
        Dim int지도영역요금존재여부 As Integer = 0

        gINT출발지점요금_거리내요금 = 0

        Dim num배열주소 As Integer = 0

        For num배열주소 = 0 To 99
            If v거리 >= RangeLowerBounds(num배열주소) And v거리 <= RangeUpperBounds(num배열주소) Then
                gINT출발지점요금_거리내요금 = RangeSurcharges(num배열주소)
                Exit For
            ElseIf num배열주소 = 51 Then
                MsgBox("해당거리에 해당하는 요금을 찾을 수 없음", vbCritical)
                Exit Sub
            End If
        Next

        If gb추가거리요금기준여부 Then
            gINT기본료포함연장_출발지점 = gINT출발지점요금_거리내요금 + gINT기준거리_연장거리추가요금
        Else
            gINT기준거리_연장거리추가요금 = 0
            gINT기본료포함연장_출발지점 = gINT출발지점요금_거리내요금
        End If

        If gINT기본료포함연장_출발지점 = 0 Then
            Exit Sub
        End If

        지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(dbl지도영역요금, int지도영역요금존재여부)
        If int지도영역요금존재여부 = 0 And dbl지도영역요금 <> 0 Then  ''  0 인경우는 찾은 경우임

            gINT기본료포함연장_출발지점 = dbl지도영역요금


        Else

            ' 동그룹 추가요금 . 같은 선불수수료로 배달이 가능한 지역 그룹. TB단일동명그룹_보다 우선 한다.
            Dim AddPrice As Long = 0
            Dim s_sql As String = ""
            Dim dr As SqlDataReader = Nothing
            Dim cn As New SqlConnection

            s_sql = "SELECT  추가요금"
            s_sql = s_sql & " FROM" & gStr적용년월업무 & "TB메뉴_대리점_요금제supplyPrice_동별그룹 WHERE   C0000 = " & gstr_대리점ID & "  and 동그룹 =    '" & cmb지역그룹.Text.Trim.Replace("'", "''") & "'"
            AddPrice = Long.Parse(StringTable.StringTable.GetResourceString(1267376) & DataAccess2.ServerRegistry.Database.GetOneValue(s_sql))

            If AddPrice > 0 Then
                gINT기본료포함연장_출발지점 = AddPrice + gINT기준거리_연장거리추가요금 + dbl지도영역요금
            Else
                If dbl지도영역요금 <> 0 And int지도영역요금존재여부 = 1 Then
                    ' 주소 포함 지역인 경우
                    gINT기본료포함연장_출발지점 = gINT기본료포함연장_출발지점 + dbl지도영역요금

                End If
            End If

        End If
    End Sub

    Public Sub 요금제_고정요금제인경우_요금표시()
        gINT기본료포함연장_출발지점 = S고정요금제비

    End Sub

    Public Sub 요금제_대리점_지정요금제인경우_거리계산_요금표시()
        Dim 기본요금 As Long = 0
        Dim 추가비용 As Long = 0
        AddressLabel.Text = Format(v거리, "#,##0원")

        gINT기본료포함연장_출발지점 = 0

        ' 20130529 수정한 부분   원래 소스
        gINT기본료포함연장_출발지점 = S고정요금제비

        Dim dbl지도영역요금 As Long = 0
        Dim int지도영역요금존재여부 As Integer = 0
        지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(dbl지도영역요금, int지도영역요금존재여부)
        If int지도영역요금존재여부 = 0 And dbl지도영역요금 <> 0 Then  ''  0 인경우는 찾은 경우임
            gINT기본료포함연장_출발지점 = dbl지도영역요금
        Else
            ' 동그룹 추가요금 . 같은 선불수수료로 배달이 가능한 지역 그룹. TB단일동명그룹_보다 우선 한다.
            Dim AddPrice As Long = 0
            Dim s_sql As String = ""
            Dim dr As SqlDataReader = Nothing
            Dim cn As New SqlConnection

            s_sql = "SELECT  추가요금"
            s_sql = s_sql & " FROM" & gStr적용년월업무 & "TB메뉴_대리점_요금제supplyPrice_동별그룹 WHERE   C0000 = " & gstr_대리점ID & "  and 동그룹 =    '" & cmb지역그룹.Text.Trim.Replace("'", "''") & "'"
            AddPrice = Long.Parse(StringTable.StringTable.GetResourceString(1267624) & DataAccess2.ServerRegistry.Database.GetOneValue(s_sql))

            If AddPrice > 0 Then
                gINT기본료포함연장_출발지점 = AddPrice + gINT기준거리_연장거리추가요금 + dbl지도영역요금
            Else
                If dbl지도영역요금 <> 0 And int지도영역요금존재여부 = 1 Then
                    ' 주소 포함 지역인 경우
                    gINT기본료포함연장_출발지점 = gINT기본료포함연장_출발지점 + dbl지도영역요금

                End If
            End If

        End If

    End Sub

End Class
End Namespace

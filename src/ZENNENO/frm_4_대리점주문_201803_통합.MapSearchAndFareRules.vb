' Searches the typed address against the base address list, turns the first match into map
' coordinates and a distance, then prices the delivery. 지도검색하기 builds GlobalState.SearchKeyword,
' parses the combined address, and stores Latitude and Longitude. It then sets
' GlobalState.Distance, switches the panels and status label, and calls the map and fare display
' routines. The fare routines combine a distance-bracket table, a map-zone lookup and a per-dong
' database value into GlobalState.DeliveryFee; the fixed plan just copies FixedFee. These routines
' read Distance, Latitude, Longitude and the dealer combo text, so they rely on a prior successful
' search.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports ContentLookup
Imports LayoutHelpers
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True when a search resolves to coordinates and False on every failure path; it is passed
    ''' to CalculateDistance.
    ''' </summary>
    Dim tBln_DP_금액_있음 As Boolean
    ''' <summary>
    ''' Filled by the LastDongName lookup, then shown in StatusLabel and copied into tStr_선택동.
    ''' </summary>
    Dim tStr_선택동번호 As String
    Dim tStr_선택동 As String

    Public Sub 지도검색하기()
        Dim chek_int   As Boolean
        Dim tStr_배달동 As String
        Dim tStr_대표지역 As String
        Dim tStr_임시주소 As String
        Dim tStr_검색키워드_해당주소 As String = ""

        ' A runtime error in any later step, such as Substring on a short Latitude, skips only
        ' that statement, so the UI updates after it still run with whatever values were left.
        On Error Resume Next

        Dim tmp_yy     As Integer
        Dim arr_Add()  As String

        tStr_대표지역 = ""
        tStr_임시주소 = ""

        Me.tStr_선택동 = ""
        Me.JibunAddress = ""

        tStr_검색키워드_해당주소 = Trim(GlobalState.BaseAddressList)
        chek_int = False
        ' Splitting an empty list still yields one empty element, so an empty BaseAddressList
        ' takes the single-entry branch.
        arr_Add = tStr_검색키워드_해당주소.Split(","c) '해당 문자로 문자열을 분리해서 배열에 할당

        tmp_yy = arr_Add.Length '할당된 개수 확인

        '   지역에서 변경할때
        tStr_배달동 = Me.GetDealerComboBox.Text
        tStr_대표지역 = tStr_배달동

        ' Nothing is searched for an empty box; whitespace-only text passes this check and is
        ' trimmed later.
        If Me.GetNoteTextBox.Text = "" Then
            Exit Sub
        End If

        If tmp_yy = 1 Then

            If GlobalState.UseRegionPrefix And Me.GetDealerComboBox.Text <> "" Then
                ' The dealer area is prefixed only when the trimmed input starts with a digit,
                ' e.g. dealer "역삼동" and input "123-4" give "역삼동+123-4"; other input is used alone.
                If Mid(Me.GetNoteTextBox.Text.Trim, 1, 1) >= "0" And Mid(Me.GetNoteTextBox.Text.Trim, 1, 1) <= "9" Then
                    GlobalState.SearchKeyword = Me.GetDealerComboBox.Text & "+" & Me.GetNoteTextBox.Text.Trim
                Else
                    GlobalState.SearchKeyword = Me.GetNoteTextBox.Text.Trim
                End If
            Else
                GlobalState.SearchKeyword = Me.GetNoteTextBox.Text.Trim
            End If

            ' Removing commas joins the base address and keyword with no separator, e.g. "A" and
            ' "B" become "AB".
            tStr_검색키워드_해당주소 = Replace(GlobalState.BaseAddressList & "," & GlobalState.SearchKeyword, ",", "")

            Me.LastAddressText = GlobalState.SearchKeyword

            Dim 동이름 As String
            Dim 지번주소 As String
            Dim 도로명주소 As String
            동이름 = ""
            지번주소 = ""
            도로명주소 = ""

            ' Both outputs must come back non-empty for the search to count as found; otherwise
            ' the failure branch clears the input.
            Call RecordLoader.ParseResponseFields(동이름, 지번주소, tStr_검색키워드_해당주소, 0)
            If 동이름 <> "" And 지번주소 <> "" Then

                Me.Latitude = CStr(MAPCoordinate520(동이름))
                Me.Longitude = CStr(MAPCoordinate520(지번주소))

                Dim tmp_변환 As String
                ' Latitude is expected to hold the value beginning with "520"; if it doesn't, the
                ' two values are exchanged.
                If Me.Latitude.Substring(0, 3) <> "520" Then
                    tmp_변환 = Me.Longitude
                    Me.Longitude = Me.Latitude
                    Me.Latitude = tmp_변환
                End If

                tBln_DP_금액_있음 = True
                Me.CalculateDistance(tBln_DP_금액_있음)

                '최초 검색시 배달비 변경하게 한다
                GlobalState.Distance = CLng(Val(Me._distanceText))

                tBln_DP_금액_있음 = True

                Me.GetCustomerGrid.Visible = False
                Me.GetButtonPanel.Visible = True
                Me.GetFooterPanel.Visible = False

                ' StatusLabel shows the dong number only when the lookup succeeds; JibunAddress
                ' takes the temporary address either way.
                If ContentFetcher.TryLookupByMode(tStr_검색키워드_해당주소, ContentFetcher.LookupMode.LastDongName, Me.tStr_선택동번호, tStr_임시주소) = True Then
                    Me.StatusLabel.Text = Me.tStr_선택동번호
                Else
                    Me.StatusLabel.Text = ""
                End If
                Me.JibunAddress = tStr_임시주소
                Me.tStr_선택동 = Me.tStr_선택동번호

                Call 해당상점예외지역_전체그리기()

                ' The popup receives the map centre, the found point and the distance text.
                Call BrowserScriptHelper.NavigateToPopup(Me.GetPreviewBrowser2, Me._mapLatitude, Me._mapLongitude, Me.Latitude, Me.Longitude, Me._distanceText, True)
                '---------------    지도검색결과    화면에 요금 표시하기   ----------------------
                Call 지도검색결과_요금_표시하기_20170413()

            Else
                MessageBox.Show("주소 검색결과 정확한처리가 되지않았습니다.")
                tBln_DP_금액_있음 = False
                Me.GetNoteTextBox.Text = ""

                Me.GetNoteTextBox.Enabled = Me.Enabled
            End If

        Else
            ' Each base address is tried in order with the same keyword; the first that parses to
            ' both fields wins and the loop stops.
            For i As Integer = 0 To tmp_yy - 1
                If GlobalState.UseRegionPrefix And tStr_대표지역 <> "" Then
                    If Mid(Me.GetNoteTextBox.Text.Trim, 1, 1) >= "0" And Mid(Me.GetNoteTextBox.Text.Trim, 1, 1) <= "9" Then
                        GlobalState.SearchKeyword = tStr_대표지역 & "+" & Me.GetNoteTextBox.Text.Trim
                    Else
                        GlobalState.SearchKeyword = Me.GetNoteTextBox.Text.Trim
                    End If
                Else
                    GlobalState.SearchKeyword = Me.GetNoteTextBox.Text.Trim
                End If
                tStr_검색키워드_해당주소 = Replace(arr_Add(i) & "," & GlobalState.SearchKeyword, ",", "")

                Me.LastAddressText = GlobalState.SearchKeyword

                Dim 동이름 As String
                Dim 지번주소 As String
                Dim 도로명주소 As String
                동이름 = ""
                지번주소 = ""
                도로명주소 = ""

                Call RecordLoader.ParseResponseFields(동이름, 지번주소, tStr_검색키워드_해당주소, 0)

                If 동이름 <> "" And 지번주소 <> "" Then

                    ' Here the coordinates are stored as returned, without the "520" swap check of
                    ' the single-entry branch.
                    Me.Latitude = CStr(MAPCoordinate520(동이름))
                    Me.Longitude = CStr(MAPCoordinate520(지번주소))

                    tBln_DP_금액_있음 = True
                    Me.CalculateDistance(tBln_DP_금액_있음)
                    '최초 검색시 배달비 변경하게 한다
                    GlobalState.Distance = CLng(Val(Me._distanceText))
                    Me.GetCustomerGrid.Visible = False
                    Me.GetFooterPanel.Visible = False
                    Me.GetToolbarPanel.Visible = False
                    Me.GetButtonPanel.Visible = True

                    If ContentFetcher.TryLookupByMode(tStr_검색키워드_해당주소, ContentFetcher.LookupMode.LastDongName, Me.tStr_선택동번호, tStr_임시주소) = True Then
                        Me.StatusLabel.Text = Me.tStr_선택동번호
                    Else
                        Me.StatusLabel.Text = ""
                    End If
                    Me.JibunAddress = tStr_임시주소
                    Me.tStr_선택동 = Me.tStr_선택동번호

                    '  여기가 최초로 계산하는 부분이다  요금까지 산정하도록한다
                    Call 해당상점예외지역_전체그리기()
                    Call BrowserScriptHelper.NavigateToPopup(Me.GetPreviewBrowser2, Me._mapLatitude, Me._mapLongitude, Me.Latitude, Me.Longitude, Me._distanceText, True)
                    '---------------    지도검색결과    화면에 요금 표시하기   ----------------------
                    Call 지도검색결과_요금_표시하기_20170413()

                    chek_int = True
                    Exit For
                End If

            Next

            If chek_int = True Then
                ' Only this multi-entry path checks the limit; above 190000 the fare flag, input
                ' and status are cleared, although the map and fare display above have already
                ' run.
                If GlobalState.Distance > 190000 Then
                    MessageBox.Show("고객님이 사시는곳 은 특수 지역입니다. 010-1234-5678 상담바랍니다.")
                    tBln_DP_금액_있음 = False
                    Me.GetNoteTextBox.Text = ""
                    Me.StatusLabel.Text = ""
                    Me.GetNoteTextBox.Enabled = True
                End If
            Else
                ' No base address produced a match.
                MessageBox.Show("대리점 주소를먼저 선택하세요")
                Me.tBln_DP_금액_있음 = False
                Me.GetNoteTextBox.Text = ""
                Me.StatusLabel.Text = ""
                Me.GetNoteTextBox.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the first dealer combo item matching GlobalState.SelectedDongName and
    ''' selects that item, or returns -1 when nothing matches.
    ''' </summary>
    Public Function 선택동_배달동여부_확인_별표_붙은경우여부(s_동이름 As String) As Integer

        선택동_배달동여부_확인_별표_붙은경우여부 = -1
        Dim tStr_내부는_원래1_별표붙은경우2 As String
        Dim tStr_치환된동이름 As String
        tStr_내부는_원래1_별표붙은경우2 = ""

        tStr_치환된동이름 = ""

        ' Asterisks are stripped from both the selected name and each item, so "역삼*" compares as
        ' "역삼".
        tStr_내부는_원래1_별표붙은경우2 = Replace(Trim(GlobalState.SelectedDongName), "*", "") '20170304 수정

        For i As Integer = 0 To Me.GetDealerComboBox.Items.Count - 1

            tStr_치환된동이름 = Replace(Me.GetDealerComboBox.Items.Item(i), "*", "")
            If Len(tStr_치환된동이름) > 0 Then
                ' First pass: the item is a prefix of the selected name ("역삼1동" matches item
                ' "역삼"), or the item appears anywhere in DeliveryAreaText.
                If (Mid(tStr_내부는_원래1_별표붙은경우2, 1, Len(tStr_치환된동이름)) = tStr_치환된동이름) Then
                    선택동_배달동여부_확인_별표_붙은경우여부 = i
                    ' IsSearchMatched is True only while Text is assigned, so code triggered by
                    ' that assignment can tell the change came from this match.
                    IsSearchMatched = True
                    Me.GetDealerComboBox.Text = Me.GetDealerComboBox.Items.Item(i)
                    IsSearchMatched = False
                    Exit Function

                ElseIf GlobalState.DeliveryAreaText.IndexOf(tStr_치환된동이름) >= 0 Then
                    선택동_배달동여부_확인_별표_붙은경우여부 = i
                    IsSearchMatched = True
                    Me.GetDealerComboBox.Text = Me.GetDealerComboBox.Items.Item(i)
                    IsSearchMatched = False
                    Exit Function
                End If
            End If

        Next

        ' Second pass: some dong names are rewritten to the combo's spelling before matching, e.g.
        ' "구산동1" becomes "갈현1동".
        tStr_내부는_원래1_별표붙은경우2 = Replace(tStr_내부는_원래1_별표붙은경우2, "구산동1", "갈현1동") '20171222
        tStr_내부는_원래1_별표붙은경우2 = Replace(tStr_내부는_원래1_별표붙은경우2, "구산동2", "갈현2동") '20171222
        tStr_내부는_원래1_별표붙은경우2 = Replace(tStr_내부는_원래1_별표붙은경우2, "봉재산동", "봉산동")  '20180420
        tStr_내부는_원래1_별표붙은경우2 = Replace(tStr_내부는_원래1_별표붙은경우2, "당하동", "당한동")  '20180420
        tStr_내부는_원래1_별표붙은경우2 = Replace(tStr_내부는_원래1_별표붙은경우2, "관암산동", "관암동")  '20180420
        For i As Integer = 0 To Me.GetDealerComboBox.Items.Count - 1
            tStr_치환된동이름 = Replace(Me.GetDealerComboBox.Items.Item(i), "*", "")
            If Len(tStr_치환된동이름) > 0 Then
                ' The shorter string must be a prefix of the longer; equal lengths require
                ' equality. An empty selected name matches the first non-empty item here, because
                ' Mid(item, 1, 0) is "".
                If tStr_내부는_원래1_별표붙은경우2.Length > tStr_치환된동이름.Length Then
                    If Mid(tStr_내부는_원래1_별표붙은경우2, 1, Len(tStr_치환된동이름)) = tStr_치환된동이름 Then
                        선택동_배달동여부_확인_별표_붙은경우여부 = i
                        IsSearchMatched = True
                        Me.GetDealerComboBox.Text = Me.GetDealerComboBox.Items.Item(i)
                        IsSearchMatched = False
                        ' Leaving the loop keeps the index just set as the return value.
                        Exit For
                    End If

                Else
                    If Mid(tStr_치환된동이름, 1, Len(tStr_내부는_원래1_별표붙은경우2)) = tStr_내부는_원래1_별표붙은경우2 Then '검색되는 단어가 지역보다 짧은경우
                        선택동_배달동여부_확인_별표_붙은경우여부 = i
                        IsSearchMatched = True
                        Me.GetDealerComboBox.Text = Me.GetDealerComboBox.Items.Item(i)
                        IsSearchMatched = False
                        Exit For
                    End If
                End If
            End If
        Next

    End Function

    Private Sub HandleUnusedEvent( _
ByVal sender As System.Object, _
ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds region-prefixed search text; for Ulsan regions, keywords containing any of five place
    ''' terms get plain "울산 ", e.g. "울산 남구" with "언양읍" gives "울산 언양읍" instead of "울산 남구 언양읍".
    ''' </summary>
    Public Function 예외주소검사하기(ByVal S대표지역 As String, ByVal s검색keyword As String) As String

        If S대표지역.IndexOf("울산") >= 0 Then
            If s검색keyword.IndexOf("언양") >= 0 Then
                Return "울산 " & s검색keyword
            ElseIf s검색keyword.IndexOf("웅촌") >= 0 Then
                Return "울산 " & s검색keyword
            ElseIf s검색keyword.IndexOf("온산") >= 0 Then
                Return "울산 " & s검색keyword
            ElseIf s검색keyword.IndexOf("방기") >= 0 Then
                Return "울산 " & s검색keyword
            ElseIf s검색keyword.IndexOf("북구") >= 0 Then
                Return "울산 " & s검색keyword
            End If
        End If

        Return S대표지역 & " " & s검색keyword

    End Function

    ''' <summary>
    ''' Returns True when the length fits the number's prefix; lengths count every character, dashes
    ''' included.
    ''' </summary>
    Public Function 전화번호_글자수_오류확인(ByVal S_확인전화번호 As String) As Boolean
        ' "02" numbers need more than 10 trimmed characters: "02-123-4567" (11) passes,
        ' "0212345678" (10) fails.
        If Mid(S_확인전화번호, 1, 2) = "02" Then
            If Len(S_확인전화번호.Trim()) > 10 Then
                '데이타 확인완료
            Else
                전화번호_글자수_오류확인 = False
                Exit Function
            End If
        ElseIf Mid(S_확인전화번호, 1, 3) = "010" Then
            ' "010" numbers need at least 13 trimmed characters, e.g. "010-1234-5678".
            If Len(S_확인전화번호.Trim()) < 13 Then '-------글자수 수정 
                전화번호_글자수_오류확인 = False
                Exit Function
            End If
        Else '전화번호 가 011, 016. ,070 등 핸드폰이 4자리인경우만 계산한다.
            ' Other prefixes need at least 12 untrimmed characters, e.g. "011-123-4567"; a leading
            ' space also lands here because prefixes are checked untrimmed.
            If Len(S_확인전화번호) < 12 Then
                전화번호_글자수_오류확인 = False
                Exit Function
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns a map-zone amount and its mode (0 fixed, 1 surcharge); when no zone matches, it
    ''' returns the dong's configured amount instead.
    ''' </summary>
    Public Sub 지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922( _
                                                ByRef L_돌려줄_계산금액 As Long, _
                                                ByRef I_0고정_1할증요금방식 As Integer _
)

        Dim tStr_배달동  As String = Me.GetDealerComboBox.Text
        Dim S_해당동_설정금액 As Long = 0

        Dim 리턴값       As Boolean = False
        Dim 구역ID       As Long = 0
        Dim 계산구역배달비 As Long = 0
        Dim tStr_할증_0고정_1 As Integer = 0
        Dim tKilometer As Integer = 0
        ' Looks up by agency code, database, current Latitude/Longitude and StoreMode.
        If BrowserScriptHelper.LoadRecordFromDatabase(_agencyCode, GlobalState.DatabaseName, _
                                     Latitude, Longitude, _
                                       StoreMode, _
                                        구역ID, 계산구역배달비, tKilometer, tStr_할증_0고정_1) = False Then

            구역ID = 0
            계산구역배달비 = 0
            리턴값 = True
            ' With no zone found, the amount comes from the fee configured for the current dealer
            ' combo text.
            I_0고정_1할증요금방식 = 0 '==============================고정요금 일경우
            '지도상에서 찾은경우에 표시된 금액을 사용하지않고  
            '해당 구역(동)에해당하는 요금을돌려준다

            해당동에_설정된_금액을_읽어오기(tStr_배달동, S_해당동_설정금액)

            구역ID = S_해당동_설정금액

        Else
            리턴값 = True '지도상에서 찾은경우에 표시된 금액을 사용하도록한다
        End If

        '고정요금제될때 요금처리
        I_0고정_1할증요금방식 = tStr_할증_0고정_1
        ' The amount returned is whatever 구역ID holds; 계산구역배달비 and tKilometer are not passed back.
        ' The mode was overwritten just above with the lookup's value, so the zero set in the
        ' not-found branch stands only if the lookup left that at 0.
        L_돌려줄_계산금액 = 구역ID

    End Sub


    ''' <summary>
    ''' Prices by distance bracket, adds any surcharge, then adjusts by map zone and by a per-dong
    ''' database value.
    ''' </summary>
    Public Sub 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()

        '거리별 으로 설정된 경우 DB에 설치된 요금을 적용받는다.
        Me.NameLabel.Text = Format(GlobalState.Distance, "###,###,###,###,###,###,###,##0")

        ' Reset first so every early exit leaves both fees at 0.
        GlobalState.DeliveryFee = 0
        GlobalState.SectionFee = 0

        Dim k_Index As Integer
        ' Takes the first of 100 brackets where _quantityBuffer ≤ Distance ≤ _priceBuffer; e.g.
        ' with 0–2000→3000 and 2001–4000→4000, a Distance of 2500 gives 4000. A shared endpoint
        ' goes to the lower index.
        For k_Index = 0 To 99
            If GlobalState.Distance >= Me._quantityBuffer(k_Index) And _
                GlobalState.Distance <= Me._priceBuffer(k_Index) Then
                GlobalState.SectionFee = Me._amountBuffer(k_Index)
                Exit For
            ElseIf k_Index = 99 Then
                '100번째 까지 비교해봤지만 단가가 없는경우 오류메세지를 출력한다
                MsgBox("배달구간설정 정보가 없습니다 고객센터에 문의하세요  20160131", vbCritical + vbApplicationModal)

                ' With no bracket matched, it leaves with both fees at 0.
                Exit Sub
            End If
        Next

        ' With a bracket fee of 3000 and surcharge 500, the fee is 3500; without surcharge,
        ' SurchargeAmount is zeroed and the fee stays 3000.
        If GlobalState.ApplySurcharge Then '할증적용되어있으면 모두 변경해서 돌려준다
            GlobalState.DeliveryFee = GlobalState.SectionFee + GlobalState.SurchargeAmount
        Else
            GlobalState.SurchargeAmount = 0
            GlobalState.DeliveryFee = GlobalState.SectionFee
        End If

        ' A zero fee skips the zone and database adjustments.
        If GlobalState.DeliveryFee = 0 Then
            Exit Sub
        End If

        Dim tLong_지도범위요금제해당금액 As Long = 0
        Dim 지도영역요금제_지도에있는요금적용 As Integer = 0

        Call 지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(tLong_지도범위요금제해당금액, _
                                                지도영역요금제_지도에있는요금적용)
        '지도영역 요금제에서 설정된 금액이 있으면 해당 금액을 돌려주도록한다.
        If 지도영역요금제_지도에있는요금적용 = 0 And tLong_지도범위요금제해당금액 <> 0 Then
            ' A fixed-mode zone amount replaces the bracket fee outright.
            GlobalState.DeliveryFee = tLong_지도범위요금제해당금액
            Exit Sub
        End If

        Dim 할증금액 As Long = 0
        Dim xReader As SqlDataReader = Nothing
        Dim xConn As SqlConnection = New SqlConnection
        Dim Stmt As String = ""

        Stmt = StringTable.StringTable.GetResourceString(1124070)
        Stmt &= "  page_cut_400 " & GlobalState.DatabaseName
        Stmt &= "    WHERE class_uid =  " & Me._agencyCode
        ' The dealer name has quotes doubled for the SQL literal; the single returned value is
        ' parsed after prefixing "0", so an empty result reads as 0.
        Stmt &= "      AND NAME_1 = " & "'" & Me.GetDealerComboBox.Text.Trim.Replace("'", "''") & "'"
        할증금액 = Long.Parse("0" & ServerRegistry.Database.GetOneValue(Stmt))
        'SELECT  ONE  돌려주므로 결과에서 값을 구한다

        If 할증금액 > 0 Then
            ' A positive dong value replaces the section fee: dong 2000 + surcharge 500 + zone
            ' 1000 = 3500.
            GlobalState.DeliveryFee = 할증금액 + GlobalState.SurchargeAmount + tLong_지도범위요금제해당금액
        Else
            ' Otherwise a surcharge-mode zone amount is added to the bracket fee: 3500 + 1000 =
            ' 4500.
            If tLong_지도범위요금제해당금액 <> 0 And 지도영역요금제_지도에있는요금적용 = 1 Then
                GlobalState.DeliveryFee = GlobalState.DeliveryFee + tLong_지도범위요금제해당금액
            End If
        End If

    End Sub

    Public Sub 요금제_고정요금제인경우_요금표시()
        ' The fixed plan ignores distance and zones.
        GlobalState.DeliveryFee = GlobalState.FixedFee
    End Sub

End Class
End Namespace

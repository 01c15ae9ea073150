' Turns the typed note and search keywords into map coordinates and address fields, then lists
' nearby named places in the result grid. 지역설정_지도검색하기_20220601 tries each comma-separated keyword,
' first with a local lookup and then with a remote address search whose reply goes to
' 해당주소를_찾은경우_20240803. 지도_명칭_검색하기_202408 fetches places within 15000 of the current map position
' and resolves each one through 주소검색2024_지번_도로명_해당동_및시군구_구하기. That resolver overwrites shared
' fields (DongName, JibunAddress, RoadName, BuildingName, BuildingCode, Latitude, Longitude,
' AddressFound), so callers must read them right after each call.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form

    ''' <summary>
    ''' Set False at the start of every resolver call and True only when the reply held the expected
    ''' marker; the place search checks it straight after each call.
    ''' </summary>
    Private AddressFound As Boolean
    Private DongName As String
    ''' <summary>
    ''' Set to the combined region and note text just before the local lookup runs.
    ''' </summary>
    Private CurrentSearchAddress As String

    Public Sub 지역설정_지도검색하기_20220601()

        Dim strSearchQuery As String = ""

        '지역설정 읍면동 프로세스 적용
        On Error Resume Next
        ' Every runtime error in this method is skipped, so a failed lookup moves on to the next
        ' statement instead of stopping the keyword loop.
        Dim bFind As Boolean
        bFind = False
        DongName = ""
        JibunAddress = ""

        Dim bFind1 As Boolean
        Dim strFindAddress As String = ""
        Dim strFindAddress1 As String = ""

        Dim iCount As Integer
        Dim iIndex As Integer

        '지역설정 새로운 명칭검색하기
        Dim strCenterAddress As String = Trim(AppGlobals.GlobalState.SearchKeyword)
        Dim strFind As String
        Dim strCombinedAddress As String
        Dim arr() As String
        bFind1 = False
        ' An empty keyword still gives a one-element array, so the loop runs once with an empty
        ' keyword.
        arr = strCenterAddress.Split(","c)
        iCount = arr.Length

        RegionPrefix = GetDealerComboBox().Text
        ' Clearing the prefix for this region changes which branch runs below and turns on the
        ' fixed keyword for the 주유소 database.
        If RegionPrefix = "서울시 송파구" Then RegionPrefix = ""
        ' An empty note ends the search before any lookup, though RegionPrefix has already been
        ' updated.
        If GetNoteTextBox().Text = "" Then Exit Sub

        iIndex = 0
        strFind = ""
        ' Built once before the loop, so every keyword iteration passes the same text to the local
        ' lookup.
        strCombinedAddress = (RegionPrefix & StringTable.StringTable.GetResourceString(1138898) & GetNoteTextBox().Text).Trim

        For iIndex = 0 To (iCount - 1)
            strFind = arr(iIndex)
            If AppGlobals.GlobalState.DatabaseName = "주유소" Then
                ' With the 주유소 database, a note containing "3,KM" replaces the keyword for this
                ' pass.
                If Not GetNoteTextBox().Text.IndexOf("3,KM") < 0 Then
                    strFind = "주유소"
                End If
            End If

            If AppGlobals.GlobalState.UseMyAddress And RegionPrefix <> "" Then
                ' The first character decides the form: a digit gives prefix plus a space plus the
                ' note, "제" gives the combo text joined with no space, and anything else gives the
                ' note alone.
                If Mid(GetNoteTextBox().Text.Trim(), 1, 1) >= "0" And Mid(GetNoteTextBox().Text.Trim(), 1, 1) <= "9" Then
                    AppGlobals.GlobalState.LocalAddress = RegionPrefix & " " & GetNoteTextBox().Text.Trim
                ElseIf Mid(GetNoteTextBox().Text.Trim(), 1, 1) = "제" Then
                    '제주
                    AppGlobals.GlobalState.LocalAddress = GetDealerComboBox().Text & "" & GetNoteTextBox().Text.Trim
                Else
                    AppGlobals.GlobalState.LocalAddress = GetNoteTextBox().Text.Trim
                End If

                Dim temp3 As String = ""
                ' A non-empty value found in grid 4 for the region replaces the keyword.
                AddressTools.DataEntryHelpers.FindRowValue(GetDataGridView4(), RegionPrefix, temp3)
                If temp3 = "" Then
                Else
                    strFind = temp3
                End If

                '지역설정 새로운 명칭검색하기
                If AppGlobals.GlobalState.DatabaseName = "주유소" And RegionPrefix = "" Then
                    ' In this case the query ignores the keyword and always begins with a fixed
                    ' word.
                    strSearchQuery = Replace("경찰서 " & AppGlobals.GlobalState.LocalAddress, "검색하는 주소 오류. 다시 확인하여 주세요", "")
                Else
                    strSearchQuery = strFind & " " & Replace(AppGlobals.GlobalState.LocalAddress, "검색하는 주소 오류. 다시 확인하여 주소세요", "")
                End If

            Else
                Dim tempAddress As String = ""
                Dim temp2 As String = ""
                AddressTools.DataEntryHelpers.FindRowValue(GetDataGridView4(), RegionPrefix, temp2)
                If temp2 = "" Then
                Else
                    strFind = temp2
                End If

                '지역설정 새로운 명칭검색하기
                If AppGlobals.GlobalState.DatabaseName = "주유소" Then
                    If Not GetNoteTextBox().Text.IndexOf("주유소") < 0 Then
                        strFind = "주유소"
                    End If
                End If
                ' Without a region prefix, the stored address is always the keyword followed by
                ' the trimmed note.
                AppGlobals.GlobalState.LocalAddress = strFind & " " & GetNoteTextBox().Text.Trim
                strSearchQuery = Replace(AppGlobals.GlobalState.LocalAddress, "검색하는 주소 오류. 다시 확인하여 주소세요", "")
            End If

            ' Written on every pass, so after the loop it holds the address from the last keyword
            ' tried.
            LastAddressText = AppGlobals.GlobalState.LocalAddress
            '검색하는 주소 결과
            strFindAddress = ""
            strFindAddress1 = ""

            Dim iFind As Integer = 0
            Dim bFound As Boolean = False
            CurrentSearchAddress = strCombinedAddress
            ' When the local lookup succeeds, its results are copied into the shared fields and
            ' the remote search is not run for this keyword.
            POS_해당주소_문자열_검색_예외처리_20190809(bFound)
            If bFound Then
                DongName = LookupDong
                JibunAddress = LookupJibunAddress
                Latitude = LookupLatitude
                Longitude = LookupLongitude
                iFind = 1
                strFindAddress = Latitude
                strFindAddress1 = Longitude
            End If

            Dim strRecvDataCode2 As String = ""
            If iFind = 0 Then
                ' The remote search runs only when the local lookup found nothing. If the reply
                ' is not empty and lacks the error text, the handler runs and the sub returns, so
                ' the remaining keyword pieces and the final checks are skipped.
                strRecvDataCode2 = ContentLookup.ContentFetcher.SearchAddress(strSearchQuery, "", "", "", "", "", "")
                If strRecvDataCode2 <> "" AndAlso strRecvDataCode2.IndexOf("검색하는 주소 오류. 다시 확인") < 0 Then
                    Dim bFind2 As Boolean = False
                    해당주소를_찾은경우_20240803(strRecvDataCode2, bFind2)
                    Exit Sub
                End If
            Else
            End If

        Next

        ' Above 50000 results the note box is never disabled.
        If ResultCount > 50000 Then
            bFind1 = False
        End If

        If bFind1 = True Then
            GetNoteTextBox().Enabled = False
        End If

    End Sub

    Public Sub 지도_명칭_검색하기_202408(s_검색내용 As String)
        Dim iRow As Integer
        ' Searches around the current map coordinates with a radius of 15000.
        Dim Follow15000 As String = DataAccess.RemoteDataCache.SearchNearbyPlaces(s_검색내용, _mapLatitude, _mapLongitude, 15000)

        Dim iCount As Integer
        Dim strData As String = ""

        strData = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "count"))
        ' Val yields 0 for missing or non-numeric text, so an absent count shows the message and
        ' leaves the grid untouched.
        If Val(strData) > 0 Then
        Else
            '주소 결과가 없다면~~~
            MsgBox("지도에서 지명검색을 할수 없습니다. 다른 명칭으로 검색해주세요~~~", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim sMainName As String = ""
        Dim sASAD1 As String = ""
        Dim sASAD2 As String = ""
        Dim strGPSX As String = ""

        Dim strGPSY As String = ""
        Dim strAddress As String = ""
        Dim strTypes As String = ""
        Dim strOrgType As String = ""
        iRow = 0
        ' Reads at most 100 entries and stops at the first one with an empty name.
        For iCount = 1 To 100

            sMainName = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "name" & iCount))
            ' The gpsx value goes into strGPSY and the gpsy value into strGPSX; strGPSY later
            ' feeds Latitude and strGPSX feeds Longitude.
            strGPSY = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "gpsx" & iCount))
            strGPSX = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "gpsy" & iCount))
            strTypes = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "types" & iCount))
            strAddress = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "address" & iCount))
            strOrgType = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "orgType" & iCount))
            If sMainName.Equals("") Then
                Exit For
            End If

            Dim strFind As String = ""
            sASAD2 = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "address" & iCount))
            sASAD1 = CStr(ScriptTools.Helpers.ExtractBetween(Follow15000, "newAddress" & iCount))
            ' The new-style address is preferred, and the plain address is used only when it is
            ' empty.
            If Not sASAD1 = "" Then
                strFind = sASAD1
            Else
                strFind = sASAD2
            End If
            주소검색2024_지번_도로명_해당동_및시군구_구하기(strFind)
            ' iRow counts only resolved entries, so unresolved ones leave no gaps: if entries 1
            ' and 3 resolve, they fill rows 0 and 1.
            If AddressFound Then
                '데이터 입력
                GetResultGrid().RowCount = iRow + 1

                ' Replaces the coordinates the resolver just set with the place's own coordinates.
                Latitude = CStr(MAPCoordinate520(strGPSY))
                Longitude = CStr(MAPCoordinate520(strGPSX))

                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139216)).Value = sMainName.Trim
                ' The road, lot, dong and building values come from the resolver call made for
                ' this entry.
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139228)).Value = RoadName.Trim
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139240)).Value = Latitude
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139252)).Value = Longitude
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139264)).Value = strAddress.Trim
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139280)).Value = JibunAddress.Trim
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139296)).Value = DongName.Trim
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139314)).Value = BuildingName
                GetResultGrid().Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1139328)).Value = BuildingCode

                iRow = iRow + 1

            End If
        Next

        GetResultGrid().ClearSelection()

        ' Runs even when no entry resolved, so the grid is shown empty in that case.
        Call 지명검색_202408_다음검색으로찾기_후표시하기()

    End Sub

    Public Sub 지명검색_202408_다음검색으로찾기_후표시하기()

        ' Errors below are ignored, so a missing control does not stop the rest of the layout
        ' changes.
        SearchMode = 1
        On Error Resume Next
        GetHeaderPanel().Visible = False

        AppGlobals.GlobalState.IsKeywordSelected = False
        _searchMode = 0
        RemarkTextBox().Text = ""
        PhoneInput().Text = ""

        If GetContentPanel().Visible Then
            GetContentPanel().Visible = False
        End If

        GetNoteTextBox().Enabled = True
        IsSearchMode = False
        SummaryPanel().Visible = False
        IsSearchMode = False

        ' Moves the grid onto the order tab and sets Left a second time; its final position is 1.
        GetResultGrid().Left = GetButtonPanel().Left + 1
        GetResultGrid().Parent = GetOrderTabPage()
        GetResultGrid().BringToFront()
        GetResultGrid().Left = 1
        GetResultGrid().Visible = True

        If OrderPanel().Visible Then
            ' Sized only while the order panel is visible: a tab 600 high gives a grid height of
            ' 408.
            GetResultGrid().Top = 163
            GetResultGrid().Height = GetMainTabControl().Height - 192
            GetResultGrid().Width = GetMainTabControl().Width - 10
            GetResultGrid().Visible = True
        End If

        GetPreviewBrowser2().Visible = False

    End Sub

    Public Sub 주소검색2024_지번_도로명_해당동_및시군구_구하기(s_검색할주소 As String)

        ' Reset first, so an early exit reports not found.
        AddressFound = False
        Dim sGugon As String
        Dim sRoadNameAlt As String
        Dim strRecvDataCode2 As String = ContentLookup.ContentFetcher.SearchAddress(s_검색할주소, "", "", "", "", "", "")
        Dim sCodeA As String
        Dim sCodeB As String

        ' A reply without the "▶ " marker clears only DongName and JibunAddress; the other shared
        ' fields keep their earlier values.
        If strRecvDataCode2.IndexOf("▶ ") >= 0 Then
            '데이터를 정리한다.
        Else
            DongName = ""
            JibunAddress = ""
            Exit Sub
        End If

        sCodeA = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "▶ ", "")
        sCodeB = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "▶ ", "")
        BuildingName = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "▷ ", "")
        BuildingCode = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "◆", "")
        sGugon = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "■", "")
        DongName = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "◐", "")
        JibunAddress = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "◑", "") '지번주소

        Latitude = CStr(MAPCoordinate520(sCodeA))
        Longitude = CStr(MAPCoordinate520(sCodeB))
        RoadName = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "●", "") '도로명
        sRoadNameAlt = App.Configuration.RecordLoader.ExtractValue(strRecvDataCode2, "◒", "")

        ' When the alternate road name is present, the roles move along: BuildingName takes the
        ' old BuildingCode, and BuildingCode takes the new RoadName.
        If Not sRoadNameAlt = "" Then
            RoadName = sRoadNameAlt
            BuildingName = BuildingCode
            BuildingCode = RoadName
        End If

        ' Removes the road name and the district text from the lot address, leaving the trimmed
        ' remainder.
        If Not JibunAddress = "" Then
            If Not RoadName = "" Then JibunAddress = JibunAddress.Replace(RoadName, "").Trim
            If Not sGugon = "" Then JibunAddress = JibunAddress.Replace(sGugon, "").Trim
        End If

        If Not DongName = "" Then
            If Not RoadName = "" Then DongName = DongName.Replace(RoadName, "").Trim
            If Not sGugon = "" Then DongName = DongName.Replace(sGugon, "").Trim
        End If

        ' Reached only after the marker check passed, even if every extracted value is empty.
        AddressFound = True

    End Sub

End Class
End Namespace

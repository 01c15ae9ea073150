' Turns the comma-separated delivery-area setting in GlobalState into a quoted list such as
' 'a','b','없음' and passes it to a distance-fare loader or an apartment loader. It also reads the
' company's fee and surcharge setup from the order setup table and matches the order's location
' against the delivery-area combo box. It then picks a fare from a map-area record or, failing
' that, from the selected dong. 배달가동_CMB배달가능_지역넣기_거리요금제 fills CMB배달가능, the matching function
' searches and selects in it, and the fare routine reads its text, so a fare reflects the order's
' dong only after the combo has been filled and matched.
Imports System.Data.SqlClient
Imports CefSharp
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.Web
Imports CefSharp.WinForms
Imports System.IO.Ports
Imports System.Drawing.Imaging
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Private DistrictCode As String


    ''' <summary>
    ''' Each entry has every "||" removed and is trimmed. A trailing "|" is stepped over. Then, if
    ''' the entry is longer than one character and the character in view is 동, 리, 가 or 읍, the text
    ''' is cut just before that character. For example, "신림동,봉천동|" gives "'신림','봉천','없음'".
    ''' </summary>
    Sub 배달가능지역넣기2015()
        Dim temp1 As String
        Dim temp2 As String
        Dim Temp_배달가능지역 As String
        Dim Temp_아파트이름 As String
        Dim I As Integer
        Dim AA As Integer
        Dim 배달가능지역 As String
        Dim 아파트이름() As String
        Dim Temp_앞체크 As String
        Dim temp_제외후갯수 As Integer
        Dim temp_수정위치 As Integer

        배달가능지역 = Trim(GlobalState.txt_배달_가능지역)

        Temp_아파트이름 = ""
        Temp_배달가능지역 = ""
        temp1 = ""
        temp2 = ""

        아파트이름 = Split(배달가능지역, ",")

        Temp_앞체크 = ""
        '< 세트 0 >
        AA = 아파트이름.Length

        For I = 0 To AA - 1
            Temp_아파트이름 = 아파트이름(I)

            If Temp_아파트이름 Is Nothing Then
                Temp_아파트이름 = ""
            End If

            ' Removing "||" first means "신림||" reduces to "신림" before the single-bar check below.
            temp1 = Replace(Temp_아파트이름, "||", "", 1, -1, CompareMethod.Binary)


            temp_제외후갯수 = 0
            temp_수정위치 = 0
            temp1 = Trim(temp1)
            temp_수정위치 = Len(temp1)
            '맨끝글자가 |면 하나줄인다.
            If temp_수정위치 > 0 Then
                ' Only the index moves back one here; temp1 itself still ends in "|" unless the
                ' suffix cut below shortens it.
                If Mid(temp1, temp_수정위치, 1) = "|" Then

                    temp_수정위치 = temp_수정위치 - 1

                End If
            End If

            '중복체크
            If temp_수정위치 > 1 Then
                ' This is reached only when at least two characters remain, so a one-character
                ' entry such as "동" is never cut down to nothing.
                Temp_앞체크 = Mid(temp1, temp_수정위치, 1)
                If Mid(temp1, temp_수정위치, 1) = "동" Or Mid(temp1, temp_수정위치, 1) = "리" Or Mid(temp1, temp_수정위치, 1) = "가" Or _
                    Mid(temp1, temp_수정위치, 1) = "읍" Then

                    temp_제외후갯수 = temp_수정위치 - 1

                    temp1 = Mid(temp1, 1, temp_제외후갯수)


                End If

            Else
                temp_제외후갯수 = temp_수정위치
            End If


            ' A comma separator is added only once temp2 already holds a name, so the list never
            ' starts with a comma.
            If temp2 = "" Then
                Temp_배달가능지역 = ""
            Else
                Temp_배달가능지역 = ","
            End If
            ' Entries that end up empty are left out of the list entirely.
            If temp1 = "" Then
            Else
                temp2 = temp2 & Temp_배달가능지역 & "'" & temp1 & "'"
            End If

        Next

        ' '없음' is appended after a comma when names exist, or alone when none did, so temp2 is
        ' never empty and the loader below is always called.
        If temp2 <> "" Then temp2 = temp2 & ","
        temp2 = temp2 & "'없음'"
        If temp2 = "" Then
        Else

            Call 거리요금제테이블읽어오기2005(temp2, I)

        End If

    End Sub


    ''' <summary>
    ''' Builds the same list as 배달가능지역넣기2015 and passes it to 아파트읽어오기. It also reloads CMB배달가능 with
    ''' the raw entries, with stars and bars still in them.
    ''' </summary>
    Sub 배달가동_CMB배달가능_지역넣기_거리요금제()

        Dim temp1 As String
        Dim temp2 As String
        Dim Temp_배달가능지역 As String
        Dim Temp_아파트이름 As String
        Dim I As Integer
        Dim AA As Integer
        Dim 배달가능지역 As String
        Dim 아파트이름() As String
        Dim Temp_앞체크 As String
        Dim temp_제외후갯수 As Integer
        Dim temp_수정위치 As Integer

        배달가능지역 = Trim(GlobalState.txt_배달_가능지역)

        Temp_아파트이름 = ""
        Temp_배달가능지역 = ""
        temp1 = ""
        temp2 = ""

        아파트이름 = Split(배달가능지역, ",")

        Temp_앞체크 = ""
        AA = 아파트이름.Length

        ' Clearing first makes each combo index equal the entry's position in the setting, which
        ' is the index the matching function returns.
        Me.CMB배달가능.Items.Clear()
        '< 세트 0 >
        For I = 0 To AA - 1
            Me.CMB배달가능.Items.Add(아파트이름(I))
            Temp_아파트이름 = 아파트이름(I)

            If Temp_아파트이름 Is Nothing Then
                Temp_아파트이름 = ""
            End If

            temp1 = Replace(Temp_아파트이름, "||", "", 1, -1, CompareMethod.Binary)


            temp_제외후갯수 = 0
            temp_수정위치 = 0
            temp1 = Trim(temp1)
            temp_수정위치 = Len(temp1)
            '맨끝글자가 |면 하나줄인다.
            If temp_수정위치 > 0 Then
                If Mid(temp1, temp_수정위치, 1) = "|" Then

                    temp_수정위치 = temp_수정위치 - 1

                End If
            End If

            '중복체크
            If temp_수정위치 > 1 Then
                Temp_앞체크 = Mid(temp1, temp_수정위치, 1)
                If Mid(temp1, temp_수정위치, 1) = "동" Or Mid(temp1, temp_수정위치, 1) = "리" Or Mid(temp1, temp_수정위치, 1) = "가" Or _
                    Mid(temp1, temp_수정위치, 1) = "읍" Then

                    temp_제외후갯수 = temp_수정위치 - 1

                    temp1 = Mid(temp1, 1, temp_제외후갯수)


                End If

            Else
                temp_제외후갯수 = temp_수정위치
            End If


            If temp2 = "" Then
                Temp_배달가능지역 = ""
            Else
                Temp_배달가능지역 = ","
            End If
            If temp1 = "" Then
            Else
                temp2 = temp2 & Temp_배달가능지역 & "'" & temp1 & "'"
            End If

        Next

        If temp2 <> "" Then temp2 = temp2 & ","
        temp2 = temp2 & "'없음'"
        If temp2 = "" Then
        Else

            Call 아파트읽어오기(temp2, I)

        End If


    End Sub


    ''' <summary>
    ''' Zeroes the company fee fields, then fills them from the matching row in
    ''' gSon_Order_Setup_Seoul for the current agency and company codes. When no row matches, the
    ''' fields stay 0 and 할증미사용여부 keeps its previous value.
    ''' </summary>
    Public Sub P업체현재상태및할증상태읽어오기()

        Dim grs222 As SqlClient.SqlDataReader = Nothing
        Dim gcn222 As New System.Data.SqlClient.SqlConnection
        Dim a_strsql As String
        Dim temp As Integer

        ' Any failing statement is skipped and execution continues at the next one, so fields
        ' after a failure can keep their zeroed values.
        On Error Resume Next
        txt_업체변경할증_계산값 = 0
        txt_업체변경할증_거리요금제_계산값 = 0

        txt_업체변경_할증값_읽어온값 = 0
        txt_업체변경_기본배달료 = 0
        txt_업체변경_기타비용 = 0
        txt_업체변경_화물추가동네 = 0

        a_strsql = ""
        a_strsql = "select 등급요금,할증여부,오픈시간내요금,오픈시간내요금_정액할증,기본배달건수,비활성거리할증_추가지역명,비활성거리할증_추가지역할증금액,비활성거리할증_추가지역할증금액_화물 "
        a_strsql = a_strsql & ",전화번호,업체명,식당1_양식2,시조_Lat,시조_Lng,배달문구,앱_턴OnOff,대리점코드,업체코드 from " & gSon_Order_Setup_Seoul & " "
        ' Single quotes in both codes are doubled so they stay inside the SQL string literals.
        a_strsql = a_strsql & "where  대리점코드='" & Replace(GlobalState.Text_대리점코드, "'", "''") & "' and 업체코드='" & Replace(Trim(GlobalState.lbl_업체코드), "'", "''") & "' "

        DataAccess2.ServerRegistry.Server01.GetReader(gcn222, a_strsql, grs222)

        ' Only the first row is used. 오픈시간내요금 feeds both the surcharge calculation value and the
        ' read-back value, and 오픈시간내요금_정액할증 feeds both the distance-fare value and 기타비용.
        If grs222.Read Then
            temp = Val(grs222.Item("할증여부"))

            txt_업체변경할증_계산값 = Val(grs222.Item("오픈시간내요금"))
            txt_업체변경할증_거리요금제_계산값 = Val(grs222.Item("오픈시간내요금_정액할증"))

            txt_업체변경_할증값_읽어온값 = Val(grs222.Item("오픈시간내요금"))
            txt_업체변경_기본배달료 = Val(grs222.Item("등급요금"))
            txt_업체변경_기타비용 = Val(grs222.Item("오픈시간내요금_정액할증"))


            txt_업체변경_화물추가동네 = Val(grs222.Item("비활성거리할증_추가지역할증금액_화물"))

            txt_대리점코드 = grs222.Item("대리점코드")
            txt_업체코드 = grs222.Item("업체코드")
            Text_업체명 = grs222.Item("업체명")
            Text_전화번호 = grs222.Item("전화번호")

            gBF_식당1_양식2 = Val(grs222.Item("식당1_양식2"))

            BF_시조_Lat = Val(grs222.Item("시조_Lat"))
            BF_시조_Lng = Val(grs222.Item("시조_Lng"))

            ' Only a 할증여부 of exactly 1 marks the surcharge as in use; any other number marks it
            ' unused.
            If temp = 1 Then
                할증미사용여부 = False
                '할증사용
            Else
                할증미사용여부 = True

            End If

        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(gcn222, grs222)
    End Sub

    ''' <summary>
    ''' Returns the index of the first CMB배달가능 item that matches the order location's dong and
    ''' selects it, or returns -1 if none matches. Stars are stripped from both sides before
    ''' comparing.
    ''' </summary>
    Function 선택동_배달동여부_확인_별표_붙은경우여부(ByVal s_동이름 As String) As Integer


        Dim temp_동 As String
        Dim I As Integer
        Dim I2 As Integer
        선택동_배달동여부_확인_별표_붙은경우여부 = -1



        temp_동 = ""
        Dim Temp_지정동 As String = ""
        Dim temp_변경지정동 As String = ""

        ' For example, "봉천동*" becomes "봉천동", which the item "봉천*" (compared as "봉천") matches by
        ' prefix.
        temp_동 = Replace(Trim(GlobalState.txt_주문결제위치_동), "*", "", 1, -1, CompareMethod.Binary)


        For I = 0 To Me.CMB배달가능.Items.Count - 1
            Temp_지정동 = Replace(Me.CMB배달가능.Items(I), "*", "", 1, -1, CompareMethod.Binary)


            ' Empty items are skipped because Mid(x, 1, 0) returns "", which would match any dong.
            If Len(Temp_지정동) > 0 Then
                If Mid(temp_동, 1, Len(Temp_지정동)) = Temp_지정동 Then

                    선택동_배달동여부_확인_별표_붙은경우여부 = I
                    ' IsComboUpdating is True only while the text is being set from code.
                    IsComboUpdating = True
                    Me.CMB배달가능.Text = Me.CMB배달가능.Items(I)
                    IsComboUpdating = False
                    Exit Function
                Else

                    ' If the dong does not start with the item, the item is searched for anywhere
                    ' in the full order address.
                    If GlobalState.txt_주문결제위치_전체주소.IndexOf(Temp_지정동) >= 0 Then


                        선택동_배달동여부_확인_별표_붙은경우여부 = I
                        IsComboUpdating = True
                        Me.CMB배달가능.Text = Me.CMB배달가능.Items(I)
                        IsComboUpdating = False
                        Exit Function

                    End If


                End If


            End If
        Next

        ' The second pass runs only if the first pass found nothing. It collapses doubled suffixes
        ' in this order, so "신림동동" becomes "신림동" and "x동면읍" becomes "x면읍" and then "x읍".
        temp_동 = Replace(temp_동, "구동", "구")
        temp_동 = Replace(temp_동, "동동", "동")
        temp_동 = Replace(temp_동, "동면", "면")
        temp_동 = Replace(temp_동, "동읍", "읍")
        temp_동 = Replace(temp_동, "면읍", "읍")

        For I2 = 0 To Me.CMB배달가능.Items.Count - 1
            Temp_지정동 = Replace(Me.CMB배달가능.Items(I2), "*", "", 1, -1, CompareMethod.Binary)

            If Len(Temp_지정동) > 0 Then
                ' Whichever string is longer is tested for starting with the shorter one. Dong
                ' "신림동1가" matches item "신림", and dong "신림동" matches item "신림동1". Equal lengths
                ' need an exact match.
                If temp_동.Length > Temp_지정동.Length Then
                    If Mid(temp_동, 1, Len(Temp_지정동)) = Temp_지정동 Then

                        선택동_배달동여부_확인_별표_붙은경우여부 = I2
                        IsComboUpdating = True
                        Me.CMB배달가능.Text = Me.CMB배달가능.Items(I2)
                        IsComboUpdating = False
                        Exit For

                    End If

                Else
                    If Mid(Temp_지정동, 1, Len(temp_동)) = temp_동 Then

                        선택동_배달동여부_확인_별표_붙은경우여부 = I2
                        IsComboUpdating = True
                        Me.CMB배달가능.Text = Me.CMB배달가능.Items(I2)
                        IsComboUpdating = False
                        Exit For

                    End If
                End If


            End If

        Next


    End Function

    ''' <summary>
    ''' When the region contains "주문" and the keyword contains 부근, 인근, 건너, 맞은편 or 바로, returns "대방동"
    ''' joined directly to the keyword. For example, ("주문위치", "역 부근") gives "대방동역 부근".
    ''' </summary>
    Function 예외주소검사하기(ByVal S대표지역 As String, ByVal s검색keyword As String) As String

        If S대표지역.IndexOf("주문") >= 0 Then
            If s검색keyword.IndexOf("부근") >= 0 Then

                Return "대방동" & s검색keyword
            ElseIf s검색keyword.IndexOf("인근") >= 0 Then

                Return "대방동" & s검색keyword
            ElseIf s검색keyword.IndexOf("건너") >= 0 Then

                Return "대방동" & s검색keyword
            ElseIf s검색keyword.IndexOf("맞은편") >= 0 Then

                Return "대방동" & s검색keyword
            ElseIf s검색keyword.IndexOf("바로") >= 0 Then

                Return "대방동" & s검색keyword
            End If
        End If

        ' All other cases join region and keyword with one space, e.g. ("관악구", "신림역") gives "관악구
        ' 신림역".
        Return S대표지역 + " " + s검색keyword
    End Function

    ''' <summary>
    ''' Returns through ByRef arguments. The amount comes from the map-area record that
    ''' LayoutHelpers.BrowserScriptHelper.LoadRecordFromDatabase finds for the company, agency,
    ''' DetailAddress, DestinationCoordinate and ZoneCode. Without a record, it comes from the dong
    ''' shown in CMB배달가능.
    ''' </summary>
    Sub 지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(ByRef L_돌려줄_계산금액 As Long, ByRef I_0고정_1할증요금방식 As Integer)

        Dim s_동이름 As String
        Dim Temp_계산금액 As Long
        Dim S_영역설정있는지없는지확인 As Boolean
        Dim lng_정액할증 As Long
        Dim lng_금액 As Long
        Dim int_방식 As Integer
        Dim int_가중치우선순위 As Integer

        s_동이름 = Me.CMB배달가능.Text
        Temp_계산금액 = 0

        S_영역설정있는지없는지확인 = False
        lng_정액할증 = 0
        lng_금액 = 0
        int_방식 = 0

        If LayoutHelpers.BrowserScriptHelper.LoadRecordFromDatabase(GlobalState.lbl_업체코드, GlobalState.Text_대리점코드, DetailAddress, DestinationCoordinate, ZoneCode, lng_정액할증, lng_금액, int_가중치우선순위, int_방식) = False Then


            ' When the lookup returns False, the amounts are reset and the selected dong's own
            ' amount is read instead.
            lng_금액 = 0
            lng_정액할증 = 0
            S_영역설정있는지없는지확인 = True
            I_0고정_1할증요금방식 = 0

            Call 해당동에_설정된_금액을_읽어오기(s_동이름, Temp_계산금액)


            '원래의 곳에서 계산을 다시 해줘야 한다.
            lng_정액할증 = Temp_계산금액
        Else

            S_영역설정있는지없는지확인 = True
        End If

        ' The mode is overwritten from int_방식 on both paths, so the 0 set above holds only if
        ' int_방식 is still 0 here.
        I_0고정_1할증요금방식 = int_방식

        ' The caller always receives lng_정액할증, never lng_금액: the record's flat surcharge on a hit,
        ' and the dong amount otherwise.
        L_돌려줄_계산금액 = lng_정액할증
    End Sub


End Class
End Namespace

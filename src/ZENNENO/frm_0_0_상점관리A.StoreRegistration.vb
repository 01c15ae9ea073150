' Registers a new store by building one INSERT statement for the 상점 table and running it on
' ServerRegistry.Server01. Column names come from _fieldLabels and values from _fieldValues for
' slots 0 to 53, then fixed columns and values are taken from form state fields and check states.
' Before the statement is built, several slots are overwritten with defaults, the store code and
' the PC code. After a successful insert, the new row's SEQNO is looked up into _selectedStoreId,
' 해당상점_부가세차감_내용기록 is called, and a record is saved through RecordLoader.
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written into the insert's value list with any single quote doubled.
    ''' </summary>
    Dim _extraNote As String
    ''' <summary>
    ''' Only the value 1 writes '1' into the insert; any other value, including the default 0,
    ''' writes '0'.
    ''' </summary>
    Dim _checkFourState As Integer
    Dim _extraCode As String
    ''' <summary>
    ''' Set to 1 or 0 from the option check box at the start of 상점_상점신규가입 and written into the
    ''' insert as that digit.
    ''' </summary>
    Dim _optionCheckValue As Integer
    Dim _agencyName As String
    ''' <summary>
    ''' Written as the last value of the insert, turned into text by concatenation, so its decimal
    ''' separator follows the current culture.
    ''' </summary>
    Dim _paperWidth As Single

    ''' <summary>
    ''' Clears the ByRef argument and appends one line break for each numbered slot from 0 to 53, so
    ''' the caller always receives exactly 54 CRLF pairs; the slot comments add no text to the
    ''' string.
    ''' </summary>
    Public Sub 상점_SQL_항목_20170424(ByRef SSQL As String)
        SSQL = ""
        ' 0 상호
        SSQL += "" & vbCrLf
        ' 1 대표자 이름
        SSQL += "" & vbCrLf
        ' 2 대표전화
        SSQL += "" & vbCrLf
        ' 3 주소
        SSQL += "" & vbCrLf
        ' 4 추가전화
        SSQL += "" & vbCrLf
        ' 5 최초등록일 
        SSQL += "" & vbCrLf
        ' 6 사업자등록번호
        SSQL += "" & vbCrLf
        ' 7 Email
        SSQL += "" & vbCrLf
        ' 8 홈페이지
        SSQL += "" & vbCrLf
        ' 9 거래정지
        SSQL += "" & vbCrLf
        ' 10 ESC
        SSQL += "" & vbCrLf
        ' 11 담당지점 
        SSQL += "" & vbCrLf
        ' 12 오늘설명 
        SSQL += "" & vbCrLf
        ' 13 문의사항 
        SSQL += "" & vbCrLf
        ' 14 전체설명 
        SSQL += "" & vbCrLf
        ' 15 추가사항 
        SSQL += "" & vbCrLf
        ' 16 담당자성명
        SSQL += "" & vbCrLf
        ' 17 연락처
        SSQL += "" & vbCrLf
        ' 18 영업분류
        SSQL += "" & vbCrLf
        ' 19 계약금액
        SSQL += "" & vbCrLf
        ' 20 계약기간
        SSQL += "" & vbCrLf
        ' 21 월수금료
        SSQL += "" & vbCrLf
        ' 22 월수금료 추가
        SSQL += "" & vbCrLf
        ' 23 신규고객 핸드폰발송
        SSQL += "" & vbCrLf
        ' 24 만족도조사
        SSQL += "" & vbCrLf
        ' 25 자동요금변경
        SSQL += "" & vbCrLf
        ' 26 MMS 발송
        SSQL += "" & vbCrLf
        ' 27 NFC 리딩
        SSQL += "" & vbCrLf
        ' 28 후불제사용
        SSQL += "" & vbCrLf
        ' 29 후불제결제명칭
        SSQL += "" & vbCrLf
        ' 30 후불제사용추가설명
        SSQL += "" & vbCrLf
        ' 31 SMS사용
        SSQL += "" & vbCrLf
        ' 32 SMS갯수고정
        SSQL += "" & vbCrLf
        ' 33 SMS고정갯수
        SSQL += "" & vbCrLf
        ' 34 SMS지역수량혜택
        SSQL += "" & vbCrLf
        ' 35 SMS지역갯수
        SSQL += "" & vbCrLf
        ' 36 SMS구분수량혜택
        SSQL += "" & vbCrLf
        ' 37 SMS구분갯수
        SSQL += "" & vbCrLf
        ' 38 용지넓이
        SSQL += "" & vbCrLf
        ' 39 SMS 홈페이지고정 
        SSQL += "" & vbCrLf
        ' 40 불량손님관리 
        SSQL += "" & vbCrLf
        ' 41 블로그주소 
        SSQL += "" & vbCrLf
        ' 42 쿠폰사용등록 
        SSQL += "" & vbCrLf
        ' 43 단말기허서결제사용 
        SSQL += "" & vbCrLf
        ' 44 위택스ID 
        SSQL += "" & vbCrLf
        ' 45 위택스비밀번호 
        SSQL += "" & vbCrLf
        ' 46
        SSQL += "" & vbCrLf
        ' 47 시럽주문사용 
        SSQL += "" & vbCrLf
        ' 48 시럽주문사용2 
        SSQL += "" & vbCrLf
        ' 49 현금영수증사업자번호 
        SSQL += "" & vbCrLf
        ' 50 입금방식
        SSQL += "" & vbCrLf
        ' 51 간편출력
        SSQL += "" & vbCrLf
        ' 52
        SSQL += "" & vbCrLf
        ' 53
        SSQL += "" & vbCrLf

    End Sub
    ''' <summary>
    ''' Returns True when ExecuteSQL returns anything but -1; otherwise it shows a failure message
    ''' and returns False.
    ''' </summary>
    Public Function 상점_상점신규가입() As Boolean

        ' The server time is read once and reused: the same string is written into the row and
        ' later used to find that row in the SEQNO lookup.
        Dim 오늘날짜 As String
        오늘날짜 = ServerRegistry.Server01.GetSqlDateTime()
        ' An empty slot 5 is filled from the local PC clock, not the server time above, in
        ' yyyy-MM-dd HH:mm:ss form.
        If _fieldValues(5) = "" Then
            _fieldValues(5) = Format(Now, "yyyy-MM-dd HH:mm:ss")
        End If

        ' Slots 8 and 9 are overwritten with the store code and the PC code, whatever the form put
        ' there.
        _fieldValues(8) = StoreCode

        _fieldValues(9) = GlobalState.PcCode

        ' These four slots are forced to "0" for every new registration.
        _fieldValues(35) = "0"
        _fieldValues(28) = "0"
        _fieldValues(47) = "0"
        _fieldValues(17) = "0"
        If GetOptionCheckBox().Checked = True Then
            _optionCheckValue = 1
        Else
            _optionCheckValue = 0
        End If

        ' Stays 0 unless _checkOneState is exactly 1, and is embedded in the value list as a
        ' quoted digit.
        Dim 후불제사용_인수 As Integer = 0
        ' CustomerPhoneRequiredLabel takes the image of UsedImageLabel or UnusedImageLabel to show the current state.
        If _checkOneState = 1 Then
            후불제사용_인수 = 1
            CustomerPhoneRequiredLabel.Image = UsedImageLabel.Image
        Else
            후불제사용_인수 = 0
            CustomerPhoneRequiredLabel.Image = UnusedImageLabel.Image
        End If

        ' Cleared first so LastSql never holds the previous statement while this one is built.
        GlobalState.LastSql = ""

        Dim SSSa As String
        SSSa = "insert into 상점 (" & vbCrLf
        ' Slot 48 is skipped here and in the value loop below, so the slot loops stay aligned: 54
        ' slots give 53 columns and 53 values.
        For tI As Integer = 0 To 53
            If tI = 48 Then
            Else
                SSSa += _fieldLabels(tI) & ", "
            End If
        Next
        SSSa += "최종수정시간, 등록주체, 사원권환급금누적, 등록지점, 사업자번호 ,"
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += ""
        SSSa += "후불제사용, 후불제사용추가설명,  단말기허서결제사용 , 시럽주문사용,수분부담비율 ,입금방식 ,간편출력"
        SSSa += ") values (" & vbCrLf

        Dim SDATAa As String
        SDATAa = ""
        For tI As Integer = 0 To 53
            If tI = 48 Then
            Else
                ' Each slot is trimmed and has its single quotes doubled so it stays inside its
                ' quoted literal; for example Joe's becomes 'Joe''s', and whitespace-only input is
                ' stored as empty.
                SDATAa += "" & "'" & Replace(Trim(_fieldValues(tI)), "'", "''") & "',"
            End If
        Next

        SDATAa += "'" & 오늘날짜 & "', " & vbCrLf
        SDATAa += "" & "'" & Replace(GlobalState.CurrentUser, "'", "''") & "', " & vbCrLf
        ' Only the exact text 없음 in the supplier combo writes '0'; any other selection writes an
        ' empty quoted string.
        If SupplierCombo.Text = "없음" Then
            SDATAa += "'0', " & vbCrLf
        Else
            SDATAa += "'' , " & vbCrLf
        End If
        SDATAa += "'1', " & vbCrLf
        SDATAa += "'[1]', " & vbCrLf
        ' This fixed '4' is the same value the SEQNO lookup later filters on in 등록지점.
        SDATAa += "'4', " & vbCrLf
        SDATAa += "'" & 후불제사용_인수 & "', " & vbCrLf
        SDATAa += "'" & _hasOptionA & "', " & vbCrLf
        SDATAa += "'" & _filterMode & "', " & vbCrLf
        SDATAa += "'" & _optionCount & "', " & vbCrLf
        SDATAa += "'" & _itemCount & "', " & vbCrLf
        SDATAa += "'" & _bundleCount & "', " & vbCrLf
        If _checkTwoState = 1 Then
            SDATAa += "'1', " & vbCrLf
        Else
            SDATAa += "'0', " & vbCrLf
        End If
        If _cardUseFlag = 1 Then
            SDATAa += "'1', " & vbCrLf
        Else
            SDATAa += "'0', " & vbCrLf
        End If
        If _checkFourState = 1 Then
            SDATAa += "'1', " & vbCrLf
        Else
            SDATAa += "'0', " & vbCrLf
        End If
        SDATAa += "'" & _bundleFee & "', " & vbCrLf
        SDATAa += "'" & _bundleDiscount & "', " & vbCrLf
        SDATAa += "'" & Replace(_extraNote, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & _branchNumber & "', " & vbCrLf
        SDATAa += "'" & Replace(_contactPhone, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & _categoryCode2 & "', " & vbCrLf
        SDATAa += "'" & Replace(_extraCode, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & Replace(LabelText, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & _optionCheckValue & "', " & vbCrLf

        If GetTaxCheckBox().Checked = True Then
            SDATAa += "'0', " & vbCrLf
        Else
            SDATAa += "'0' , " & vbCrLf
        End If
        If _checkFiveState = 1 Then
            SDATAa += "'1', " & vbCrLf
        Else
            SDATAa += "'0', " & vbCrLf
        End If

        SDATAa += "'" & _batchSize & "', " & vbCrLf
        SDATAa += "'" & Replace(_agencyName, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & _agencyCodeValue & "', " & vbCrLf
        SDATAa += "'" & Replace(_businessId, "'", "''") & "', " & vbCrLf

        Dim 간편출력값 As String = ""
        If _checkThreeState = 1 Then
            간편출력값 = "1"
        Else
            간편출력값 = "0"
        End If
        SDATAa += "'" & 간편출력값 & "', " & vbCrLf
        SDATAa += "'" & Replace(_addressText, "'", "''") & "', " & vbCrLf
        SDATAa += "'" & Replace(_businessType, "'", "''") & "', " & vbCrLf

        SDATAa += "'" & _paperWidth & "'" & vbCrLf

        SDATAa += ")" & vbCrLf

        ' The full statement is stored before it runs, so it stays in LastSql whether the insert
        ' succeeds or fails.
        GlobalState.LastSql = SSSa & SDATAa

        ' -1 is the only failure result checked; any other return value counts as success.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.LastSql) <> -1 Then

            상점_상점신규가입 = True

            Dim SSQL As String
            SSQL = ""
            SSQL = "SELECT SEQNO "
            SSQL += "FROM 상점 "
            ' The new row is matched on 등록지점 '4', the exact server time string written above, and
            ' 지점명1 equal to the current user with quotes doubled; two registrations matching these
            ' three values would both meet this filter.
            SSQL += "WHERE  등록지점='4' " & vbCrLf & "AND 최종수정시간 = '" & 오늘날짜 & "' " & vbCrLf & "AND 지점명1 = '" & Replace(GlobalState.CurrentUser, "'", "''") & "' "

            ' Prefixing "0" lets an empty result parse: "" becomes "0" and gives 0, while "123"
            ' becomes "0123" and gives 123; a non-numeric result makes Long.Parse throw.
            _selectedStoreId = Long.Parse("0" & ServerRegistry.Server01.GetOneValue(SSQL))

            해당상점_부가세차감_내용기록()

            ' 지점명, 담당자성명 and 연락처 are read from slots 1, 15 and 16 of _fieldValues, after
            ' _selectedStoreId has already been updated.
            Dim 지점명 As String
            지점명 = _fieldValues(1)
            Dim 담당자성명 As String
            Dim 연락처 As String
            담당자성명 = _fieldValues(15)
            연락처 = _fieldValues(16)
            ' Saved under the key 본::사업자번호 together with StoreCode, only on the success path.
            RecordLoader.SaveRecord("본::사업자번호", StoreCode, 지점명, 담당자성명, 연락처)
            Exit Function
        Else
            ' On failure, no SEQNO lookup runs, _selectedStoreId keeps its previous value and no
            ' record is saved.
            MsgBox("가입에 실패 했습니다.", MsgBoxStyle.Critical)
            상점_상점신규가입 = False
            Exit Function
        End If

    End Function

End Class
End Namespace

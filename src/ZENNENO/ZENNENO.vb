' Registers a new errand call by saving its pickup and drop-off customers into t_심부름퀵고객DB and then
' running the follow-up call steps. Each side is matched on the tuple of name, 담당자 (the current
' database name), phone, latitude, longitude and 구분, and the same tuple is used by the insert, the
' existence check and the update. A missing customer gets an insert and an existing one gets a
' partial update. SQL is built as text, with every value passed through Q_SQL문자열 for quote
' escaping.
Namespace ZENNENO
    Partial Public Class frm_41_퀵심부름_2023
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Written to the 전화내선 column of a new drop-off customer row.
        ''' </summary>
        Dim DeliveryCargoSize As String

        Public Sub Q_콜_신규등록_2023()

            '한콜정보 입력하기

            Dim s_한콜정보_입력문 As String = ""

            ' s_조건 says whether a side's name was entered; s_조건2 says whether a matching customer
            ' row already exists.
            Dim s_조건 As Boolean
            Dim s_조건2 As Boolean

            '출발지가 입력되어 있는 경우
            s_조건 = ClientName.Trim <> ""

            If (s_조건) Then

                ' The phone, latitude and longitude passed here are the same fields the insert
                ' writes to 전화, 위도 and 경도. This keeps a newly inserted row findable by this check
                ' on later calls.
                s_조건2 = 심부름퀵_해당고객존재검사("출발지", ClientName, CargoWeight, DestinationLatitude, DestinationLongitude)

                If (Not s_조건2) Then

                    '출발지고객 저장하기 20230314-- 추가하기 //위도 경도 저장하기

                    s_한콜정보_입력문 = "insert into t_심부름퀵고객DB ("
                    ' The value list below is positional and must keep the same 17 entries in this
                    ' column order.
                    s_한콜정보_입력문 = s_한콜정보_입력문 & " 출발지, 전화, DB_구분, 전화내선, 지역구분, 위도, 경도, 담당자, 개인회사, 주소, 회사일반, 상태표시, 이메일, 등록일, 홈페이지, 최근자, 구분"
                    s_한콜정보_입력문 = s_한콜정보_입력문 & ") values("
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(ClientName) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(CargoWeight) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(PickupAddress) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(CargoSize) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(AreaFilter) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(DestinationLatitude) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(DestinationLongitude) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(AppGlobals.GlobalState.DatabaseName) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(GetInputTextBox01().Text) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(DropoffPlace) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(DropoffCompany) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(CallRecordKey) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(FeeSummary) & "', "
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(RegistrationDate) & "', "
                    ' 홈페이지 is written empty, matching the update, which also clears it.
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'', "
                    ' The literal '출발지' fills 구분, which the existence check and the update filter
                    ' on to keep pickup and drop-off rows apart.
                    s_한콜정보_입력문 = s_한콜정보_입력문 & "'" & Q_SQL문자열(AppGlobals.GlobalState.CurrentUser) & "', '출발지'"
                    s_한콜정보_입력문 = s_한콜정보_입력문 & ")"

                    ' Only a return of -1 counts as failure, so a statement that affects zero rows
                    ' still passes silently. On failure the user sees a message and the method
                    ' carries on with the drop-off side and the follow-up steps.
                    If (DataAccess2.ServerRegistry.Database.ExecuteSQL(s_한콜정보_입력문) <> -1) Then

                    Else

                        MsgBox("고객정보 입력에 문제가 있습니다", MsgBoxStyle.Critical)

                    End If
                Else

                    '있을때

                    출발지_도착_심부름퀵_고객관리_일부변경("출발지")

                End If

            End If

            '도착지가 입력되어 있는 경우
            s_조건 = DeliveryTime.Trim <> ""

            If (s_조건) Then

                ' The drop-off side keys its rows on DeliveryTime as the name, DeliveryLocation as
                ' the phone, and DestinationLongitude2 and ContactPhone as latitude and longitude.
                ' The insert and the update use the same mapping.
                s_조건2 = 심부름퀵_해당고객존재검사("도착지", DeliveryTime, DeliveryLocation, DestinationLongitude2, ContactPhone)

                If (Not s_조건2) Then

                    '도착지고객 저장하기 20230314-- 추가하기 //위도 경도 저장하기

                    Dim s_도착지_입력문 As String = ""

                    s_도착지_입력문 = "insert into t_심부름퀵고객DB ("
                    s_도착지_입력문 = s_도착지_입력문 & " 출발지, 전화, DB_구분, 전화내선, 지역구분, 위도, 경도, 담당자, 개인회사, 주소, 회사일반, 상태표시, 이메일, 등록일, 홈페이지, 최근자, 구분"
                    s_도착지_입력문 = s_도착지_입력문 & ") values("
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DeliveryTime) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DeliveryLocation) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(PickupAddress) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DeliveryCargoSize) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(ContactName) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DestinationLongitude2) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(ContactPhone) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(AppGlobals.GlobalState.DatabaseName) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(GetInputTextBox01().Text) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DropoffPlace) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(DropoffCompany) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(CallRecordKey) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(FeeSummary) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(RegistrationDate) & "', "
                    s_도착지_입력문 = s_도착지_입력문 & "'', "
                    s_도착지_입력문 = s_도착지_입력문 & "'" & Q_SQL문자열(AppGlobals.GlobalState.CurrentUser) & "', '도착지'"
                    s_도착지_입력문 = s_도착지_입력문 & ")"

                    If (DataAccess2.ServerRegistry.Database.ExecuteSQL(s_도착지_입력문) <> -1) Then

                    Else

                        MsgBox("고객정보 입력에 문제가 있습니다", MsgBoxStyle.Critical)

                    End If
                Else

                    '해당주소로 입력한고객명이 출발지 도착지에 존재하면..

                    출발지_도착_심부름퀵_고객관리_일부변경("도착지")

                End If

            End If

            ' The order matters here: the call is placed, customer data is reloaded, and the
            ' previous-call check runs before Q_입력변수_초기화 clears the inputs these steps read.
            Q_심부름호출하기_20230606()

            Q_출발도착지_고객DB_읽어오기()

            '화면고객명 전화로 조율
            고객명_고객전화로_이전콜검사하기()

            Q_입력변수_초기화()

        End Sub

        ''' <summary>
        ''' Returns True when at least one row matches all six key columns.
        ''' </summary>
        Public Function 심부름퀵_해당고객존재검사(S_방향_출발_도착 As String, S_고객명 As String, s_전화 As String, s_위도 As String, s_경도 As String) As Boolean

            Dim s_조건문 As String = ""
            Dim s_조건문_합산 As Long

            ' WHERE 1=1 lets every real condition be appended with the same "And" prefix.
            s_조건문 = "SELECT COUNT(*) AS 합계  FROM t_심부름퀵고객DB WHERE 1=1"

            s_조건문 = s_조건문 & " And 출발지 = '" & Q_SQL문자열(S_고객명) & "' and 담당자 = '" & Q_SQL문자열(AppGlobals.GlobalState.DatabaseName) & "' and 전화 = '" & Q_SQL문자열(s_전화) & "' and 위도 = '" & Q_SQL문자열(s_위도) & "' and 경도 = '" & Q_SQL문자열(s_경도) & "' and 구분 = '" & Q_SQL문자열(S_방향_출발_도착) & "'"

            ' Prefixing "" turns a Nothing result into an empty string, and Val of that is 0, so a
            ' missing count reads as "not found". Any non-numeric result also parses as 0.
            s_조건문_합산 = Val("" & DataAccess2.ServerRegistry.Database.GetOneValue(s_조건문))

            If (s_조건문_합산 > 0) Then

                Return True

            Else

                Return False

            End If

        End Function

        ''' <summary>
        ''' Updates the existing pickup or drop-off row by passing "출발지" or any other value. Any
        ''' value other than "출발지" takes the drop-off field mapping, but the 구분 filter still uses
        ''' the value as given.
        ''' </summary>
        Public Sub 출발지_도착_심부름퀵_고객관리_일부변경(s_출발도착 As String)

            Dim s_기본적용 As String
            Dim s_상태표시 As String

            Dim s_담당자 As String
            Dim s_전화 As String = ""

            Dim s_출발지 As String = ""
            Dim s_출발위도 As String
            Dim s_출발경도 As String

            s_상태표시 = ""
            s_출발위도 = ""
            s_출발경도 = ""
            s_담당자 = ""

            ' The field mapping must stay identical to the one used in Q_콜_신규등록_2023, or the WHERE
            ' clause will miss the row that the existence check found.
            If (s_출발도착 = "출발지") Then

                s_출발지 = ClientName
                s_전화 = CargoWeight
                s_상태표시 = PickupAddress
                s_출발위도 = DestinationLatitude
                s_출발경도 = DestinationLongitude

            Else

                s_출발지 = DeliveryTime
                s_전화 = DeliveryLocation
                s_상태표시 = PickupAddress
                s_출발위도 = DestinationLongitude2
                s_출발경도 = ContactPhone

            End If

            s_기본적용 = ""
            ' Only the latest-call columns change; the key columns are left as they are, so the
            ' row still matches the same tuple afterwards.
            s_기본적용 = "update t_심부름퀵고객DB set "
            s_기본적용 = s_기본적용 & " 상태표시 = '" & Q_SQL문자열(CallRecordKey) & "',"
            s_기본적용 = s_기본적용 & " 주소 = '" & Q_SQL문자열(DropoffPlace) & "', "
            s_기본적용 = s_기본적용 & " 이메일 = '" & Q_SQL문자열(FeeSummary) & "', "
            s_기본적용 = s_기본적용 & " 등록일 = '" & Q_SQL문자열(RegistrationDate) & "', "
            s_기본적용 = s_기본적용 & " 홈페이지 = '', "
            s_기본적용 = s_기본적용 & " 최근자 = '" & Q_SQL문자열(AppGlobals.GlobalState.CurrentUser) & "'"
            s_기본적용 = s_기본적용 & " where 출발지 = '" & Q_SQL문자열(s_출발지) & "' and 담당자 = '" & Q_SQL문자열(AppGlobals.GlobalState.DatabaseName) & "' and 전화 = '" & Q_SQL문자열(s_전화) & "' and 위도 = '" & Q_SQL문자열(s_출발위도) & "' and 경도 = '" & Q_SQL문자열(s_출발경도) & "' and 구분 = '" & Q_SQL문자열(s_출발도착) & "'"

            ' An update that matches no rows still returns a value other than -1, so it raises no
            ' message.
            If (DataAccess2.ServerRegistry.Database.ExecuteSQL(s_기본적용) <> -1) Then

            Else

                MsgBox("심부름 고객DB 수정 내용에 문제가 있습니다", MsgBoxStyle.Critical)

            End If

        End Sub

        ''' <summary>
        ''' Escapes a value for use inside a single-quoted SQL literal. "" &amp; turns Nothing into
        ''' an empty string, and each quote is doubled, so O'Neil becomes O''Neil and the literal
        ''' stays closed.
        ''' </summary>
        Private Function Q_SQL문자열(s_값 As String) As String

            Return ("" & s_값).Replace("'", "''")

        End Function

    End Class
End Namespace

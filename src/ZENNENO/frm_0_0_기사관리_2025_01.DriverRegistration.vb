' Registers a new driver and records that driver's fee tier settings, both as rows in the
' financecd table. 기사_배달원신규가입 builds one INSERT from the form's cell values and driver fields,
' runs it, and on success calls 기사_해당기사_요금구간설정_내용기록. That routine joins six number inputs into a
' tier string and writes it only when it differs from SavedFeeTableValue. Every text value passes
' through EscapeLiteral before being placed inside quotes.
Namespace ZENNENO
    Partial Public Class frm_0_0_기사관리_2025_01
        Inherits Form

#Region " 기사 배달원 정보 변수 선언 "
        Private ExtraInfo1 As String
        Private ExtraInfo2 As String
        Private ExtraInfo3 As String
        Private ExtraInfo4 As String
        Private OptionFlag As Integer
        ''' <summary>
        ''' Written into the INSERT as-is; an empty or Nothing value is replaced by "1" first, since
        ''' VB treats Nothing = "" as True.
        ''' </summary>
        Private DriverType As String
        Private RateValue As Integer
        ''' <summary>
        ''' The last tier string that was both inserted and updated; it starts as Nothing, so the
        ''' first tier save always writes.
        ''' </summary>
        Private SavedFeeTableValue As String
#End Region

#Region " 배달원 기사 신규가입 "
        Public Function 기사_배달원신규가입() As Boolean
            '배달원 신규가입을 처리해야한다.
            If DriverType = "" Then
                DriverType = "1"
            End If

            Dim strDateTime As String
            Dim strSQL As String
            Dim strMsg As String
            Dim intIndex As Integer

            ' The server's time string, not the local clock, feeds both date columns: its first 11
            ' characters go to datefld1 and the whole string to datefld2.
            strDateTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

            ' A blank sixth cell defaults to today's local date in yyyy-MM-dd form before the
            ' values are built.
            If Trim(CellValues(5)) = "" Then CellValues(5) = Format(Now, "yyyy-MM-dd")

            ' gsSQL is cleared here and set to the full statement before execution, so after the
            ' call it holds the last statement sent.
            AppGlobals.GlobalState.gsSQL = ""
            strSQL = "insert into financecd ("

            ' Takes 23 column names (indexes 0 to 22); this range must match the value loop below,
            ' because columns and values pair by position.
            For intIndex = 0 To 22
                strSQL = strSQL & FieldLabels(intIndex) & ","
            Next

            ' The 33 fixed columns pair in order with the 33 values appended after the cell loop;
            ' for example, the fifth value, the current user, lands in charfld1.
            strSQL &= "datefld1, numfld1, mkey, mcode"
            strSQL &= ", charfld1, datefld2, charfld2"
            strSQL &= ", charfld3, charfld4, charfld5"
            strSQL &= ", charfld6, charfld7"
            strSQL &= ", charfld8, charfld9"
            strSQL &= ", charfld10, charfld11"
            strSQL &= ", numfld2"
            strSQL &= ", charfld12"
            strSQL &= ", charfld13"
            strSQL &= ", charfld14"
            strSQL &= ", charfld15"
            strSQL &= ", numfld3"
            strSQL &= ", charfld16"
            strSQL &= ", numfld4"
            strSQL &= ", numfld5"
            strSQL &= ", charfld17, numfld6"
            strSQL &= ", charfld18, charfld19"
            strSQL &= ", charfld20, numfld7"
            strSQL &= ", numfld8, numfld9) values ("

            strMsg = ""

            For intIndex = 0 To 22
                ' Each cell is trimmed, quote-escaped and wrapped in quotes, followed by a comma
                ' that the fixed values then continue from.
                strMsg = strMsg & "'" & EscapeLiteral(Trim(CellValues(intIndex))) & "',"
            Next

            strMsg = strMsg & "'" & EscapeLiteral(Mid(strDateTime, 1, 11)) & "'"
            ' Non-text members such as this one are quoted but not passed through EscapeLiteral.
            strMsg = strMsg & ",'" & ChargeAmount & "'"
            strMsg = strMsg & ",'" & BranchCode & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(CourierName) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(AppGlobals.GlobalState.CurrentUser) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(strDateTime) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(CombinedDate) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(Department) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(Address) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(Affiliation) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(ExtraInfo1) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(ExtraInfo2) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(AccountNo) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(Rating) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(Guarantor) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(ExtraInfo4) & "'"
            strMsg = strMsg & ",'" & BlockedFlag & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(ContactPhone) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(DriverId2) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(AreaCodePart) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(Email) & "'"
            strMsg = strMsg & ",'" & Capacity & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(DriverType) & "'"
            strMsg = strMsg & ",'" & DeliveryCount & "'"
            strMsg = strMsg & ",'" & RateValue & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(DriverName) & "'"

            strMsg = strMsg & ",'" & CertificationStep & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(ExtraInfo3) & "'"
            strMsg = strMsg & ",'" & EscapeLiteral(Category) & "'"

            strMsg = strMsg & ",'" & EscapeLiteral(MobileNumber) & "'"
            strMsg = strMsg & ",'" & OptionFlag & "'"
            strMsg = strMsg & ",'" & IsInsured & "'"
            strMsg = strMsg & ",'" & IsPrepaid & "'"
            strMsg &= ")"

            AppGlobals.GlobalState.gsSQL = strSQL & strMsg

            ' Only -1 counts as failure; any other result returns True and runs the fee tier save,
            ' whose own failures show a message but leave this True unchanged.
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.gsSQL) <> -1 Then
                기사_배달원신규가입 = True
                기사_해당기사_요금구간설정_내용기록()

            Else
                MsgBox("전송하지 못했습니다. 다시 선택해주세요.", vbCritical)
                기사_배달원신규가입 = False
            End If

        End Function

        ''' <summary>
        ''' Doubles each single quote so the value stays one SQL literal, e.g. a'b becomes a''b;
        ''' Nothing becomes an empty string.
        ''' </summary>
        Private Shared Function EscapeLiteral(ByVal value As String) As String
            If value Is Nothing Then Return ""
            Return value.Replace("'", "''")
        End Function
#End Region

#Region " 해당기사 요금설정 저장하기 "
        Public Sub 기사_해당기사_요금구간설정_내용기록()
            Dim strMsg As String = ""
            ' Inputs are read in the order 2, 5, 4, 6, 1, 3, each through Val with a trailing
            ' dash; values 100, 500, 400, 600, 0, 300 give "100-500-400-600-0-300-", and a blank
            ' input contributes 0.
            FeeTableValue = Val(GetSecondNumberInput().TextNoComma) & "-" & Val(GetFifthNumberInput().TextNoComma) & "-" & Val(GetFourthNumberInput().TextNoComma) & "-"


            FeeTableValue = FeeTableValue & Val(GetSixthNumberInput().TextNoComma) & "-" & Val(GetFirstNumberInput().TextNoComma) & "-" & Val(GetThirdNumberInput().TextNoComma) & "-"


            ' The string always ends in "-", so it is never empty, and an unchanged tier set skips
            ' both statements and the message.
            If SavedFeeTableValue <> FeeTableValue Then
                ' Stores the tier string as code and the current user as mcode; numfld1 gets
                ' _driverCode and numfld2 gets DriverCode.
                strMsg = "insert into financecd "
                strMsg = strMsg & "( code, mcode, numfld1, numfld2 ) "
                strMsg = strMsg & " values ('" & EscapeLiteral(FeeTableValue) & "','" & EscapeLiteral(AppGlobals.GlobalState.CurrentUser) & "','" & EscapeLiteral(_driverCode) & "','" & EscapeLiteral(DriverCode) & "'"
                strMsg = strMsg & " )"

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(strMsg) <> -1 Then

                Else
                    MsgBox("신규 등록에 실패했습니다. 다시 선택해주세요.", vbCritical)
                    ' Leaving here keeps SavedFeeTableValue unchanged, so a later call writes the
                    ' same string again.
                    Exit Sub
                End If

                strMsg = ""

                ' Dates come from the server's getdate(), and charfld1/charfld2 copy code and
                ' mcode for every row matching this tier string and user, including rows left by
                ' earlier calls with the same pair.
                strMsg = "update financecd set"
                strMsg = strMsg & " datefld1 = getdate()"
                strMsg = strMsg & ", datefld2 = getdate()"
                strMsg = strMsg & ","
                strMsg = strMsg & " numfld1 ='" & EscapeLiteral(_driverCode) & "'"
                strMsg = strMsg & ", numfld2 ='" & EscapeLiteral(DriverCode) & "'"
                strMsg = strMsg & ", charfld1 = code"
                strMsg = strMsg & ", charfld2 = mcode"


                strMsg = strMsg & " where code = '" & EscapeLiteral(FeeTableValue) & "' "
                strMsg = strMsg & " and mcode = '" & EscapeLiteral(AppGlobals.GlobalState.CurrentUser) & "'"
                strMsg = strMsg & " and 1 = 1"

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(strMsg) <> -1 Then

                Else
                    MsgBox("수정하는데 문제가 발생하였습니다. 잠시후 다시 시도해주시기 바랍니다.", vbCritical)
                    Exit Sub
                End If

                ' This runs only after both statements succeeded, so the same tier string
                ' is not written again on a later call.
                SavedFeeTableValue = FeeTableValue
                ' Shown only after both statements ran without returning -1.
                MsgBox("저장되었습니다.")
            End If

        End Sub
#End Region

    End Class
End Namespace

' Builds a readable change log for a driver record by comparing 24 pairs of values, typically a
' current value against an earlier one, and appending a text segment for each pair that differs.
' The labels and separators come from numbered resource strings, and the compared values are
' fields shared with the rest of the form. The result is left in ChangeLog for other code in the
' form to read after this method runs.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Integer compared against CountRight21 when building the log; it is only read here, so it
    ''' holds 0 until other code assigns it.
    ''' </summary>
    Private 기사인증_마스터앱설치대상 As Integer

    ''' <summary>
    ''' Checks every pair in a fixed order and concatenates one segment per difference, so the log
    ''' lists changes in this order regardless of which changed first.
    ''' </summary>
    Public Sub 기사인증_내용변경_여부파악()
        ' Resetting first keeps segments from an earlier call out of the result; if no pair
        ' differs, ChangeLog stays empty.
        ChangeLog = ""
        ' Each segment has the same shape: a resource string, one compared value, a second
        ' resource string, the other value, and a closing resource string. For example, if only
        ' this pair differs with ValueRight1 "A" and Address2 "B", ChangeLog becomes resource
        ' 772864 + "A" + resource 772876 + "B" + resource 772882.
        If Address2 <> ValueRight1 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772864) + ValueRight1 + StringTable.StringTable.GetResourceString(772876) + Address2 + StringTable.StringTable.GetResourceString(772882)
        If City <> PreviousDepartment Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772888) + PreviousDepartment + StringTable.StringTable.GetResourceString(772900) + City + StringTable.StringTable.GetResourceString(772906)
        If Branch <> PreviousBranch Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772912) + PreviousBranch + StringTable.StringTable.GetResourceString(772924) + Branch + StringTable.StringTable.GetResourceString(772930)
        If PreviousAddress <> Address Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772936) + PreviousAddress + StringTable.StringTable.GetResourceString(772948) + Address + StringTable.StringTable.GetResourceString(772954)
        ' In this pair and the next, the right-hand operand is written first. In most other pairs,
        ' the value named Previous or Right comes first, so the order inside a segment depends on
        ' each line.
        If PreviousNote <> LastNote Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772960) + LastNote + StringTable.StringTable.GetResourceString(772972) + PreviousNote + StringTable.StringTable.GetResourceString(772978)
        If OfficePhone <> LastRemarks Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(772984) + LastRemarks + StringTable.StringTable.GetResourceString(773000) + OfficePhone + StringTable.StringTable.GetResourceString(773006)
        ' Numeric pairs go through CStr before concatenation. An integer difference such as 3
        ' versus 5 is written as the digits "3" and "5".
        If CountLeft7 <> CountRight7 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773012) + CStr(CountRight7) + StringTable.StringTable.GetResourceString(773030) + CStr(CountLeft7) + StringTable.StringTable.GetResourceString(773036)
        If BankAccount <> PreviousBankAccount Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773042) + PreviousBankAccount + StringTable.StringTable.GetResourceString(773054) + BankAccount + StringTable.StringTable.GetResourceString(773060)
        If PreviousAreaCode <> AreaCode Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773066) + PreviousAreaCode + StringTable.StringTable.GetResourceString(773078) + AreaCode + StringTable.StringTable.GetResourceString(773084)
        If PreviousEmail <> Email Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773090) + PreviousEmail + StringTable.StringTable.GetResourceString(773102) + Email + StringTable.StringTable.GetResourceString(773108)
        ' Pairs are matched only by the names used in each comparison, so each line decides which
        ' two fields count as one changed item.
        If PreviousNickname <> AccountNumber Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773114) + PreviousNickname + StringTable.StringTable.GetResourceString(773126) + AccountNumber + StringTable.StringTable.GetResourceString(773132)
        If PreviousGrade <> AccountHolder Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773138) + PreviousGrade + StringTable.StringTable.GetResourceString(773150) + AccountHolder + StringTable.StringTable.GetResourceString(773156)
        If PreviousCategory <> Category Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773162) + PreviousCategory + StringTable.StringTable.GetResourceString(773174) + Category + StringTable.StringTable.GetResourceString(773180)
        If PreviousVehicleNumber <> VehicleNumber Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773186) + PreviousVehicleNumber + StringTable.StringTable.GetResourceString(773198) + VehicleNumber + StringTable.StringTable.GetResourceString(773204)
        ' VB string comparison treats Nothing and an empty string as equal, so a value that
        ' changes between those two adds no segment.
        If PreviousMemo <> Memo Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773210) + PreviousMemo + StringTable.StringTable.GetResourceString(773222) + Memo + StringTable.StringTable.GetResourceString(773228)
        If PreviousStatus <> ContactPerson Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773234) + PreviousStatus + StringTable.StringTable.GetResourceString(773250) + ContactPerson + StringTable.StringTable.GetResourceString(773256)
        If Department <> ValueRight17 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773262) + ValueRight17 + StringTable.StringTable.GetResourceString(773274) + Department + StringTable.StringTable.GetResourceString(773280)
        If BankName <> ValueRight18 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773286) + ValueRight18 + StringTable.StringTable.GetResourceString(773298) + BankName + StringTable.StringTable.GetResourceString(773304)
        ' AccountType is compared with CountRight19 and both are passed through CStr, so this pair
        ' is handled as a number rather than as text.
        If AccountType <> CountRight19 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773310) + CStr(CountRight19) + StringTable.StringTable.GetResourceString(773322) + CStr(AccountType) + StringTable.StringTable.GetResourceString(773328)
        If CompletedCount <> CountRight20 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773334) + CStr(CountRight20) + StringTable.StringTable.GetResourceString(773354) + CStr(CompletedCount) + StringTable.StringTable.GetResourceString(773360)
        If 기사인증_마스터앱설치대상 <> CountRight21 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773366) + CStr(CountRight21) + StringTable.StringTable.GetResourceString(773386) + CStr(기사인증_마스터앱설치대상) + StringTable.StringTable.GetResourceString(773392)
        If ApprovedCount <> CountRight22 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773398) + CStr(CountRight22) + StringTable.StringTable.GetResourceString(773414) + CStr(ApprovedCount) + StringTable.StringTable.GetResourceString(773420)
        If CountLeft23 <> CountRight23 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773426) + CStr(CountRight23) + StringTable.StringTable.GetResourceString(773442) + CStr(CountLeft23) + StringTable.StringTable.GetResourceString(773448)
        ' This last pair closes the log. Any segments already appended stay in ChangeLog even if
        ' this pair matches.
        If CountLeft24 <> CountRight24 Then ChangeLog = ChangeLog + StringTable.StringTable.GetResourceString(773454) + CStr(CountRight24) + StringTable.StringTable.GetResourceString(773470) + CStr(CountLeft24) + StringTable.StringTable.GetResourceString(773476)

    End Sub
End Class
End Namespace

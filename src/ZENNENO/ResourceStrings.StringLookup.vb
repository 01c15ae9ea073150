' The named hidden strings that Frm_0_0_1_추가지출_옵션설정 imports (Imports ZENNENO.ResourceStrings.StringLookup):
' the settlement methods of an extra payment, its guide texts and the deposit/withdrawal kinds. No file held
' the table; like every hidden string (StringTable.StringTable.GetResourceString) each reads as String.Empty.
Namespace ZENNENO.ResourceStrings
Public Module StringLookup

    Public ReadOnly 공통_입금 As String = String.Empty
    Public ReadOnly 공통_출금 As String = String.Empty
    Public ReadOnly 공통_상점 As String = String.Empty
    Public ReadOnly 공통_기사 As String = String.Empty

    Public ReadOnly 추가결제방식선택_정산적용안함 As String = String.Empty
    Public ReadOnly 추가결제방식선택_월자동차감 As String = String.Empty
    Public ReadOnly 추가결제방식선택_노조입금 As String = String.Empty
    Public ReadOnly 추가결제방식선택_월차감후미수금처리 As String = String.Empty
    Public ReadOnly 추가결제방식선택_월차감후진행 As String = String.Empty

    Public ReadOnly 추가결제_적요입력할때까지비워주세요 As String = String.Empty
    Public ReadOnly 추가결제_정산적요항목넣기_하단열에각각 As String = String.Empty
    Public ReadOnly 추가결제_이적요로차감처리 As String = String.Empty
    Public ReadOnly 추가결제_노조입금처리 As String = String.Empty
    Public ReadOnly 추가결제_미수금자동연결처리값 As String = String.Empty
    Public ReadOnly 추가결제_미수금처리필요 As String = String.Empty
    Public ReadOnly 추가결제_기사입금 As String = String.Empty
    Public ReadOnly 추가결제_입금자적요입력할때까지비워주세요 As String = String.Empty

End Module
End Namespace

' Builds a text summary of which driver-record fields differ from their stored values. The single
' method starts from an empty CertificationInput, compares each current value with its saved
' counterpart, and appends a localized "before/after" fragment for every pair that differs. The
' saved side comes from fields such as SavedMemo and SavedDriverName declared here and from other
' members of the partial form. The whole string is rebuilt on each call, so the stored values and
' the current ones must both be set before calling it.
Imports Microsoft.Office.Interop.Excel
Imports System.Web.HttpUtility
Imports System.Net.Mail

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stored memo used as the "before" value when the change check compares it with Memo; if no
    ''' snapshot has been loaded, the comparison runs against whatever this field still holds.
    ''' </summary>
    Dim SavedMemo As String
    ''' <summary>
    ''' Stored driver name used as the "before" value against DriverName in the change check.
    ''' </summary>
    Dim SavedDriverName As String

    ''' <summary>
    ''' The result goes into CertificationInput rather than being returned, so callers read that
    ''' member after the call. An empty string means no compared pair differed and the
    ''' Grade/checkbox condition did not hold.
    ''' </summary>
    Sub 기사인증_내용변경_여부파악()
        ' Clearing first makes each call describe only the current differences. Without it,
        ' fragments from an earlier check would stay at the front of the new summary.
        CertificationInput = ""
        ' Each check wraps the stored value and the new value between three resource strings. If
        ' _articleFilterName is "A" and DriverId2 is "B", the text appended is resource 380550,
        ' then "A", then resource 380562, then "B", then resource 380568. If both are equal,
        ' nothing is appended.
        If DriverId2 <> _articleFilterName Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380550) & _articleFilterName & StringTable.StringTable.GetResourceString(380562) & DriverId2 & StringTable.StringTable.GetResourceString(380568)
        If AreaCodePart <> SavedEmergencyContact Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380574) & SavedEmergencyContact & StringTable.StringTable.GetResourceString(380586) & AreaCodePart & StringTable.StringTable.GetResourceString(380592)
        If Email <> SavedEmail Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380598) & SavedEmail & StringTable.StringTable.GetResourceString(380610) & Email & StringTable.StringTable.GetResourceString(380616)
        If SavedRegisterDate <> CombinedDate Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380622) & SavedRegisterDate & StringTable.StringTable.GetResourceString(380634) & CombinedDate & StringTable.StringTable.GetResourceString(380640)
        If Category <> SavedStatus Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380646) & SavedStatus & StringTable.StringTable.GetResourceString(380658) & Category & StringTable.StringTable.GetResourceString(380664)
        If MobileNumber <> SavedMobileNumber Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380670) & SavedMobileNumber & StringTable.StringTable.GetResourceString(380686) & MobileNumber & StringTable.StringTable.GetResourceString(380692)
        If Sequence <> SavedSequence Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380698) & SavedSequence & StringTable.StringTable.GetResourceString(380716) & Sequence & StringTable.StringTable.GetResourceString(380722)
        ' Pairs are compared exactly as written, for example Department against SavedLicenseNo.
        ' Whichever operand sits first in the If, the Saved… value is always the one placed after
        ' the first resource string.
        If Department <> SavedLicenseNo Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380728) & SavedLicenseNo & StringTable.StringTable.GetResourceString(380740) & Department & StringTable.StringTable.GetResourceString(380746)
        If SavedVehicleNo <> Address Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380752) & SavedVehicleNo & StringTable.StringTable.GetResourceString(380764) & Address & StringTable.StringTable.GetResourceString(380770)
        If SavedAffiliation <> Affiliation Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380776) & SavedAffiliation & StringTable.StringTable.GetResourceString(380788) & Affiliation & StringTable.StringTable.GetResourceString(380794)
        If SavedZone <> Zone Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380800) & SavedZone & StringTable.StringTable.GetResourceString(380812) & Zone & StringTable.StringTable.GetResourceString(380818)
        If SavedBank <> Bank Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380824) & SavedBank & StringTable.StringTable.GetResourceString(380836) & Bank & StringTable.StringTable.GetResourceString(380842)
        If SavedAccountNo <> AccountNo Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380848) & SavedAccountNo & StringTable.StringTable.GetResourceString(380860) & AccountNo & StringTable.StringTable.GetResourceString(380866)
        If SavedRating <> Rating Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380872) & SavedRating & StringTable.StringTable.GetResourceString(380884) & Rating & StringTable.StringTable.GetResourceString(380890)
        If SavedRemark <> Guarantor Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380896) & SavedRemark & StringTable.StringTable.GetResourceString(380908) & Guarantor & StringTable.StringTable.GetResourceString(380914)
        If SavedAddress <> AddressDetail Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380920) & SavedAddress & StringTable.StringTable.GetResourceString(380936) & AddressDetail & StringTable.StringTable.GetResourceString(380942)
        ' Fragments are appended in the order of these checks, so moving a line changes the order
        ' of entries in the resulting summary text.
        If DriverName <> SavedDriverName Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380948) & SavedDriverName & StringTable.StringTable.GetResourceString(380960) & DriverName & StringTable.StringTable.GetResourceString(380966)
        If Memo <> SavedMemo Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380972) & SavedMemo & StringTable.StringTable.GetResourceString(380984) & Memo & StringTable.StringTable.GetResourceString(380990)
        ' From here to the end of the block, the stored values are the _article… members, placed
        ' before the current flag or step value in each fragment.
        If CertificationStep <> _articleRating Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(380996) & _articleRating & StringTable.StringTable.GetResourceString(381008) & CertificationStep & StringTable.StringTable.GetResourceString(381014)
        If HasLicense <> _articleLikes Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381020) & _articleLikes & StringTable.StringTable.GetResourceString(381040) & HasLicense & StringTable.StringTable.GetResourceString(381046)
        If HasRenewal <> _articleComments Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381052) & _articleComments & StringTable.StringTable.GetResourceString(381072) & HasRenewal & StringTable.StringTable.GetResourceString(381078)
        If IsSuspended <> _articlePriority Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381084) & _articlePriority & StringTable.StringTable.GetResourceString(381100) & IsSuspended & StringTable.StringTable.GetResourceString(381106)
        If IsVerified <> _articleLimit Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381112) & _articleLimit & StringTable.StringTable.GetResourceString(381128) & IsVerified & StringTable.StringTable.GetResourceString(381134)
        If IsRetired <> _articleAttachments Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381140) & _articleAttachments & StringTable.StringTable.GetResourceString(381156) & IsRetired & StringTable.StringTable.GetResourceString(381162)

        ' This entry is not a before/after comparison. It is added only when Grade equals 1 and
        ' the check box is unchecked, and it includes only the Grade value. Because VB's And
        ' evaluates both operands, GetCheckBox10 is called even when Grade is not 1.
        If Me.Grade = 1 And Not Me.GetCheckBox10().Checked Then CertificationInput = CertificationInput & StringTable.StringTable.GetResourceString(381168) & Me.Grade & StringTable.StringTable.GetResourceString(381188)

    End Sub
End Class
End Namespace

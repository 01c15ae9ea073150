' The user level that ReportBuilder.FailedCount holds after the login reads it: 1 is a branch
' administrator, the level at which the main screen filters by the branch (ReportBuilder.ItemName)
' and the dealer statistics show the dealer picker.
Namespace ZENNENO
Public Enum enum_su_level
    지사관리자 = 1
End Enum
End Namespace

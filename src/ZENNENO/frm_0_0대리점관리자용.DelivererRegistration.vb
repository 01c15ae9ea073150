Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Function 기사_배달원신규가입() As Boolean
        기사_배달원신규가입 = False
        If CurrentTeam = "" Then CurrentTeam = StringTable.StringTable.GetResourceString(771090)
        Dim CurDate As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        If Trim(CurrentFields(5)) = "" Then CurrentFields(5) = Format(Now, StringTable.StringTable.GetResourceString(771096))
        AppGlobals.GlobalState.sql = ""
        Dim newSql As String = StringTable.StringTable.GetResourceString(771120)
        Dim i As Integer
        For i = 0 To 22
            newSql &= FieldLabels(i) & StringTable.StringTable.GetResourceString(771166)
        Next
        newSql &= StringTable.StringTable.GetResourceString(771176)
        newSql &= StringTable.StringTable.GetResourceString(771278)
        newSql &= StringTable.StringTable.GetResourceString(771366)
        newSql &= StringTable.StringTable.GetResourceString(771464)
        newSql &= StringTable.StringTable.GetResourceString(771514)
        newSql &= StringTable.StringTable.GetResourceString(771572)
        newSql &= StringTable.StringTable.GetResourceString(771638)
        newSql &= StringTable.StringTable.GetResourceString(771664)
        newSql &= StringTable.StringTable.GetResourceString(771696)
        newSql &= StringTable.StringTable.GetResourceString(771736)
        newSql &= StringTable.StringTable.GetResourceString(771762)
        newSql &= StringTable.StringTable.GetResourceString(771782)
        newSql &= StringTable.StringTable.GetResourceString(771808)
        newSql &= StringTable.StringTable.GetResourceString(771836)
        newSql &= StringTable.StringTable.GetResourceString(771852)
        newSql &= StringTable.StringTable.GetResourceString(771882)
        newSql &= StringTable.StringTable.GetResourceString(771910)
        newSql &= StringTable.StringTable.GetResourceString(771936)
        newSql &= StringTable.StringTable.GetResourceString(771962)
        Dim newSql2 As String = ""
        For i = 0 To 22
            newSql2 &= StringTable.StringTable.GetResourceString(771988) & Replace(Trim(CurrentFields(i)), "'", "''") & StringTable.StringTable.GetResourceString(771996)
        Next

        newSql2 &= StringTable.StringTable.GetResourceString(772006) & Mid(CurDate, 1, 11) & StringTable.StringTable.GetResourceString(772014)
        newSql2 &= StringTable.StringTable.GetResourceString(772040) & CurrentZone & StringTable.StringTable.GetResourceString(772048)
        newSql2 &= StringTable.StringTable.GetResourceString(772058) & AgencyNumber & StringTable.StringTable.GetResourceString(772066)
        newSql2 &= StringTable.StringTable.GetResourceString(772076) & Replace(AgencyName, "'", "''") & StringTable.StringTable.GetResourceString(772084)
        newSql2 &= StringTable.StringTable.GetResourceString(772094) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(772102)
        newSql2 &= StringTable.StringTable.GetResourceString(772112) & CurDate & StringTable.StringTable.GetResourceString(772120)
        newSql2 &= StringTable.StringTable.GetResourceString(772138) & Replace(Address, "'", "''") & StringTable.StringTable.GetResourceString(772146)
        newSql2 &= StringTable.StringTable.GetResourceString(772164) & Replace(BankAccount, "'", "''") & StringTable.StringTable.GetResourceString(772172)
        newSql2 &= StringTable.StringTable.GetResourceString(772190) & Replace(AreaCode, "'", "''") & StringTable.StringTable.GetResourceString(772198)
        newSql2 &= StringTable.StringTable.GetResourceString(772216) & Replace(Email, "'", "''") & StringTable.StringTable.GetResourceString(772224)
        newSql2 &= StringTable.StringTable.GetResourceString(772242) & Replace(AccountNumber, "'", "''") & StringTable.StringTable.GetResourceString(772250)
        newSql2 &= StringTable.StringTable.GetResourceString(772268) & Replace(AccountHolder, "'", "''") & StringTable.StringTable.GetResourceString(772276)
        newSql2 &= StringTable.StringTable.GetResourceString(772294) & Replace(Category, "'", "''") & StringTable.StringTable.GetResourceString(772302)
        newSql2 &= StringTable.StringTable.GetResourceString(772320) & Replace(VehicleNumber, "'", "''") & StringTable.StringTable.GetResourceString(772328)
        newSql2 &= StringTable.StringTable.GetResourceString(772346) & Replace(Memo, "'", "''") & StringTable.StringTable.GetResourceString(772354)

        newSql2 &= StringTable.StringTable.GetResourceString(772368) & Replace(ContactPerson, "'", "''") & StringTable.StringTable.GetResourceString(772380)
        newSql2 &= StringTable.StringTable.GetResourceString(772396) & CurrentRegion & StringTable.StringTable.GetResourceString(772408)
        newSql2 &= StringTable.StringTable.GetResourceString(772424) & Replace(Address1, "'", "''") & StringTable.StringTable.GetResourceString(772436)
        newSql2 &= StringTable.StringTable.GetResourceString(772452) & Replace(Address2, "'", "''") & StringTable.StringTable.GetResourceString(772464)
        newSql2 &= StringTable.StringTable.GetResourceString(772480) & Replace(City, "'", "''") & StringTable.StringTable.GetResourceString(772492)
        newSql2 &= StringTable.StringTable.GetResourceString(772508) & Replace(Branch, "'", "''") & StringTable.StringTable.GetResourceString(772520)
        newSql2 &= StringTable.StringTable.GetResourceString(772536) & Priority & StringTable.StringTable.GetResourceString(772548)
        newSql2 &= StringTable.StringTable.GetResourceString(772564) & Replace(CurrentTeam, "'", "''") & StringTable.StringTable.GetResourceString(772576)
        newSql2 &= StringTable.StringTable.GetResourceString(772592) & MaxFare & StringTable.StringTable.GetResourceString(772604)
        newSql2 &= StringTable.StringTable.GetResourceString(772620) & ConfirmFlag & StringTable.StringTable.GetResourceString(772632)
        newSql2 &= StringTable.StringTable.GetResourceString(772640) & Replace(Department, "'", "''") & StringTable.StringTable.GetResourceString(772652)
        newSql2 &= StringTable.StringTable.GetResourceString(772660) & AccountType & StringTable.StringTable.GetResourceString(772672)
        newSql2 &= StringTable.StringTable.GetResourceString(772680) & Replace(BankName, "'", "''") & StringTable.StringTable.GetResourceString(772692)
        newSql2 &= StringTable.StringTable.GetResourceString(772700) & Replace(PreviousNote, "'", "''") & StringTable.StringTable.GetResourceString(772712)
        newSql2 &= StringTable.StringTable.GetResourceString(772720) & Replace(OfficePhone, "'", "''") & StringTable.StringTable.GetResourceString(772732)
        newSql2 &= StringTable.StringTable.GetResourceString(772740) & CountLeft7 & StringTable.StringTable.GetResourceString(772752)
        newSql2 &= StringTable.StringTable.GetResourceString(772760) & AgFlag & StringTable.StringTable.GetResourceString(772772)
        newSql2 &= StringTable.StringTable.GetResourceString(772780) & BonusPoints & StringTable.StringTable.GetResourceString(772792)
        newSql2 &= StringTable.StringTable.GetResourceString(772800)
        AppGlobals.GlobalState.sql = newSql & newSql2
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.sql) <> -1 Then
            기사_배달원신규가입 = True
            기사_해당기사_요금구간설정_내용기록()
        Else
            MsgBox(StringTable.StringTable.GetResourceString(772808), vbCritical)
            기사_배달원신규가입 = False
        End If
    End Function
End Class
End Namespace

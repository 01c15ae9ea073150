Option Strict Off
Option Explicit On
Namespace App.DataAccess
Partial Module ReportBuilder

	Public Sub ExecuteAndCountRows(ByVal recordId As Long, ByVal mode As String, ByVal itemId As Long, ByVal typeCode As String, ByVal statusCode As String, ByVal visitCode As String, ByVal changeCode As String, ByVal firstValue As Long, ByVal secondValue As Long, _
		ByVal reserved As Long, ByRef sqlText As String, ByRef rowCount As Integer)
		Dim extraFilter As String
		Dim sql As String = ""
		mode = Replace(mode, "'", "''''")
		typeCode = Replace(typeCode, "'", "''''")
		statusCode = Replace(statusCode, "'", "''''")
		visitCode = Replace(visitCode, "'", "''''")
		changeCode = Replace(changeCode, "'", "''''")
		sql = "SELECT ''[MgNgKh]"
		sql = sql & ",''[HoTen]"
		sql = sql & ",''[TenDV]"
		sql = sql & " FROM [HSKSK] x WHERE x.[MaMay]=''" & mode & "''"
		sql = sql & " AND x.[MaDTuong]=''" & CStr(recordId) & "'' "
		sql = sql & " AND x.[MaLoaiHS]=''" & typeCode & "''"
		sql = sql & " AND x.[ID]=''" & CStr(itemId) & "''"
		sql = sql & " AND x.[MaLanKham]=''" & visitCode & "''"
		sql = sql & " AND x.[Hienthi]=''" & AppGlobals.GlobalState.CurrentUser & "''"
		If mode = "1" Then sql = sql & " AND DTKH.idbn=''" & CStr(recordId) & "''" Else sql = sql & " AND DTKH.fdbn=''" & CStr(recordId) & "''"
		sql = sql & StringTable.StringTable.GetResourceString(131112) & changeCode & StringTable.StringTable.GetResourceString(131120)
		sql = sql & StringTable.StringTable.GetResourceString(131132)
		sql = sql & StringTable.StringTable.GetResourceString(131154)
		sql = sql & StringTable.StringTable.GetResourceString(131200)
		sql = sql & StringTable.StringTable.GetResourceString(131228)
		sql = sql & StringTable.StringTable.GetResourceString(131264) & statusCode & StringTable.StringTable.GetResourceString(131286)
		sql = sql & StringTable.StringTable.GetResourceString(131326)
		sql = sql & StringTable.StringTable.GetResourceString(131400) & visitCode & StringTable.StringTable.GetResourceString(131448)
		sql = sql & StringTable.StringTable.GetResourceString(131458)
		sql = sql & StringTable.StringTable.GetResourceString(131498)
		sql = sql & StringTable.StringTable.GetResourceString(131524)
		sql = sql & StringTable.StringTable.GetResourceString(131536)
		sql = sql & StringTable.StringTable.GetResourceString(131594)
		sql = sql & StringTable.StringTable.GetResourceString(131642) & statusCode & StringTable.StringTable.GetResourceString(131680)
		sql = sql & StringTable.StringTable.GetResourceString(131692) & visitCode & StringTable.StringTable.GetResourceString(131726)
		sql = sql & StringTable.StringTable.GetResourceString(131736)
		sql = sql & StringTable.StringTable.GetResourceString(131814)
		sql = sql & StringTable.StringTable.GetResourceString(131834)
		sql = sql & StringTable.StringTable.GetResourceString(131874)
		sql = sql & StringTable.StringTable.GetResourceString(131918)
		sql = sql & StringTable.StringTable.GetResourceString(131928)
		sql = sql & StringTable.StringTable.GetResourceString(131970)
		sql = sql & StringTable.StringTable.GetResourceString(132066) & statusCode & StringTable.StringTable.GetResourceString(132096)
		sql = sql & StringTable.StringTable.GetResourceString(132104) & visitCode & StringTable.StringTable.GetResourceString(132134)
		sql = sql & StringTable.StringTable.GetResourceString(132142) & changeCode & StringTable.StringTable.GetResourceString(132172)
		sql = sql & StringTable.StringTable.GetResourceString(132180)
		sql = sql & StringTable.StringTable.GetResourceString(132266)
		extraFilter = ""
		If mode = StringTable.StringTable.GetResourceString(132276) Then
			extraFilter = StringTable.StringTable.GetResourceString(132282)
			sql = sql & StringTable.StringTable.GetResourceString(132288) & CStr(recordId) & StringTable.StringTable.GetResourceString(132360) & CStr(recordId) & StringTable.StringTable.GetResourceString(132402)
		Else
			extraFilter = StringTable.StringTable.GetResourceString(132430)
			sql = sql & StringTable.StringTable.GetResourceString(132436) & CStr(recordId) & StringTable.StringTable.GetResourceString(132508) & CStr(recordId) & StringTable.StringTable.GetResourceString(132550)
		End If
		sql = sql & StringTable.StringTable.GetResourceString(132578)
		sql = sql & StringTable.StringTable.GetResourceString(132588)
		sql = sql & StringTable.StringTable.GetResourceString(132650)
		sql = sql & StringTable.StringTable.GetResourceString(132862)
		sql = sql & StringTable.StringTable.GetResourceString(132896) & visitCode & StringTable.StringTable.GetResourceString(132906)
		sql = sql & StringTable.StringTable.GetResourceString(132918)
		sql = sql & StringTable.StringTable.GetResourceString(132946)
		sql = sql & StringTable.StringTable.GetResourceString(132980) & extraFilter & StringTable.StringTable.GetResourceString(132988)
		sql = sql & StringTable.StringTable.GetResourceString(132998) & CStr(recordId) & StringTable.StringTable.GetResourceString(133006)
		sql = sql & StringTable.StringTable.GetResourceString(133018) & typeCode & StringTable.StringTable.GetResourceString(133026)
		sql = sql & StringTable.StringTable.GetResourceString(133038) & CStr(itemId) & StringTable.StringTable.GetResourceString(133046)
		sql = sql & StringTable.StringTable.GetResourceString(133058) & visitCode & StringTable.StringTable.GetResourceString(133064)
		sql = sql & StringTable.StringTable.GetResourceString(133072) & statusCode & StringTable.StringTable.GetResourceString(133078)
		sql = sql & StringTable.StringTable.GetResourceString(133086) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(133092)
		If mode = StringTable.StringTable.GetResourceString(133106) Then sql = sql & StringTable.StringTable.GetResourceString(133112) & CStr(recordId) & StringTable.StringTable.GetResourceString(133158) Else sql = sql & StringTable.StringTable.GetResourceString(133170) & CStr(recordId) & StringTable.StringTable.GetResourceString(133216)
		sql = sql & StringTable.StringTable.GetResourceString(133228) & CStr(firstValue) & StringTable.StringTable.GetResourceString(133236)
		sql = sql & StringTable.StringTable.GetResourceString(133248) & CStr(secondValue) & StringTable.StringTable.GetResourceString(133256)
		sql = sql & StringTable.StringTable.GetResourceString(133268) & changeCode & StringTable.StringTable.GetResourceString(133276)
		sql = sql & StringTable.StringTable.GetResourceString(133288)
		sql = sql & StringTable.StringTable.GetResourceString(133338)
		sql = sql & StringTable.StringTable.GetResourceString(133392)
		sql = sql & StringTable.StringTable.GetResourceString(133404)
		sql = sql & StringTable.StringTable.GetResourceString(133424)
		sql = sql & StringTable.StringTable.GetResourceString(133574)
		sql = sql & StringTable.StringTable.GetResourceString(133694)
		sql = sql & StringTable.StringTable.GetResourceString(133832)
		sql = sql & StringTable.StringTable.GetResourceString(133930)
		sql = sql & StringTable.StringTable.GetResourceString(133952)
		sql = sql & StringTable.StringTable.GetResourceString(133970)
		sql = sql & StringTable.StringTable.GetResourceString(133984)
		sql = sql & StringTable.StringTable.GetResourceString(134004)
		sql = sql & StringTable.StringTable.GetResourceString(134016) & visitCode & StringTable.StringTable.GetResourceString(134040)
		sql = sql & StringTable.StringTable.GetResourceString(134064)
		sql = sql & StringTable.StringTable.GetResourceString(134080)
		sql = sql & StringTable.StringTable.GetResourceString(134142)
		sql = sql & StringTable.StringTable.GetResourceString(134190) & visitCode & StringTable.StringTable.GetResourceString(134224)
		sql = sql & StringTable.StringTable.GetResourceString(134236)
		sql = sql & StringTable.StringTable.GetResourceString(134266)
		sql = sql & StringTable.StringTable.GetResourceString(134278)
		sql = sql & StringTable.StringTable.GetResourceString(134400)
		sql = sql & StringTable.StringTable.GetResourceString(134446) & visitCode & StringTable.StringTable.GetResourceString(134488)
		sql = sql & StringTable.StringTable.GetResourceString(134498) & changeCode & StringTable.StringTable.GetResourceString(134532)
		sql = sql & StringTable.StringTable.GetResourceString(134544) & statusCode & StringTable.StringTable.GetResourceString(134576)
		sql = sql & StringTable.StringTable.GetResourceString(134588)
		sql = sql & StringTable.StringTable.GetResourceString(134682)
		sql = sql & StringTable.StringTable.GetResourceString(134746)
		sql = sql & StringTable.StringTable.GetResourceString(134768)
		sql = sql & StringTable.StringTable.GetResourceString(134820)
		sql = sql & StringTable.StringTable.GetResourceString(134866)
		sql = sql & StringTable.StringTable.GetResourceString(134910)
		sql = sql & StringTable.StringTable.GetResourceString(134992) & visitCode & StringTable.StringTable.GetResourceString(135024)
		sql = sql & StringTable.StringTable.GetResourceString(135032) & visitCode & StringTable.StringTable.GetResourceString(135062)
		sql = sql & StringTable.StringTable.GetResourceString(135070) & changeCode & StringTable.StringTable.GetResourceString(135100)
		sql = sql & StringTable.StringTable.GetResourceString(135112)
		sql = sql & StringTable.StringTable.GetResourceString(135198)
		sql = sql & StringTable.StringTable.GetResourceString(135210)
		sql = sql & StringTable.StringTable.GetResourceString(135272)
		sql = sql & StringTable.StringTable.GetResourceString(135346)
		sqlText = sql
		rowCount = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql))
	End Sub

End Module
End Namespace

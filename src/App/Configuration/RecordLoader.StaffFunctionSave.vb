Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO
Imports AppGlobals.GlobalState
Imports StringTable.StringTable

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub SaveRecord(ByVal ten_function As Long, ByVal ID As String, ByVal prs_key As Long,
                             ByVal ma_cbcnv_out As String, ByVal cbcnv_out_name As String)
        ID = EscapeSqlText(ID)
        ma_cbcnv_out = EscapeSqlText(ma_cbcnv_out)
        cbcnv_out_name = EscapeSqlText(cbcnv_out_name)
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1355268)
        sql = sql + StringTable.StringTable.GetResourceString(1355320)
        sql = sql + StringTable.StringTable.GetResourceString(1355410)
        sql = sql + StringTable.StringTable.GetResourceString(1355436) + ID + StringTable.StringTable.GetResourceString(1355442)
        sql = sql + StringTable.StringTable.GetResourceString(1355452)
        sql = sql + StringTable.StringTable.GetResourceString(1355480)
        sql = sql + StringTable.StringTable.GetResourceString(1355492) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1355498)
        sql = sql + StringTable.StringTable.GetResourceString(1355506) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1355580) + ID +
              StringTable.StringTable.GetResourceString(1355662) + ID + StringTable.StringTable.GetResourceString(1355762)
        sql = sql + StringTable.StringTable.GetResourceString(1355836)
        sql = sql + StringTable.StringTable.GetResourceString(1355858) + CStr(prs_key) + StringTable.StringTable.GetResourceString(1355864)
        sql = sql + StringTable.StringTable.GetResourceString(1355872) + ID + StringTable.StringTable.GetResourceString(1355878)
        sql = sql + StringTable.StringTable.GetResourceString(1355886) + ma_cbcnv_out + StringTable.StringTable.GetResourceString(1355892)
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1355900), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If ktsp_hsyte Then
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1355950)
            sql = sql + StringTable.StringTable.GetResourceString(1356002)
            sql = sql + StringTable.StringTable.GetResourceString(1356100)
            sql = sql + StringTable.StringTable.GetResourceString(1356126) + cbcnv_out_name + StringTable.StringTable.GetResourceString(1356132)
            sql = sql + StringTable.StringTable.GetResourceString(1356142)
            sql = sql + StringTable.StringTable.GetResourceString(1356170)
            sql = sql + StringTable.StringTable.GetResourceString(1356182) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1356188)
            sql = sql + StringTable.StringTable.GetResourceString(1356196) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1356270) +
                  cbcnv_out_name +
                  StringTable.StringTable.GetResourceString(1356352) + cbcnv_out_name + StringTable.StringTable.GetResourceString(1356460)
            sql = sql + StringTable.StringTable.GetResourceString(1356534)
            sql = sql + StringTable.StringTable.GetResourceString(1356556) + CStr(prs_key) + StringTable.StringTable.GetResourceString(1356562)
            sql = sql + StringTable.StringTable.GetResourceString(1356570) + ID + StringTable.StringTable.GetResourceString(1356576)
            sql = sql + StringTable.StringTable.GetResourceString(1356584) + ma_cbcnv_out + StringTable.StringTable.GetResourceString(1356590)
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(1356598), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

    End Sub
    Public Sub SaveRecordWithCode(ByVal ten_function As Long, ByVal ID As String, ByVal prs_key As Long,
                             ByVal ma_cbcnv_out As String, ByVal cbcnv_out_name As String, ByVal ma_ctsp As String, ByVal ten_ctsp As String, ByVal dvt_ctsp As String)
        ID = EscapeSqlText(ID)
        ma_cbcnv_out = EscapeSqlText(ma_cbcnv_out)
        dvt_ctsp = EscapeSqlText(dvt_ctsp)
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1356648)
        sql = sql + StringTable.StringTable.GetResourceString(1356700)
        sql = sql + StringTable.StringTable.GetResourceString(1356790)
        sql = sql + StringTable.StringTable.GetResourceString(1356816) + ID + StringTable.StringTable.GetResourceString(1356822)
        sql = sql + StringTable.StringTable.GetResourceString(1356832)
        If cbcnv_out_name = StringTable.StringTable.GetResourceString(1356860) Then
            sql = sql + StringTable.StringTable.GetResourceString(1356866)
            sql = sql + StringTable.StringTable.GetResourceString(1356878) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1356884)
            sql = sql + StringTable.StringTable.GetResourceString(1356892) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1356966) +
                  ID +
                  StringTable.StringTable.GetResourceString(1357048) + ID + StringTable.StringTable.GetResourceString(1357148)
        Else
            sql = sql + StringTable.StringTable.GetResourceString(1357222)
            sql = sql + StringTable.StringTable.GetResourceString(1357234) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1357240)
            sql = sql + StringTable.StringTable.GetResourceString(1357248) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1357322) +
                  ID +
                  StringTable.StringTable.GetResourceString(1357404) + ID + StringTable.StringTable.GetResourceString(1357504)
        End If
        sql = sql + StringTable.StringTable.GetResourceString(1357578) + ma_ctsp + StringTable.StringTable.GetResourceString(1357584)
        sql = sql + StringTable.StringTable.GetResourceString(1357594) + CStr(prs_key) + StringTable.StringTable.GetResourceString(1357600)
        sql = sql + StringTable.StringTable.GetResourceString(1357608) + ID + StringTable.StringTable.GetResourceString(1357614)
        sql = sql + StringTable.StringTable.GetResourceString(1357622) + ma_cbcnv_out + StringTable.StringTable.GetResourceString(1357628)
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1357636), MsgBoxStyle.Critical)
            Exit Sub
        End If
        If ktsp_hsyte Then
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1357686)
            sql = sql + StringTable.StringTable.GetResourceString(1357738)
            sql = sql + StringTable.StringTable.GetResourceString(1357836)
            sql = sql + StringTable.StringTable.GetResourceString(1357862) + dvt_ctsp + StringTable.StringTable.GetResourceString(1357868)
            sql = sql + StringTable.StringTable.GetResourceString(1357878)
            If cbcnv_out_name = StringTable.StringTable.GetResourceString(1357906) Then
                sql = sql + StringTable.StringTable.GetResourceString(1357912)
                sql = sql + StringTable.StringTable.GetResourceString(1357924) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1357930)
                sql =
                    sql + StringTable.StringTable.GetResourceString(1357938) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1358012) +
                    dvt_ctsp +
                    StringTable.StringTable.GetResourceString(1358094) + dvt_ctsp + StringTable.StringTable.GetResourceString(1358202)
            Else
                sql = sql + StringTable.StringTable.GetResourceString(1358276)
                sql = sql + StringTable.StringTable.GetResourceString(1358288) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1358294)
                sql =
                    sql + StringTable.StringTable.GetResourceString(1358302) + CStr(ten_function) + StringTable.StringTable.GetResourceString(1358376) +
                    dvt_ctsp +
                    StringTable.StringTable.GetResourceString(1358458) + dvt_ctsp + StringTable.StringTable.GetResourceString(1358566)
            End If
            sql = sql + StringTable.StringTable.GetResourceString(1358640) + ma_ctsp + StringTable.StringTable.GetResourceString(1358646)
            sql = sql + StringTable.StringTable.GetResourceString(1358656) + CStr(prs_key) + StringTable.StringTable.GetResourceString(1358662)
            sql = sql + StringTable.StringTable.GetResourceString(1358670) + ID + StringTable.StringTable.GetResourceString(1358676)
            sql = sql + StringTable.StringTable.GetResourceString(1358684) + ma_cbcnv_out + StringTable.StringTable.GetResourceString(1358690)
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(1358698), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


    End Sub
    Public Sub LoadFirstSegment()
        Dim config As String = Trim(lstLabelDefaultFolder)
        Dim ischange As Boolean = False
        Dim arrString As String()
        Dim arrSeparator() As Char = {","c}
        arrString = config.Split(arrSeparator)
        Dim count As Integer = arrString.Length

        nmacth = arrString(0)
    End Sub
End Module
End Namespace

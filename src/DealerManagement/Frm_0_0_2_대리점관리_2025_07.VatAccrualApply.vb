Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
  Inherits System.Windows.Forms.Form


Public Sub 부가세적립_적용하기()
  Dim ls_sql As String
  Dim ls_sql2 As String
  Dim ln_일련번호 As Long
  Dim ls_안내문구 As String


  If _dealerKey.Trim = "" Then Exit Sub
  If GetVatAccrualComboBox().Text = StringTable.StringTable.GetResourceString(304042) Then Exit Sub

  If MsgBox(StringTable.StringTable.GetResourceString(304050) & GetVatAccrualComboBox().Text & StringTable.StringTable.GetResourceString(304066), Microsoft.VisualBasic.MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

  ls_sql = ""
  ls_sql = StringTable.StringTable.GetResourceString(304148)
  ls_sql = ls_sql & StringTable.StringTable.GetResourceString(304188) & GetVatAccrualComboBox().Text.Trim.Replace("'", "''") & StringTable.StringTable.GetResourceString(304216)
  ls_sql = ls_sql & StringTable.StringTable.GetResourceString(304232) & _dealerKey & StringTable.StringTable.GetResourceString(304274)

  If DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1 Then
    MsgBox(StringTable.StringTable.GetResourceString(304284), MsgBoxStyle.Critical)
    Exit Sub
  End If

  ln_일련번호 = 0
  ls_안내문구 = StringTable.StringTable.GetResourceString(304344)
  App.Configuration.RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(304330), CStr(_partnerShareRate), GetVatAccrualComboBox().Text.Trim, _dealerKey, ln_일련번호, ls_안내문구, "")

  ls_sql2 = ""
  ls_sql2 = StringTable.StringTable.GetResourceString(304358)
  ls_sql2 = ls_sql2 & StringTable.StringTable.GetResourceString(304400) & GetVatAccrualComboBox().SelectedIndex & StringTable.StringTable.GetResourceString(304436)
  ls_sql2 = ls_sql2 & StringTable.StringTable.GetResourceString(304450) & BaseAmount & StringTable.StringTable.GetResourceString(304490)

  If DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql2) = -1 Then
    MsgBox(StringTable.StringTable.GetResourceString(304500), MsgBoxStyle.Critical)
    Exit Sub
  End If


  Grade = GetVatAccrualComboBox().SelectedIndex
  _partnerShareRate = Grade

  GetDealerGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(304546)).Value = Grade

  MsgBox(StringTable.StringTable.GetResourceString(304568))


End Sub

  Private Sub HandlePaint(sender As Object, e As PaintEventArgs)

  End Sub


End Class
End Namespace

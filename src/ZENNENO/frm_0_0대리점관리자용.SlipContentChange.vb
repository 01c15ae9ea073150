Imports App.Configuration
Imports AppGlobals
Imports DataAccess2.ServerRegistry
Imports ItemNotification
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    '전표를 수정하는 프로그램
    Dim DealerTable2 As System.Data.DataTable
    Private DealerAdapter2 As System.Data.SqlClient.SqlDataAdapter

    Public Function 전표내용변경20191010(ByVal S_변경_종류 As String) As Boolean

        Dim k As Integer
        Dim gn1 As Integer

        Dim currentTime As String = Database.GetSqlDateTime2()
        _currentDateTime = currentTime
        GlobalState.SqlText = ""

        Dim S_CRT As String = StringTable.StringTable.GetResourceString(639740)

        For k = 0 To 21 Step 1
            If k = 2 And S_변경_종류 = StringTable.StringTable.GetResourceString(639778) Then _rowValues(2) = _currentDateTime
            If (_rowValues(k) <> RowCopyValues(k)) Then
                RecordLoader.InsertLogEntry(_fieldLabels(k), RowCopyValues(k), _rowValues(k), StringTable.StringTable.GetResourceString(639788), _slipNumber, StringTable.StringTable.GetResourceString(639800))
                If gn1 > 0 Then
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(639812) & _fieldLabels(k) & StringTable.StringTable.GetResourceString(639822) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(639832)
                Else
                    S_CRT = S_CRT & _fieldLabels(k) & StringTable.StringTable.GetResourceString(639840) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(639850)
                End If
                gn1 = gn1 + 1
            End If
        Next

        For k = 25 To 26 Step 1
            If (_rowValues(k) <> RowCopyValues(k)) Then
                RecordLoader.InsertLogEntry(_fieldLabels(k), RowCopyValues(k), _rowValues(k), StringTable.StringTable.GetResourceString(639858), _slipNumber, StringTable.StringTable.GetResourceString(639870))
                If gn1 > 0 Then
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(639882) & _fieldLabels(k) & StringTable.StringTable.GetResourceString(639892) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(639902)
                Else
                    S_CRT = S_CRT & _fieldLabels(k) & StringTable.StringTable.GetResourceString(639910) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(639920)
                End If
                gn1 = gn1 + 1
            End If
        Next

        _fieldLabels(30) = StringTable.StringTable.GetResourceString(639928)
        _fieldLabels(31) = StringTable.StringTable.GetResourceString(639942)
        For k = 30 To 31 Step 1
            If (_rowValues(k) <> RowCopyValues(k)) Then
                RecordLoader.InsertLogEntry(_fieldLabels(k), RowCopyValues(k), _rowValues(k), StringTable.StringTable.GetResourceString(639956), _slipNumber, StringTable.StringTable.GetResourceString(639968))
                If gn1 > 0 Then
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(639980) & _fieldLabels(k) & StringTable.StringTable.GetResourceString(639990) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(640000)
                Else
                    S_CRT = S_CRT & _fieldLabels(k) & StringTable.StringTable.GetResourceString(640008) & Trim(_rowValues(k)) & StringTable.StringTable.GetResourceString(640018)
                End If
                gn1 = gn1 + 1
            End If
        Next

        Select Case S_변경_종류
            Case StringTable.StringTable.GetResourceString(640026), StringTable.StringTable.GetResourceString(640038), StringTable.StringTable.GetResourceString(640054)
                '거래처 변경
                If GlobalState.OriginalCustomerId <> GlobalState.ChangedCustomerId And GlobalState.ChangedCustomerId <> 0 Then
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640070) & CStr(GlobalState.ChangedCustomerId) & StringTable.StringTable.GetResourceString(640104)
                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(640114), CStr(GlobalState.OriginalCustomerId), CStr(GlobalState.ChangedCustomerId), StringTable.StringTable.GetResourceString(640134), _slipNumber, StringTable.StringTable.GetResourceString(640154))
                End If
            Case Else
        End Select

        If GlobalState.ChangeFlag = 1 Then
            S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640166)
            RecordLoader.InsertLogEntry(_fieldLabels(22), RowCopyValues(22), StringTable.StringTable.GetResourceString(640198), StringTable.StringTable.GetResourceString(640204), _slipNumber, StringTable.StringTable.GetResourceString(640220))
        End If

        If _hasExtraFields Then RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(640232), GlobalState.branchName, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(640244), _slipNumber, StringTable.StringTable.GetResourceString(640256))

        If _dayDifference >= 0 Then
            S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640268) & _dayDifference & StringTable.StringTable.GetResourceString(640286)
            _dayDifference = 0
        End If

        If gn1 = 0 Then
            GlobalState.ChangeFlag = 0
        Else
            S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640294) & currentTime & StringTable.StringTable.GetResourceString(640322)

            S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640332) & CStr(GlobalState.CurrentUserId) & StringTable.StringTable.GetResourceString(640356)

            If S_변경_종류 = StringTable.StringTable.GetResourceString(640366) Or S_변경_종류 = StringTable.StringTable.GetResourceString(640376) Then
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640392)
            ElseIf _hasExtraFields Then
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640426) & currentTime & StringTable.StringTable.GetResourceString(640450)
            End If

            If GlobalState.MemoCheck Then
                If RowMemoText <> GlobalState.MemoText Then
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640460) & RowNoteText & StringTable.StringTable.GetResourceString(640484)
                End If
            End If

            If GlobalState.ItemChanged Then
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640494) & GlobalState.ItemCode & StringTable.StringTable.GetResourceString(640520)
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640528) & GlobalState.ItemQuantity & StringTable.StringTable.GetResourceString(640552)
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640560) & GlobalState.ItemAmount & StringTable.StringTable.GetResourceString(640584)
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640592) & GlobalState.ItemDiscount & StringTable.StringTable.GetResourceString(640620)
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640628) & GlobalState.ItemTotal & StringTable.StringTable.GetResourceString(640648)
                S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640656) & CStr(GlobalState.ItemExtra) & StringTable.StringTable.GetResourceString(640684)
                GlobalState.ItemChanged = False
            End If

            S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640692) & CStr(GlobalState.SerialNumber) & StringTable.StringTable.GetResourceString(640718)

            If GlobalState.PointNumber <> 0 Then S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640726) & CStr(GlobalState.PointNumber) & StringTable.StringTable.GetResourceString(640752)

            Select Case S_변경_종류
                Case StringTable.StringTable.GetResourceString(640760), StringTable.StringTable.GetResourceString(640772)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640784)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640810)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640844)
                Case StringTable.StringTable.GetResourceString(640874), StringTable.StringTable.GetResourceString(640886)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640898) & CStr(ItemNotifier.SecondaryValue) & StringTable.StringTable.GetResourceString(640924)
                Case StringTable.StringTable.GetResourceString(640932)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640944)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(640988) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(641084)
                Case Else
            End Select
            GlobalState.SqlText = S_CRT & StringTable.StringTable.GetResourceString(641094) & CStr(_slipNumber)

            If GlobalState.retryCount = 1 Then
                If S_변경_종류 = StringTable.StringTable.GetResourceString(641126) Then
                Else
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(641138)
                    GlobalState.ChangeFlag = 0
                End If
            End If

            Select Case S_변경_종류
                Case StringTable.StringTable.GetResourceString(641172)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(641180)
                Case StringTable.StringTable.GetResourceString(641216)
                    S_CRT = S_CRT & StringTable.StringTable.GetResourceString(641228)
                Case Else
            End Select

            GlobalState.retryCount = 0

            If Database.ExecuteSQL(GlobalState.SqlText) > 0 Then
                GlobalState.PointNumber = 0
                전표내용변경20191010 = True
                Database.ExecuteSQL(StringTable.StringTable.GetResourceString(641264))
            Else
                MsgBox(StringTable.StringTable.GetResourceString(641426), MsgBoxStyle.Critical)
                RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(641494) & GlobalState.SqlText)
                전표내용변경20191010 = False
            End If
        End If

    End Function

    Private Sub LoadDealerData(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        If GlobalState.IsEntryMode = True Then Exit Sub
        If Database.GetDatatable(_dataQuery, DealerAdapter2, DealerTable2) = False Then Exit Sub
        _dataLoaded2 = True
    End Sub

End Class
End Namespace

' Handles two extra-function buttons on the dealer-management form by writing to the sales
' register tables. When SelectedSerialNo holds an entry, that register row is updated in place.
' Otherwise a marked row is staged in POS_MAIN_TBL and copied into a receipt table. The newest
' matching register serial is then read back into SelectedSerialNo. The method reads the shared
' fields _dealerKey, BaseAmount, FirstButtonState and SecondButtonState, reuses the shared SQL
' string, and sends every statement through Server01.
Imports AppGlobals.GlobalState
Imports DataAccess2.ServerRegistry

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form



    Public Sub 추가기능_설정하기(S_버턴 As String)
        Dim 판매_일련번호 As String

        판매_일련번호 = Format(Now(), "yyyyMMddHHmmss") & " - " & Replace(_dealerKey, "'", "''") & BaseAmount

        ' Any other button text falls through with no database action.
        Select Case S_버턴
            Case "매출변경"

                ' Zero or less means no register entry has been selected yet, so a new one is
                ' created instead.
                If SelectedSerialNo > 0 Then

                    SQL = "update 2_매출등록 "
                    SQL = SQL & " set 매출업체='" & FirstButtonState & "' "
                    SQL = SQL & " where 상품권=600 and 일련번호=" & SelectedSerialNo & " "

                    ' A return of -1 from ExecuteSQL is treated as failure. On this branch the
                    ' message box is the only reaction.
                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("업업업업업업업업업", MsgBoxStyle.Critical)
                    End If

                Else
                    ' Both statements go in one ExecuteSQL call, so a failure exits before
                    ' anything is copied.
                    SQL = " insert into POS_MAIN_TBL (구분) values('오류')  "
                    ' This UPDATE gives only the inserted row, the one without a dealer key yet,
                    ' this dealer key.
                    SQL = SQL & " update POS_MAIN_TBL set 매출업체번호 = '" & Replace(_dealerKey, "'", "''") & "' where 구분 = '오류' and 매출업체번호 is null and 매입업체번호 is null  "

                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("비,지,ㅣ지지지ㅣㅣ비비비비비", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    SQL = "insert into 5_1_가맹접수입력 (할인금액업데이트,오픈일자,매출금액,매출처명,총매입금액,접수일자,접수상태,입금금액,접수담당자,매출업체번호 "
                    SQL = SQL & " ,접수일시,매입금액) "


                    ' Values map to the column list by position. For example, 구분 fills 매출금액, 마감시간
                    ' fills 매출처명, the dealer key fills 접수일자, and FirstButtonState fills 매출업체번호.
                    SQL = SQL & "  select 0,convert(nvarchar(max), getdate(), 120),구분,마감시간,총매입액,"
                    SQL = SQL & "'" & Replace(_dealerKey, "'", "''") & "',0, "
                    SQL = SQL & " " & BaseAmount & ", "
                    SQL = SQL & "'오라인_자동', " & FirstButtonState & ","
                    SQL = SQL & "'" & 판매_일련번호 & "',"
                    SQL = SQL & " 총매입액  from POS_MAIN_TBL "

                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("업업업업업ㄴㅣㅣㅣ업업업업", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    SQL = "select max(일련번호) from 2_매출등록 "
                    SQL = SQL & " where 상품권=600 and 구분 ='2' And 거래처='" & Replace(_dealerKey, "'", "''") & "'"
                    ' Prefixing "0" makes an empty result parse as 0. A result of "57" becomes
                    ' "057", which gives 57. A positive value sends the next call down the update
                    ' branch.
                    SelectedSerialNo = CLng(Val("0" & Server01.GetOneValue(SQL)))


                End If

            Case "대금지급"

                If SelectedSerialNo > 0 Then

                    SQL = "update 2_매출등록 "
                    ' The sign prefix makes this value a quoted string such as '-3'.
                    SQL = SQL & " set 매입업체='-" & SecondButtonState & "' "
                    SQL = SQL & " where 상품권=600 and  일련번호='" & SelectedSerialNo & "'"

                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("업업업업업업업업업", MsgBoxStyle.Critical)
                    End If

                Else
                    SQL = " insert into POS_MAIN_TBL (구분) values('오류')  "
                    SQL = SQL & " update POS_MAIN_TBL set 매입업체번호 = '" & Replace(_dealerKey, "'", "''") & "' where 구분 = '오류' and 매출업체번호 is null and 매입업체번호 is null  "

                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("비비비비비비비비비", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    SQL = "insert into 5_2_가맹매입입금처리 (할인금액업데이트,매입금액,매출처명,총매입금액,접수일자,접수상태,입금금액,접수담당자,매입업체번호 "
                    SQL = SQL & " ,접수일시) "


                    ' This mirrors the sales insert without an opening date. SecondButtonState
                    ' fills 매입업체번호, and 구분 fills 매입금액.
                    SQL = SQL & "  select 0,구분,마감시간,총매입액,"
                    SQL = SQL & "'" & Replace(_dealerKey, "'", "''") & "',0, "
                    SQL = SQL & " " & BaseAmount & ", "
                    SQL = SQL & "'오라인_자동', " & SecondButtonState & ","
                    SQL = SQL & "'" & 판매_일련번호 & "'"
                    SQL = SQL & "  from POS_MAIN_TBL "

                    If Server01.ExecuteSQL(SQL) <> -1 Then

                    Else
                        MsgBox("ㅣ업ㅣ커ㅓ어ㅏㅎ어ㅏㅎㄹ머", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    SQL = "select max(일련번호) from 2_매출등록 "
                    ' The lookup matches 구분 '-2', where the sales branch matches '2'.
                    SQL = SQL & " where 상품권=600 and 구분 ='-2' And 거래처='" & Replace(_dealerKey, "'", "''") & "'"
                    SelectedSerialNo = CLng(Val("0" & Server01.GetOneValue(SQL)))


                End If


        End Select

    End Sub

End Class


End Namespace

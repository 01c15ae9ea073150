Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
    Partial Public Class Frm_0_0_2_대리점관리_2025_07
        Inherits Form

        Private BaseAmount As Long
        Private CurrentCommissionRate As Integer


        Private Sub RebuildRangeOnSave(sender As Object, e As EventArgs)
            If GlobalState.G_사원번호 = 1 Then

                If AccountType > 0 Then
                    Dim MS_Sql As String = ""
                    Dim myReader As SqlDataReader = Nothing
                    Dim MyConnection As New SqlConnection()

                    MS_Sql = " Select  Count(*)  From  mn4_Reg"
                    MS_Sql = MS_Sql & " Where     대리점Code='" & Replace(_dealerKey, "'", "''") & "' "

                    Dim MS_대리점_Count As Long = 0
                    Dim MS_매장_Count As Long = 0

                    Try
                        ServerRegistry.Database.GetReader(MyConnection, MS_Sql, myReader)

                        While myReader.Read()

                            MS_대리점_Count = CLng(Val(myReader(0)))
                            MS_매장_Count = CLng(Val(myReader(1)))

                        End While

                        ServerRegistry.Database.CloseReader(MyConnection, myReader)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)

                        ServerRegistry.Database.CloseReader(MyConnection, myReader)
                        Return
                    End Try

                    If (MS_대리점_Count - MS_매장_Count) < 0 Or MS_대리점_Count < 0 Or MS_매장_Count < 0 Then
                        MsgBox("현재 대리점에서 사용중인 상점 수는 " & MS_대리점_Count & "개 이며, 사용가능한 상점수는 " & MS_매장_Count, MsgBoxStyle.Critical)
                        Return
                    End If

                End If


                If MsgBox("적용하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    GlobalState.G_SQL = ""
                    Dim MS_Sql As String = "Update 회사정보 "

                    MS_Sql &= " Set"
                    MS_Sql &= " "
                    MS_Sql = MS_Sql & "        댕기기업체코드 = '" & Format(Now, "yyyyMMddHHmmss") & "'"
                    GlobalState.G_SQL = MS_Sql & " Where     사업자_일련번호=" & BaseAmount

                    If ServerRegistry.Database.ExecuteSQL(GlobalState.G_SQL) <> -1 Then

                    Else
                        MsgBox("처리중 에러가 발생했습니다", MsgBoxStyle.Critical)
                    End If

                End If
            Else
                MsgBox("변경 권한이 업습니다.", MsgBoxStyle.Critical)
            End If


            총판지사_읽어오기20250209()
            기본자료읽기()

        End Sub

        Private Sub SaveDealerRecord(sender As Object, e As EventArgs)
            If CHK사업자등록관리자비밀번호.Checked And (AdminPasswordTextBox.Text.Trim() = "") Then
                MsgBox("사업자 관리자를 활성화하시려면 비밀번호는 반드시 입력하셔야합니다.", MsgBoxStyle.Critical)
                Return
            End If

            GlobalState.G_SQL = "Update 회사정보 Set         댕기기업체코드 = ''"
            GlobalState.G_SQL = GlobalState.G_SQL & " Where     사업자_일련번호=" & BaseAmount & " "

            If ServerRegistry.Database.ExecuteSQL(GlobalState.G_SQL) <> -1 Then

            Else

            End If

            GlobalState.G_SQL = "Update 회사정보 Set"
            GlobalState.G_SQL = GlobalState.G_SQL & " 사업자등록관리자비밀번호='" & Replace(AdminPasswordTextBox.Text.Trim(), "'", "''") & "'"
            GlobalState.G_SQL &= " Where"
            GlobalState.G_SQL = GlobalState.G_SQL & "     사업자_일련번호=" & BaseAmount & " "

            If ExemptCheckBox.Checked Then
                GlobalState.G_SQL &= ""
            Else
                GlobalState.G_SQL &= ""
            End If

            If ServerRegistry.Database.ExecuteSQL(GlobalState.G_SQL) <> -1 Then

            Else
                MsgBox("처리중 에러가 발생했습니다", MsgBoxStyle.Critical)
            End If
        End Sub


        Private Sub ApplyLevelChange(sender As Object, e As EventArgs)

            CurrentCommissionRate = CInt(Val(StoreCountInput.TextNoComma))

            If PreviousCommissionRate = CurrentCommissionRate Then
                Return
            End If

            Dim MS_Sql As String = ""


            RecordLoader.InsertLogEntryWithPrefix("_ 사용중인 상점 수가", CStr(PreviousCommissionRate), CStr(CurrentCommissionRate), " 로 변경 ", BaseAmount, "", "")
            PreviousCommissionRate = CurrentCommissionRate


            MS_Sql = "Update 회사정보 Set"
            MS_Sql = MS_Sql & "         단말기코드_사용수 = " & CurrentCommissionRate & ""
            MS_Sql = MS_Sql & " Where    사업자_일련번호 = " & BaseAmount

            If ServerRegistry.Database.ExecuteSQL(MS_Sql) <> -1 Then

            Else
                MsgBox("처리중 에러가 발생했습니다", MsgBoxStyle.Critical)
                Return
            End If

            기본자료읽기()
        End Sub


        Private Sub CRD택기능컨트롤시작(sender As Object, e As EventArgs)
            SelectedCode = GlobalState.G_총판코드
            SelectedName = GlobalState.G_총판명
            SelectedBranchName = GlobalState.G_지사명
            Button2.Visible = False
            Button1.Visible = False

            GridSize읽어오기()

            총판지사_읽어오기20250209()

            기본자료읽기()

            GetComboBox1.Text = "  전체 총판"
            GetComboBox2.Text = " 1.사업자내역수정"
        End Sub


        Public Sub Vna_사용종류_구분(ByRef I_van사용종류 As Integer)

            If CHK밴사용.Checked = True Then
                I_van사용종류 = 1
            Else
                I_van사용종류 = 0
            End If

            If GetDirectTradeCheckBox.Checked = True Then
                I_van사용종류 = I_van사용종류 + 100
            End If

            _retryCount = I_van사용종류

        End Sub

        Private Sub OnFirstFlagToggled(sender As Object, e As EventArgs)
            If CHK밴사용.Checked = True Then

                If MsgBox("해제시, 적립 및 할인율은 60%, 대리점 부가세는 없음, 야간전화사용 불가입니다." & vbCrLf & "정말로 해제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CHK밴사용.Checked = True

                    Van_사용여부_대리점_상점_세팅하기(1)
                Else
                    CHK밴사용.Checked = False
                End If
            Else
                If MsgBox("체크시, 대리점 수수료 30%후취, 적립 및 할인율은 5%후취, 대리점 부가세Y, 야간전화사용O가 체크됩니다." & vbCrLf & "정말로 선택하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CHK밴사용.Checked = False

                    Van_사용여부_대리점_상점_세팅하기(0)

                Else
                    CHK밴사용.Checked = True

                End If
            End If
        End Sub

        Private Sub OnSecondFlagToggled(sender As Object, e As EventArgs)
            If GetDirectTradeCheckBox.Checked = True Then


                If MsgBox("해제시, 직거래 불가입니다." & vbCrLf & "정말로 해제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    GetDirectTradeCheckBox.Checked = True

                    Van_사용여부_대리점_상점_세팅하기(4)
                Else
                    GetDirectTradeCheckBox.Checked = False
                End If

            Else
                If MsgBox("체크시, 직거래 사용됩니다." & vbCrLf & "정말로 선택하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    GetDirectTradeCheckBox.Checked = False

                    Van_사용여부_대리점_상점_세팅하기(0)
                Else
                    GetDirectTradeCheckBox.Checked = True

                End If

            End If
        End Sub

        Public Sub Van_사용여부_대리점_상점_세팅하기(i_세팅 As Integer)

            Vna_사용종류_구분(i_세팅)

            GlobalState.G_SQL = "Update 회사정보 Set"
            GlobalState.G_SQL = GlobalState.G_SQL & " van사용종류=" & i_세팅
            GlobalState.G_SQL = GlobalState.G_SQL & " Where     사업자_일련번호=" & BaseAmount & " "

            If ServerRegistry.Database.ExecuteSQL(GlobalState.G_SQL) <> -1 Then

            Else
                MsgBox("처리중 에러가 발생했습니다", MsgBoxStyle.Critical)
                Return
            End If

            GetDealerGrid.CurrentRow.Cells(51).Value = i_세팅


            RecordLoader.InsertLogEntryWithPrefix("대리점코드 ", CStr(i_세팅), "의  최신버젼  사용자를 1로_변경 :", _dealerKey, 0, "", "")

        End Sub


    End Class
End Namespace

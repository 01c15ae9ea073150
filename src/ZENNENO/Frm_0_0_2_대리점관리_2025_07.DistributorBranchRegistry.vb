Namespace ZENNENO
    Partial Public Class Frm_0_0_2_대리점관리_2025_07
        Inherits Form

        Dim HasChanges As Boolean

        Dim DataAdapter As SqlClient.SqlDataAdapter

        Public Sub 총판지사_등록테이블_저장_20210906()

            _selectedRoot = GetTextBox5.Text.Trim  '0-이름
            OwnerName = AgencyNameTextBox.Text.Trim  '1-업태
            PhoneNumber = RepresentativeContactTextBox.Text.Trim '2-종목
            Address = RealBusinessNumberTextBox.Text.Trim '7번째는 재입고사용여부
            IsActive = 1
            SalesAmount = Val(BranchInChargeInput.TextNoComma)
            CreditLimit3 = Val(PhoneNumberInput.TextNoComma)
            MonthlyTarget = Val(GetBusinessNumberInput.TextNoComma)

            Dim changeLog As String
            changeLog = ""

            If AppGlobals.GlobalState.CurrentSerialNumber > 0 Then
                총판지사_등록테이블_신규_20210906(1) '//수정
            Else
                총판지사_등록테이블_신규_20210906(0)
                Exit Sub
            End If

            HasChanges = False '//변경내용체크
            changeLog = ""
            If _selectedRoot <> PreviousDealerName Then HasChanges = True : changeLog = changeLog & "[0-이름]" & _selectedRoot & "->"
            If OwnerName <> PreviousOwnerName.Trim Then HasChanges = True : changeLog = changeLog & "[1-업태]" & OwnerName & "->"

            If PhoneNumber <> PreviousPhoneNumber.Trim Then HasChanges = True : changeLog = changeLog & "[2-종목]" & PhoneNumber & "->"

            If IsActive <> PreviousIsActive Then changeLog = changeLog & "[9-창고여부]" & IsActive & "->"
            If ClassCode <> PreviousClassCode Then changeLog = changeLog & "[10-자동창고관리여부]" & ClassCode & "->"
            If IsMainBranch <> PreviousIsMainBranch Then changeLog = changeLog & "[11-창고재고참조여부]" & IsMainBranch & "->"
            If SalesAmount <> PreviousSalesAmount Then changeLog = changeLog & "[18-재입고사용여부]" & SalesAmount & "->"
            If CreditLimit3 <> PreviousCreditLimit Then changeLog = changeLog & "[20-출고사용여부]" & CreditLimit3 & "->"
            If MonthlyTarget <> PreviousMonthlyTarget Then changeLog = changeLog & "[24-구매입고사용여부]" & MonthlyTarget & "->"
            If Discount2 <> PreviousDiscount2 Then changeLog = changeLog & "[27-QnQ주력사용여부]" & Discount2 & "->"
            If UserLevel <> AppGlobals.GlobalState.DistributorLevel Then changeLog = changeLog & "[48-총판지사여부]" & AppGlobals.GlobalState.DistributorLevel & "->"
            If EighthPanelState <> PreviousIsTaxFree Then changeLog = changeLog & "[57-P2V만사용총판]" & EighthPanelState & "->"


            If Address <> PreviousAddress.Trim Then HasChanges = True : changeLog = changeLog & "[7-재입고사용여부]" & Address & "->"

            If IsBlocked <> PreviousIsBlocked Then changeLog = changeLog & "[13-수동창고관리여부]" & IsBlocked & "->"

            If FourthSaveFlag <> PreviousIsClosed Then changeLog = changeLog & "[49-자재관리사용자]" & FourthSaveFlag & "->"

            If changeLog <> "" Then
                Dim updateSql As String
                updateSql = ""

                updateSql = "update T0_총판지사 set " & changeLog & "," & vbCrLf

                updateSql = updateSql & "" & " direct_yn = '" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "'" & vbCrLf

                updateSql = updateSql & " where 일련번호 = " & BaseAmount & vbCrLf

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(updateSql) <> -1 Then
                Else
                    MsgBox("대리점을 저장하는도중 에러가 발생하였습니다", MsgBoxStyle.Critical)
                End If
            End If

        End Sub

        Public Sub 총판지사_등록테이블_신규_20210906(ByVal ICH As Integer)
            Dim firstSql As String

            Dim sql As String = "", 명령문 As String

            If ICH = 0 Then
                sql = "insert into T0_총판지사 (총판지사) values ('" & BaseAmount & "')"
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then
                Else
                    MsgBox("공급업체를 저장하는도중 에러가 발생하였습니다", MsgBoxStyle.Critical)
                End If
            End If

            sql = "update T0_총판지사 set " & vbCrLf
            sql = sql & ""
            sql = sql & ""
            sql = sql & ""
            sql = sql & ""
            sql = sql & ""
            sql = sql & "" & _dealerKey & ""
            sql = sql & "" & " 이름명 = '" & Replace(GetTextBox5.Text, "'", "''") & "'," & vbCrLf
            sql = sql & ""

            sql = sql & "" & " 담당지점 = '" & Replace(BranchInChargeInput.TextNoComma, "'", "''") & "'," & vbCrLf
            sql = sql & ""

            sql = sql & "" & " 대표자명 = '" & Replace(AgencyNameTextBox.Text, "'", "''") & "'," & vbCrLf


            If IsMainBranch = 1 Then
                sql = sql & "" & " 구매입고등록창고사용여부 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " 구매입고등록창고사용여부 = '" & "" & "'," & vbCrLf
            End If

            sql = sql & "" & " 전화번호 = '" & Replace(PhoneNumberInput.TextNoComma, "'", "''") & "'," & vbCrLf
            sql = sql & ""


            sql = sql & "" & " 일련번호 = " & BaseAmount & "," & vbCrLf

            If ActiveCheckBox.Checked = True Then
                sql = sql & "" & " 총판사용여부 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " 총판사용여부 = '" & "" & "'," & vbCrLf
            End If

            If IsExempt = 1 Then
                sql = sql & "" & " P2V프로그램사용여부 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " P2V프로그램사용여부 = '" & "" & "'," & vbCrLf
            End If

            sql = sql & "" & " 대표자연락처 = '" & Replace(RepresentativeContactTextBox.Text, "'", "''") & "'," & vbCrLf


            If IsMainBranch = 1 Then
                sql = sql & "" & " 재입고등록창고사용여부 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " 재입고등록창고사용여부 = '" & "" & "'," & vbCrLf
            End If

            sql = sql & "" & " 사업자번호 = '" & Replace(GetBusinessNumberInput.TextNoComma, "'", "''") & "'," & vbCrLf
            sql = sql & "" & " 실사업자번호 = '" & Replace(RealBusinessNumberTextBox.Text, "'", "''") & "'," & vbCrLf


            If IsBlocked = 1 Then
                sql = sql & "" & " 자동창고관리여부 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " 자동창고관리여부 = '" & "" & "'," & vbCrLf
            End If

            If FourthSaveFlag = 1 Then
                sql = sql & "" & " 자재관리사용자 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " 자재관리사용자 = '" & "" & "'," & vbCrLf
            End If

            If EighthPanelState = 1 Then
                sql = sql & "" & " p2v만사용총판 = '" & "ON" & "'," & vbCrLf
            Else
                sql = sql & "" & " p2v만사용총판 = '" & "" & "'," & vbCrLf
            End If


            sql = sql & vbCrLf

            sql = sql & "" & " 적요 = '" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "'" & vbCrLf

            sql = sql & " where 일련번호 = " & BaseAmount & vbCrLf

            firstSql = "" & sql

            명령문 = "" & sql

            If ICH = 0 Then
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(firstSql) <> -1 Then
                Else
                    MsgBox("마스터 자재 테이블 저장하는도중 에러가 발생하였습니다", MsgBoxStyle.Critical)
                End If
            End If

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(명령문) <> -1 Then
                Exit Sub
            Else
                MsgBox("거래처 거래처에서 프로그램 사용여부 저장하는도중 에러가 발생하였습니다", MsgBoxStyle.Critical)
            End If
        End Sub

        Public Sub 대리점_사용자_권한설정_사용여부_암호읽어오기(ByVal S_대리점명 As String)

            Dim reader As SqlClient.SqlDataReader = Nothing

            Dim connection As New SqlClient.SqlConnection

            AppGlobals.GlobalState.AssociatePassword = 0
            AppGlobals.GlobalState.DirectYn = ""


            Dim sql As String

            sql = ""

            sql = "select * from T0_총판지사 with (nolock)"
            sql = sql & " where 이름명 = '" & Replace(S_대리점명, "'", "''") & "' and temp_14 = '공통'"

            Try
                DataAccess2.ServerRegistry.Database.GetReader(connection, sql, reader)
                Do While reader.Read

                    AppGlobals.GlobalState.AssociatePassword = Val("" & reader("associate_user_pw"))
                    AppGlobals.GlobalState.DirectYn = reader("direct_yn")

                Loop
                DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
            End Try

        End Sub

        Private Sub OnDealerGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

            입력항목을clear하기()
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Else
                Select Case e.ColumnIndex
                    Case 0
                        SelectedCode = GetRecordGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim
                        SelectedName = ""
                        SelectedBranchName = ""
                    Case 1
                        SelectedCode = GetRecordGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
                        SelectedName = GetRecordGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim
                        SelectedBranchName = ""

                    Case 2
                        SelectedCode = GetRecordGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
                        SelectedName = GetRecordGrid.Rows(e.RowIndex).Cells(1).Value.ToString.Trim
                        SelectedBranchName = GetRecordGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim

                End Select

                기본자료읽기()
            End If
        End Sub

        Public Sub 총판지사_읽어오기20250209()

            GetTreeView.Nodes.Clear()

            Dim 명령문 As New System.Text.StringBuilder
            명령문.AppendLine("  SELECT  ")
            명령문.AppendLine(" a.일련번호, isnull(a.이름명,'이름없음') as [총판지사]")
            명령문.AppendLine(" ,a.대표자명, a.대표자연락처")
            명령문.AppendLine(" ,a.사업자번호, a.실사업자번호")
            명령문.AppendLine("    FROM  T0_총판지사 AS a WITH (NOLOCK) ")
            명령문.AppendLine(" where a.총판사용여부 = '" & AppGlobals.GlobalState.CommonBusinessSelection & "'")
            명령문.AppendLine("")

            If DataAccess2.ServerRegistry.Database.GetDatatable(명령문.ToString, DataAdapter, ResultTable) = False Then
                MessageBox.Show("읽어오는 도중 에러가 발생하였습니다")
                Exit Sub
            End If

            Dim R As DataRow


            For Each R In ResultTable.Rows
                Dim 거래처명 As String = R("총판지사").ToString.Trim()
                Dim 담당자명 As String = R("대표자명").ToString.Trim()
                Dim 업태 As String = R("대표자연락처").ToString.Trim()
                Dim 품목 As String = R("실사업자번호").ToString.Trim()

                If 담당자명 = "" Then 담당자명 = "입력없음"
                If 업태 = "" Then 업태 = "입력없음"

                Dim 상위 As TreeNode = Nothing

                For Each N As TreeNode In GetTreeView.Nodes
                    If N.Text.Trim.ToUpper = 거래처명.ToUpper Then
                        상위 = N : Exit For
                    End If
                Next

                If 상위 Is Nothing Then
                    상위 = New TreeNode(거래처명)
                    GetTreeView.Nodes.Add(상위)
                End If

                Dim 중위 As TreeNode = Nothing

                For Each N As TreeNode In 상위.Nodes
                    If N.Text.Trim.ToUpper = 담당자명.ToUpper Then
                        중위 = N : Exit For
                    End If
                Next


                If 중위 Is Nothing Then
                    중위 = New TreeNode(담당자명)
                    상위.Nodes.Add(중위)
                End If


                Dim 하위 As TreeNode = Nothing

                For Each N As TreeNode In 중위.Nodes
                    If N.Text.Trim.ToUpper = 업태.ToUpper Then
                        하위 = N : Exit For
                    End If
                Next

                If 하위 Is Nothing Then
                    하위 = New TreeNode(업태)
                    중위.Nodes.Add(하위)
                End If


                Dim NN As TreeNode = New TreeNode(품목)

                하위.Nodes.Add(NN)
            Next
            GetTreeView.ExpandAll()
        End Sub

    End Class
End Namespace

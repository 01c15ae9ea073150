' Assigns virtual bank accounts per bank by building SQL against the CALRANIX database. Reading
' the bank counts groups the KICC allocation view by bank name, binds the result to a grid,
' enables the matching bank buttons and lists those banks in a combo box passed in by the caller.
' A bank button click passes the button's caption to the allocation routine. That routine writes
' the bank into the view, reads one row, then writes the current user and database name into
' P2_가상계좌 rows keyed by that row's 할당건수. A separate routine clears the user ID of one account row.
Imports AppGlobals.GlobalState
Imports AppSettings
Imports DataAccess2.ServerRegistry
Imports App.DataAccess
Imports App.Configuration

Namespace ZENNENO
Public Class FRM_가상계좌_은행별할당KICC_XX

    ''' <summary>
    ''' Holds the per-bank counts, which are bound to BankCountGrid and then read back from the grid
    ''' by column name.
    ''' </summary>
    Dim DAT_가상계좌_갯수 As DataTable
    Dim DAP_가상계좌_갯수 As SqlClient.SqlDataAdapter

    Dim gs_대리점명 As String = ""
    Dim gs_상점명 As String = ""
    Dim gs_기사명 As String = ""
    Dim gs_해당은행명 As String = ""
    Dim gs_가상계좌사용자ID As String = ""
    Dim gi_은행할당종류 As Integer = 0
    ''' <summary>
    ''' Scratch buffer for SQL text, overwritten by each query routine, so no value carries from one
    ''' call to the next.
    ''' </summary>
    Dim SQL_NUM As String = ""

    Private Sub FRM_가상계좌_은행별할당KICC_XX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub


    ''' <summary>
    ''' Rebuilds the combo's bank list from the view's grouped counts. The combo is cleared only
    ''' when at least one bank row comes back, so an empty result leaves its old items in place.
    ''' </summary>
    Public Sub 상점_가상계좌_은행별_배당갯수_읽어오기(ByRef CMB_은행별갯수 As ComboBox)

        ReportBuilder.ConfigureSecondaryServer()

        Dim Cur_date As String = ""

        Dim SDATE As String = ""
        Dim EDATE As String = ""

        SQL_NUM = ""

        Cur_date = Format(Now(), "yyyy-MM-dd")

        SQL_NUM = "SELECT 은행명, COUNT(계좌번호) AS 총개수"
        SQL_NUM = SQL_NUM & " FROM CALRANIX.dbo.V_가상계좌번호_기사할당하기_KICC"
        SQL_NUM = SQL_NUM & " GROUP BY 은행명"

        If Not DatabaseGateway.GetDatatable(SQL_NUM, DAP_가상계좌_갯수, DAT_가상계좌_갯수) Then
            MessageBox.Show("은행별 할당건수 읽어오는 중 오류")
            Exit Sub
        End If
        BankCountGrid.DataSource = DAT_가상계좌_갯수
        Me.BankCountGrid.ClearSelection()

        Dim i As Integer
        Dim S_은행명 As String
        Dim I_총개수 As Integer

        If BankCountGrid.RowCount > 0 Then
            CMB_은행별갯수.Items.Clear()

            ' For example, a row with 은행명 "KB" and 총개수 12 takes the "국민", "KB" branch, which
            ' enables KookminButton, colours it green and adds "KB" to the combo.
            For i = 0 To BankCountGrid.RowCount - 1

                S_은행명 = BankCountGrid.Rows(i).Cells("은행명").Value.ToString()
                I_총개수 = BankCountGrid.Rows(i).Cells("총개수").Value


                Dim S_은행할당가능부문 As String = ""
                Dim I_은행할당가능 As Integer


                If I_총개수 > 0 Then

                    I_은행할당가능 = 0
                    ' The Korean name and the two-letter code select the same branch. A name that
                    ' matches no case leaves I_은행할당가능 at 0, so that bank is not added to the
                    ' combo. Buttons are only switched on here, so a bank missing from the result
                    ' keeps its earlier button state.
                    Select Case S_은행명
                        Case "농협", "NH"
                            If I_총개수 > 0 Then
                                I_은행할당가능 = 1
                                Me.NonghyupButton.Enabled = True
                                Me.NonghyupButton.BackColor = Color.FromArgb(192, 255, 192)
                            Else
                                Me.NonghyupButton.Enabled = False
                                Me.NonghyupButton.BackColor = Color.FromArgb(255, 192, 192)
                            End If

                            S_은행할당가능부문 = "농협="

                        Case "국민", "KB"
                            If I_총개수 > 0 Then
                                I_은행할당가능 = 1
                                Me.KookminButton.Enabled = True
                                Me.KookminButton.BackColor = Color.FromArgb(192, 255, 192)
                            Else
                                Me.KookminButton.Enabled = False
                                Me.KookminButton.BackColor = Color.FromArgb(255, 192, 192)
                            End If

                            S_은행할당가능부문 = "국민="

                        Case "주택", "KJ"
                            If I_총개수 > 0 Then
                                I_은행할당가능 = 1
                                Me.WoriButton.Enabled = True
                                Me.WoriButton.BackColor = Color.FromArgb(192, 255, 192)
                            Else
                                Me.WoriButton.Enabled = False
                                Me.WoriButton.BackColor = Color.FromArgb(255, 192, 192)
                            End If

                            S_은행할당가능부문 = "주택="

                        Case "우리", "WR"
                            If I_총개수 > 0 Then
                                I_은행할당가능 = 1
                                Me.WoriButton.Enabled = True
                                Me.WoriButton.BackColor = Color.FromArgb(192, 255, 192)
                            Else
                                Me.WoriButton.Enabled = False
                                Me.WoriButton.BackColor = Color.FromArgb(255, 192, 192)
                            End If

                            S_은행할당가능부문 = "우리="

                        Case "신한", "SH"
                            If I_총개수 > 0 Then
                                I_은행할당가능 = 1
                                Me.ShinhanButton.Enabled = True
                                Me.ShinhanButton.BackColor = Color.FromArgb(192, 255, 192)
                            Else
                                Me.ShinhanButton.Enabled = False
                                Me.ShinhanButton.BackColor = Color.FromArgb(255, 192, 192)
                            End If

                            S_은행할당가능부문 = "신한="

                        Case Else
                    End Select

                    If I_은행할당가능 = 1 Then
                        CMB_은행별갯수.Items.Add(S_은행명)
                    End If

                End If

            Next i
        End If

        ' Clears the selection, toggles Enabled, then pumps pending window messages so the grid's
        ' changes are handled before the method returns.
        BankCountGrid.ClearSelection()
        BankCountGrid.Enabled = False
        BankCountGrid.Enabled = True
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Only stores context for later calls. The bank name is cleared, and the allocation kind is
    ''' kept as passed in I_할당종류.
    ''' </summary>
    Public Sub 가상계좌_start(ByVal S_대리점명 As String, ByVal S_상점명 As String, ByVal S_기사명 As String, ByVal S_사용자명 As String, ByVal I_할당종류 As Integer)

        gs_대리점명 = S_대리점명
        gs_상점명 = S_상점명
        gs_해당은행명 = ""
        gs_가상계좌사용자ID = S_사용자명
        gs_기사명 = S_기사명
        gi_은행할당종류 = I_할당종류

    End Sub
    ''' <summary>
    ''' One handler serves six bank buttons. The button's Text is used as the bank name, so it must
    ''' match the 은행명 values in the view for the WHERE clauses that follow to find rows.
    ''' </summary>
    Private Sub 버튼_은행클릭(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoriButton.Click, PostOfficeButton.Click, ShinhanButton.Click, NonghyupButton.Click, KookminButton.Click, DaeguButton.Click
        Dim sBankname As String = sender.Text
        해당은행_가상계좌번호_할당하기(sBankname)
    End Sub

    ''' <summary>
    ''' A server port of 1 or 3 does nothing, and any other value runs the allocation. The routine
    ''' also stops early, without a message, when the agency row already has a bank name.
    ''' </summary>
    Public Sub 해당은행_가상계좌번호_할당하기(ByVal S_선택은행 As String)
        Select Case Defaults.ServerPort
            Case 1
            Case 3
            Case Else

                '여기서 계좌번호 할당해주기
                '해당은행이 있는가를 알아보자

                SQL_NUM = "SELECT B0_은행명 FROM [CALRANIX].dbo.L1_대리점"
                ' DatabaseName serves as the agency name, and Defaults.ProxyUser is appended
                ' verbatim as further SQL text. Single quotes are doubled so a value like O'Neil
                ' becomes O''Neil inside the literal.
                SQL_NUM = SQL_NUM & " Where B0_대리점명 = '" & Replace(DatabaseName, "'", "''") & "'"
                SQL_NUM = SQL_NUM & Defaults.ProxyUser

                Dim l_SelectBank As String

                l_SelectBank = DatabaseGateway.GetOneValue(SQL_NUM)

                ' A non-empty B0_은행명 leaves the Select block here, so none of the updates below
                ' run.
                If l_SelectBank <> "" Then
                    Exit Select
                End If

                SQL_NUM = ""
                ' Defaults.UpdateUrl is inserted as raw text between the view name and SET. The
                ' chosen bank is written into the view's 은행명 so the TOP 1 query below can filter
                ' on it. A result of -1 from ExecuteSQL is treated as failure.
                SQL_NUM = "Update CALRANIX.dbo.V_가상계좌번호_기사할당하기_KICC"
                SQL_NUM = SQL_NUM & Defaults.UpdateUrl
                SQL_NUM = SQL_NUM & " Set 은행명 = '" & Replace(S_선택은행, "'", "''") & "'"

                If DatabaseGateway.ExecuteSQL(SQL_NUM) <> -1 Then

                Else
                    MsgBox("해당 대리점의 할당가능한 가상계좌번호가 없습니다", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                Dim pReader As SqlClient.SqlDataReader = Nothing
                Dim pCONN As New SqlClient.SqlConnection

                SQL_NUM = " Select Top 1 * From CALRANIX.dbo.V_가상계좌번호_기사할당하기_KICC"
                SQL_NUM = SQL_NUM & " Where 은행명 = '" & Replace(S_선택은행, "'", "''") & "'"

                Try
                    DatabaseGateway.GetReader(pCONN, SQL_NUM, pReader)

                    ' TOP 1 means this runs at most once. If no row comes back, the count stays 0
                    ' and the update below is skipped.
                    Defaults.LastUpdateTicks = 0
                    While pReader.Read()

                        ' Prefixing "" forces a string, so a null or non-numeric 할당건수 becomes 0
                        ' through Val, while "37" gives 37. The VAN and bank codes are stored in
                        ' shared Defaults fields that outlive this call.
                        Defaults.LastUpdateTicks = Val("" & pReader("할당건수"))
                        Defaults.ServerVersion = pReader("VAN_CD")
                        Defaults.ServerRegion = pReader("U3_은행코드")

                    End While

                    Database.CloseReader(pCONN, pReader)

                Catch ex As Exception
                    ' The reader is closed on both the normal and the error path. On error the
                    ' routine stops before any P2_가상계좌 update.
                    Call Database.CloseReader(pCONN, pReader)
                    RecordLoader.InsertLogEntry("", "", DatabaseName, "", 0, "")
                    MessageBox.Show("가상계좌번호 읽어오는 중 오류: " & ex.Message)
                    Exit Sub
                End Try


                ' With 할당건수 37, the update below writes UserID into 주소_동 and DatabaseName into
                ' 주소_지번 for the rows where 우편번호 = 37.
                If Defaults.LastUpdateTicks > 0 Then

                    SQL_NUM = ""
                    SQL_NUM = "UPDATE [CALRANIX].dbo.P2_가상계좌"
                    SQL_NUM = SQL_NUM & " SET 주소_동 = '" & Replace(UserID, "'", "''") & "',"
                    SQL_NUM = SQL_NUM & " 주소_지번 = '" & Replace(DatabaseName, "'", "''") & "'"

                    ' ProxyUser is appended between the SET and WHERE clauses only for server port
                    ' 2. Other ports that reach this point add nothing.
                    Select Case Defaults.ServerPort
                        Case 2
                            SQL_NUM = SQL_NUM & Defaults.ProxyUser
                        Case Else
                    End Select

                    SQL_NUM = SQL_NUM & " WHERE 우편번호 = " & Defaults.LastUpdateTicks

                    If DatabaseGateway.ExecuteSQL(SQL_NUM) <> -1 Then

                    Else
                        MessageBox.Show("e가상계좌번호 변경 중 오류 발생:" & Defaults.LastUpdateTicks)
                        Exit Sub
                    End If

                End If

        End Select


    End Sub

    ''' <summary>
    ''' Clears 사용자ID on the P2_가상계좌 row whose Rownum equals Val of the account number, so "15" gives
    ''' 15 and non-numeric text gives 0. The row must also carry the given agency name.
    ''' </summary>
    Public Sub 가상계좌연결테이블_할당취소하기(ByVal S_계좌번호 As String, ByVal s_대리점명 As String, ByVal s_상점명 As String,
                                    ByVal s_기사명 As String, ByVal s_가상계좌사용자종류 As String)

        ReportBuilder.ConfigureSecondaryServer()

        Dim Cur_date As String = ""
        Dim SDATE As String = ""
        Dim EDATE As String = ""

        SQL_NUM = ""

        SQL_NUM = "update CALRANIX.dbo.P2_가상계좌 set 사용자ID =''"
        SQL_NUM = SQL_NUM & " where Rownum = " & Val(S_계좌번호)

        ' "상점" matches the shop name against 나의거래처ID. "기사" rebuilds 사용자ID as hyphenated 3-4-4
        ' groups, so "ABC1234WXYZ" compares as "ABC-1234-WXYZ" against the driver name. Any other
        ' kind adds no owner filter.
        If s_가상계좌사용자종류 = "상점" Then
            SQL_NUM = SQL_NUM & " and 나의거래처ID='" & Replace(s_상점명, "'", "''") & "' "
        ElseIf s_가상계좌사용자종류 = "기사" Then
            SQL_NUM = SQL_NUM & " and LEFT(사용자ID,3) +'-'+ SUBSTRING(사용자ID,4,4) + '-' + RIGHT(사용자ID,4) ='" & Replace(s_기사명, "'", "''") & "' "
        End If

        SQL_NUM = SQL_NUM & " and 대리점명='" & Replace(s_대리점명, "'", "''") & "' "

        ' A failed update is reported.
        If DatabaseGateway.ExecuteSQL(SQL_NUM) <> -1 Then
            ' A successful update returns without any message.
            Exit Sub
        Else
            MsgBox("가상계좌 할당취소 중 오류 발생!!", MsgBoxStyle.Critical)
        End If

    End Sub

End Class
End Namespace

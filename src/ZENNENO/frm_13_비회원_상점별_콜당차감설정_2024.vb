' Lets the user view stores from SANGDONG_TABLE for the current database and apply per-call
' deduction settings to many of them at once. 상점자료읽기 queries the stores into the hidden grid
' DBG_상점명_ORG, and 읽은상점_복사하기 copies them row by row into the visible grid DBG_상점명, so both grids
' share row indexes. Clicking a row loads its settings into the edit controls. Saving applies
' those controls to each checked row whose stored values differ, writes that row with SQL updates
' and sends an MQTT push for it. After saving, the list is reloaded and the last processed store
' is selected again.
Namespace ZENNENO
Public Class frm_13_비회원_상점별_콜당차감설정_2024

    ''' <summary>
    ''' Filled by DataAccess2 GetDatatable in 상점자료읽기 together with the adapter field, then bound to
    ''' the hidden grid DBG_상점명_ORG.
    ''' </summary>
    Dim myTable As DataTable
    Dim MySqlAdapter As SqlClient.SqlDataAdapter
    Dim my_연결_사업자_REC_NO As Long

    ''' <summary>
    ''' Set once at Load from the global database name, and used to filter both 지사사업장코드 and 사업장코드 in
    ''' 상점자료읽기.
    ''' </summary>
    Dim U_ID As String = ""

    Dim My_우편번호_Row As Integer = 0
    Dim My_우편번호_Click As Integer = 0

    ''' <summary>
    ''' Select-all toggle state: each click on Btn_상점전체선택 flips it. Clicking a grid row resets it to
    ''' False, so the next select-all click checks every row again.
    ''' </summary>
    Dim 전체적용여부 As Boolean = False

    Dim my_선택그룹명 As String = ""

    ''' <summary>
    ''' Record number and name of the row last loaded or processed. 선택상점_내용저장하기 uses my_상점명 as its
    ''' update key and my_상점_REC_NO for the push.
    ''' </summary>
    Dim my_상점_REC_NO As Long = 0
    Dim my_상점명 As String = ""
    Dim my_그룹명 As String = ""
    ''' <summary>
    ''' Settings held as 0/1 flags and an amount. They are filled from the grid row on click and
    ''' from the edit controls on save.
    ''' </summary>
    Dim my_차감사용 As Integer = 0
    Dim my_콜당차감금액 As Integer = 0
    Dim my_퍼센트적용 As Integer = 0

    Private Sub frm_13_비회원_상점별_콜당차감설정_2024_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(27) is the Escape key. It is turned into a Tab press, so focus moves to the next
        ' control.
        If CStr(e.KeyChar) = Chr(27) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btn상점설정나가기_A_Click(sender As System.Object, e As System.EventArgs) Handles btn상점설정나가기_A.Click
        Me.Close()
    End Sub

    Private Sub frm_13_비회원_상점별_콜당차감설정_2024_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        U_ID = AppGlobals.GlobalState.DatabaseName

        ' Errors after this point, including any from the combo population, are skipped so the
        ' form still opens. 상점자료읽기 reports its own errors.
        On Error Resume Next

        상점자료읽기()

        Call App.Configuration.RecordLoader.PopulateComboWithLookup(cmb_상점_그룹)
    End Sub

    Private Sub DBG_상점명_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_상점명.CellContentClick

    End Sub

    Private Sub DBG_상점명_CellMouseUp(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DBG_상점명.CellMouseUp

        전체적용여부 = False


        ' RowIndex is -1 for a header click, which loads nothing.
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            Dim I_Row As Integer = e.RowIndex

            해당상점_설정자료읽어오기(I_Row)

        End If
    End Sub

    ''' <summary>
    ''' Tries gf_PushConnect up to six times, sleeping one second after each failure, so it can wait
    ''' about six seconds. The push is sent whether or not a connection was made. It is addressed to
    ''' ArsRunConnect plus the area code. For store 123 the payload is
    ''' "&amp;L=123&amp;DATE=&lt;now&gt;&amp;gubun=..." with the text shown.
    ''' </summary>
    Sub 상점설정_변경_PUSH(L_해당_상점ID As Long)

        Dim MySqlConn As System.Data.SqlClient.SqlConnection
        Dim MySqlRd As System.Data.SqlClient.SqlDataReader = Nothing
        MySqlConn = New System.Data.SqlClient.SqlConnection

        ' Str puts a leading space before a non-negative number, so Trim keeps it out of the
        ' message: 123 becomes " 123", then "123".
        Dim sql_ID As String = Str(L_해당_상점ID).Trim

        Dim My_Suser_PC_Display As String

        On Error Resume Next


        ' Now is converted to text in the current culture's date format.
        Dim dt As String = Now()
        Dim My_AreaCode As String = Trim(Str(AppGlobals.GlobalState.AreaCode))
        Dim iii As Integer

        For iii = 0 To 5
            If Mqtt.Bridge.MqttService.gf_PushConnect() Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next
        My_Suser_PC_Display = "ArsRunConnect" & My_AreaCode

        Dim PubString As String
        PubString = "&L=" & sql_ID & "&DATE=" & dt & "&gubun=상점할인전환_설정변경"

        Mqtt.Bridge.MqttService.gp_PushData(My_Suser_PC_Display, PubString)

        Call DataAccess2.ServerRegistry.Database.CloseReader(MySqlConn, MySqlRd)
    End Sub

    Private Sub Btn_상점전체선택_Click(sender As System.Object, e As System.EventArgs) Handles Btn_상점전체선택.Click
        Dim I As Integer = 0

        If 전체적용여부 = False Then
            전체적용여부 = True
        Else
            전체적용여부 = False
        End If

        ' Turning the toggle off also clears any row highlight left by earlier clicks.
        If 전체적용여부 = False Then
            DBG_상점명.ClearSelection()
        End If

        ' Both the column 0 checkbox and the row selection follow the toggle, so when it is on,
        ' saving acts on every listed store.
        For I = 0 To DBG_상점명.RowCount - 1
            DBG_상점명.Rows(I).Cells(0).Value = 전체적용여부

            DBG_상점명.Rows(I).Selected = 전체적용여부

        Next
    End Sub

    Private Sub btn_전체보기_Click(sender As System.Object, e As System.EventArgs) Handles btn_전체보기.Click
        ' Clearing the group text first makes 상점자료읽기 drop the group filter.
        cmb_상점_그룹.Text = ""
        상점자료읽기()
    End Sub

    Private Sub btn_선택그룹보기_Click(sender As System.Object, e As System.EventArgs) Handles btn_선택그룹보기.Click
        ' With no group chosen, the button does nothing.
        If cmb_상점_그룹.Text = "" Then

        Else
            상점자료읽기()
        End If
    End Sub

    Private Sub cmb_상점_그룹_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_상점_그룹.SelectedIndexChanged
        If my_선택그룹명 = cmb_상점_그룹.Text Then Exit Sub

        ' An empty group text does not reload the list. Listing all stores is left to the 전체보기
        ' button.
        If cmb_상점_그룹.Text = "" Then Exit Sub

        상점자료읽기()
    End Sub

    ''' <summary>
    ''' Rows must have O_25 = 1, be of type 상점, have O_51 equal to 3, 4 or 5, and match U_ID in both
    ''' code columns. A chosen group narrows the list further. Single quotes are doubled in every
    ''' text value, so a name containing an apostrophe stays inside its literal.
    ''' </summary>
    Sub 상점자료읽기()
        On Error GoTo ErrRead
        Dim MySql As String
        Dim mysql_my As String

        mysql_my = "SELECT * FROM SANGDONG_TABLE "
        mysql_my = mysql_my & " WHERE O_25_화면상데이터표시 = 1  "
        mysql_my = mysql_my & " And O_31_지사상점여부 = N'상점'  "

        MySql = ""
        MySql = mysql_my & " And (O_51_기사_비회원_배차여부 = 3 or O_51_기사_비회원_배차여부 = 4 or O_51_기사_비회원_배차여부 = 5)  "

        MySql = MySql & " And O_13_지사사업장코드 = N'" & Replace(U_ID, "'", "''") & "' "

        MySql = MySql & " And O_11_사업장코드 = N'" & Replace(U_ID, "'", "''") & "' "


        If cmb_상점_그룹.Text.Trim = "" Then
        Else
            MySql = MySql & " And O_132_그룹분류명 = N'" & Replace(cmb_상점_그룹.Text, "'", "''") & "'"
        End If



        MySql = MySql & " Order BY O_1_상점명 Asc"

        ' On failure the message is shown and both grids keep their previous contents. Only a
        ' runtime error clears the visible grid.
        If DataAccess2.ServerRegistry.Database.GetDatatable(MySql, MySqlAdapter, myTable) = False Then
            MessageBox.Show("데이터전송에 실패하였습니다.")
            Exit Sub
        End If

        ' The result is bound to the hidden grid. The visible grid is unbound, with its RowCount
        ' set directly, so it is filled by copying.
        DBG_상점명_ORG.DataSource = myTable
        읽은상점_복사하기()
        Exit Sub
ErrRead:
        DBG_상점명.RowCount = 0
        MessageBox.Show(Err.Description)
    End Sub

    Sub 읽은상점_복사하기()
        Dim ik As Integer

        ' An error on any row stops the copy at that row. The caller then clears the grid and
        ' shows the error.
        If DBG_상점명_ORG.RowCount > 0 Then

            ' The row counts are made equal so that row ik in both grids is the same store. The
            ' save code relies on this.
            DBG_상점명.RowCount = DBG_상점명_ORG.RowCount

            Dim Col_가맹점명 As Integer = 0


            For ik = 0 To DBG_상점명_ORG.RowCount - 1

                ' Every row starts unchecked, so a reload also clears earlier checks.
                DBG_상점명.Rows(ik).Cells(0).Value = False

                DBG_상점명.Rows(ik).Cells("H_상점명").Value = DBG_상점명_ORG.Rows(ik).Cells("O_상점명").Value.ToString
                DBG_상점명.Rows(ik).Cells("H_그룹명").Value = DBG_상점명_ORG.Rows(ik).Cells("O_그룹분류명").Value.ToString

                ' Stored flags are 0/1. Only 1 becomes a ticked box; any other value is unticked.
                If DBG_상점명_ORG.Rows(ik).Cells("O_특정그룹_차감사용").Value = 1 Then
                    DBG_상점명.Rows(ik).Cells("H_사용여부").Value = True
                Else
                    DBG_상점명.Rows(ik).Cells("H_사용여부").Value = False
                End If
                DBG_상점명.Rows(ik).Cells("H_콜당차감").Value = DBG_상점명_ORG.Rows(ik).Cells("O_콜당차감금액").Value

                If DBG_상점명_ORG.Rows(ik).Cells("O_콜당차감_퍼센트적용").Value = 1 Then
                    DBG_상점명.Rows(ik).Cells("H_퍼센트적용").Value = True
                Else
                    DBG_상점명.Rows(ik).Cells("H_퍼센트적용").Value = False
                End If

                DBG_상점명.Rows(ik).Cells("H_RECNO").Value = DBG_상점명_ORG.Rows(ik).Cells("O_REC_NO").Value

                Dim I_no As Integer
                ' Rows with the deduction flag on are painted yellow across every column, and
                ' other rows white.
                For I_no = 0 To DBG_상점명.ColumnCount - 1

                    If DBG_상점명_ORG.Rows(ik).Cells("O_특정그룹_차감사용").Value = 1 Then
                        DBG_상점명.Rows(ik).Cells(I_no).Style.BackColor = Color.Yellow
                    Else
                        DBG_상점명.Rows(ik).Cells(I_no).Style.BackColor = Color.White
                    End If
                Next

            Next
        Else
            DBG_상점명.RowCount = 0
        End If

        DBG_상점명.ClearSelection()

        ' Columns 0 to 5 are centred, so the grid needs at least six columns.
        DBG_상점명.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_상점명.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_상점명.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_상점명.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_상점명.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_상점명.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' DoEvents lets the grid repaint before control returns.
        Application.DoEvents()
    End Sub

    Private Sub btn_설정내용_저장하기_Click(sender As System.Object, e As System.EventArgs) Handles btn_설정내용_저장하기.Click
        Dim I As Integer
        Dim Is_selected_yn As Boolean = False

        ' Only the column 0 checkbox counts as a selection. Rows that are only highlighted are not
        ' saved.
        For I = 0 To DBG_상점명.RowCount - 1
            If DBG_상점명.Rows(I).Cells(0).Value = True Then
                Is_selected_yn = True
                Exit For
            End If
        Next

        If Is_selected_yn = False Then
            MsgBox("선택된 상점이 없습니다.", MsgBoxStyle.Critical)
            Exit Sub
        Else
            Call 선택상점_자료저장하기()
        End If

    End Sub

    ''' <summary>
    ''' Reads the amount from num_콜당차감금액 without thousands separators, so "1,500" gives 1500. A
    ''' checked store is written only when its record number is 0 or its group, flag, amount or
    ''' percent flag in DBG_상점명_ORG differs from the controls. Example: a store holds amount 1000
    ''' and flag 1, and the box shows 1,500 with the check on. The amount alone triggers a save.
    ''' </summary>
    Sub 선택상점_자료저장하기()
        Dim my_SHO_REC As Long
        Dim my_원래_상점명 As String = ""

        Dim I As Integer

        Dim ChangeYN As Boolean
        Dim my_GRP_NAME As String
        Dim my_GRP_NAME_change As String
        Dim OLD_ON_OFF As Integer

        Dim OLD_CHA_M As Integer

        Dim OLD_CHA_P As Integer


        If CHK_적용.Checked = True Then
            my_차감사용 = 1
        Else
            my_차감사용 = 0
        End If

        my_콜당차감금액 = CInt(Val(num_콜당차감금액.TextNoComma))

        my_그룹명 = TXT_그룹명.Text.Trim


        For I = 0 To DBG_상점명.RowCount - 1
            If DBG_상점명.Rows(I).Cells(0).Value = True Then


                ' Old values come from the hidden grid, which holds the raw database values. Name
                ' and record number come from the visible copy of the same row.
                my_SHO_REC = DBG_상점명_ORG.Rows(I).Cells("O_REC_NO").Value

                my_GRP_NAME_change = DBG_상점명_ORG.Rows(I).Cells("O_그룹분류명").Value.ToString.Trim

                my_GRP_NAME = DBG_상점명_ORG.Rows(I).Cells("O_그룹분류명").Value.ToString.Trim

                OLD_ON_OFF = DBG_상점명_ORG.Rows(I).Cells("O_특정그룹_차감사용").Value
                OLD_CHA_M = DBG_상점명_ORG.Rows(I).Cells("O_콜당차감금액").Value

                OLD_CHA_P = DBG_상점명_ORG.Rows(I).Cells("O_콜당차감_퍼센트적용").Value


                ' 선택상점_내용저장하기 reads these fields, so they must be set before each call.
                my_상점_REC_NO = DBG_상점명.Rows(I).Cells("H_RECNO").Value
                my_상점명 = DBG_상점명.Rows(I).Cells("H_상점명").Value.ToString.Trim

                ChangeYN = False

                If my_SHO_REC = 0 Then
                    ChangeYN = True
                End If

                If my_GRP_NAME <> my_그룹명 Then
                    ChangeYN = True
                End If
                If OLD_ON_OFF <> my_차감사용 Then
                    ChangeYN = True
                End If


                If OLD_CHA_M <> my_콜당차감금액 Then
                    ChangeYN = True
                End If
                ' The percent flag is read inside the loop, before its comparison and before the
                ' save call that uses it.
                If CHK_퍼센트_적용.Checked Then
                    my_퍼센트적용 = 1
                Else
                    my_퍼센트적용 = 0
                End If

                If OLD_CHA_P <> my_퍼센트적용 Then
                    ChangeYN = True
                End If

                If ChangeYN = True Then
                    Call 선택상점_내용저장하기(my_SHO_REC)

                End If
            End If
        Next


        ' After the loop this holds the name of the last checked row, which is selected again
        ' after the reload.
        my_원래_상점명 = my_상점명

        Call App.Configuration.RecordLoader.PopulateComboWithLookup(cmb_상점_그룹)

        ' The reload resets all checkboxes to unchecked.
        Call 상점자료읽기()

        DBG_상점명.ClearSelection()
        Dim i2 As Integer
        For i2 = 0 To DBG_상점명.RowCount - 1
            If DBG_상점명.Rows(i2).Cells("H_상점명").Value.ToString.Trim = my_원래_상점명 Then
                DBG_상점명.Rows(i2).Selected = True
                Exit For
            End If
        Next

        MsgBox("선택내용 전체저장 완료하였습니다.", MsgBoxStyle.OkOnly)

    End Sub

    ''' <summary>
    ''' Takes the group name from TXT_그룹명 untrimmed, while the caller compared the trimmed text.
    ''' Both UPDATE statements match by database code and store name, not by record number, so every
    ''' row with that name under the code is changed. An ExecuteSQL result of -1 is treated as
    ''' failure.
    ''' </summary>
    Sub 선택상점_내용저장하기(L_상점_REC As Long)
        Dim gr_SQL As String = ""
        my_그룹명 = TXT_그룹명.Text

        If CHK_적용.Checked = True Then
            my_차감사용 = 1
        Else
            my_차감사용 = 0
        End If

        my_콜당차감금액 = CInt(Val(num_콜당차감금액.TextNoComma))

        ' The first update runs only for a non-zero record number. The settings update below runs
        ' in every case.
        If L_상점_REC <> 0 Then
            Dim MySql As String
            MySql = ""
            MySql = "update SANGDONG_TABLE set "

            MySql = MySql & " O_13_지사사업장코드 = N'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "', "
            MySql = MySql & " O_1_상점명 = N'" & Replace(my_상점명, "'", "''") & "' "
            MySql = MySql & " Where O_31_지사상점여부 = N'상점' "

            MySql = MySql & " And O_13_지사사업장코드 = N'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' And O_1_상점명 = N'" & Replace(my_상점명, "'", "''") & "'"

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(MySql) <> -1 Then
            Else
                MsgBox("자료 갱신 오류발생 ", MsgBoxStyle.Critical)
            End If
        End If

        ' The CTE T selects the matching rows, and the UPDATE goes through it to SANGDONG_TABLE.
        gr_SQL = "with T as (select * from SANGDONG_TABLE "


        gr_SQL = gr_SQL & " where O_13_지사사업장코드 = N'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "

        gr_SQL = gr_SQL & " And O_1_상점명 = N'" & Replace(my_상점명, "'", "''") & "') update T set "

        gr_SQL = gr_SQL & " O_130_특정그룹_차감사용 = " & CStr(my_차감사용) & ", "

        gr_SQL = gr_SQL & " O_132_그룹분류명 = N'" & Replace(my_그룹명, "'", "''") & "', "

        gr_SQL = gr_SQL & " O_129_콜당차감금액 = " & CStr(my_콜당차감금액) & ", "

        gr_SQL = gr_SQL & " O_131_콜당차감_퍼센트적용 = " & CStr(my_퍼센트적용) & " "

        ' O_10_상점명 is set to the current user name followed directly by the store name, with no
        ' separator.
        gr_SQL = gr_SQL & " , O_10_상점명 = N'" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & Replace(my_상점명, "'", "''") & "' "

        ' The push is sent only when the settings update succeeds. It uses my_상점_REC_NO set by the
        ' caller, not L_상점_REC.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(gr_SQL) <> -1 Then
            상점설정_변경_PUSH(my_상점_REC_NO)
        Else
            MsgBox("자료 갱신 오류발생 ", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Loads one visible row into the fields and edit controls, so a later save starts from that
    ''' store's current settings. The Boolean checkbox cells set by 읽은상점_복사하기 are mapped back to 0/1
    ''' here.
    ''' </summary>
    Sub 해당상점_설정자료읽어오기(i_row As Integer)

        If i_row < 0 Then Exit Sub

        my_상점_REC_NO = DBG_상점명.Rows(i_row).Cells("H_RECNO").Value
        my_상점명 = DBG_상점명.Rows(i_row).Cells("H_상점명").Value.ToString.Trim

        my_그룹명 = DBG_상점명.Rows(i_row).Cells("H_그룹명").Value.ToString.Trim


        If DBG_상점명.Rows(i_row).Cells("H_사용여부").Value = True Then
            my_차감사용 = 1
            CHK_적용.Checked = True
        Else
            my_차감사용 = 0
            CHK_적용.Checked = False
        End If

        my_콜당차감금액 = DBG_상점명.Rows(i_row).Cells("H_콜당차감").Value

        If DBG_상점명.Rows(i_row).Cells("H_퍼센트적용").Value = True Then
            my_퍼센트적용 = 1
            CHK_퍼센트_적용.Checked = True
        Else
            my_퍼센트적용 = 0
            CHK_퍼센트_적용.Checked = False
        End If

        LAB_상점명.Text = my_상점명
        TXT_그룹명.Text = my_그룹명
        ' CStr writes the plain number, such as 1500, into the amount box.
        num_콜당차감금액.Text = CStr(my_콜당차감금액)
    End Sub

End Class
End Namespace

' Shows and edits the per-branch flag codes stored in the 대리점 table, then saves them back and
' announces each saved branch over MQTT. 대리점_보기설정_읽기_20231212 binds the raw integer codes to
' OriginalGrid and decodes each one into checkbox columns of BranchGrid. The toolbar buttons and
' the cell-click handler change those checkboxes. 저장하기 re-encodes them row by row, runs an UPDATE
' and a history INSERT per branch, and publishes a message. Both grids share row positions, so row
' fx of BranchGrid is paired with row fx of OriginalGrid, and each save is followed by a reload.
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
''' <summary>
''' Form pairing a hidden-style data grid (OriginalGrid, holding the stored codes) with an editable
''' checkbox grid (BranchGrid). The encoding adds a ones digit for one flag and a tens digit for
''' another, so a single column carries two checkboxes.
''' </summary>
Public Class Frm_0_설정_G_원터치콜설정_9가지설정_지사설정
    Dim OS_TXT As String = ""
    Dim Net_Version_TXT As String = ""
    Dim UUID_TXT As String = ""
    Dim UUID_TXT_atoz As String = ""
    Dim pid_val As Integer = 0
    Dim Dbw_dlaud() As String

    ''' <summary>
    ''' Filled by the last load and bound to OriginalGrid, whose cells 저장하기 reads both as the
    ''' previous phone code and to keep the fixed one-touch code 2.
    ''' </summary>
    Dim DBw_dt As DataTable
    Dim sql_da As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Cleared at the start of 저장하기 and set by any failed statement. SaveButton_Click reads it to
    ''' decide whether to show the success message.
    ''' </summary>
    Private 저장오류 As Boolean = False

    ''' <summary>
    ''' Loads the branches and decodes each stored code into checkboxes. For example, 11 checks both
    ''' boxes of its pair, 10 only the tens-digit box, 1 only the ones-digit box, and 0 neither. A
    ''' code not listed in a Select leaves those cells holding whatever they had before.
    ''' </summary>
    Public Sub 대리점_보기설정_읽기_20231212()
        Dim sql As String = ""

        sql = "SELECT 대리점명, 원터치콜잡기, 전화번호수정금지, 오더사용금지, 공유대리점기사거부콜설정권한, 기사수수료차감보기 FROM 대리점"

        ' In debug mode the branches are filtered by center ID with no ordering. Otherwise they
        ' are filtered by area code and sorted by name. Single quotes are doubled so the ID stays
        ' inside the string literal.
        If Defaults.IsDebugMode = True Then
            sql = sql + " where 센터ID='" + Replace(GlobalState.G_로그인_센터ID, "'", "''") + "'"
        Else
            sql = sql + " where AREA_CD='" + Replace(GlobalState.G_로그인_지역코드, "'", "''") + "' order by 대리점명"
        End If

        ' GetDatatable fills DBw_dt through sql_da and returns False on failure. When it fails,
        ' both grids keep their previous contents.
        If Not ServerRegistry.Database.GetDatatable(sql, sql_da, DBw_dt) Then
            MessageBox.Show("대리점 읽어 들이기 실패!")
        Else
            OriginalGrid.DataSource = DBw_dt

            ' When no rows come back, BranchGrid is cleared so no rows from an earlier load
            ' stay on screen.
            If OriginalGrid.RowCount < 1 Then
                BranchGrid.Rows.Clear()
                Exit Sub
            End If

            ' BranchGrid is unbound, so its row count is matched to OriginalGrid and filled by
            ' index. Sorting either grid on its own would make 저장하기 compare a row with the wrong
            ' branch.
            BranchGrid.RowCount = OriginalGrid.RowCount

            Dim M_name As String = ""
            Dim msfg_b As Integer = 0

            For fx = 0 To OriginalGrid.RowCount - 1
                ' Column 0 is 대리점명 because it is the first column in the SELECT. A NULL name would
                ' make ToString fail here.
                M_name = OriginalGrid.Rows(fx).Cells(0).Value.ToString    ''대리점명
                BranchGrid.Rows(fx).Cells(0).Value = M_name
                msfg_b = CInt(OriginalGrid.Rows(fx).Cells("원터치콜잡기").Value)

                ' Rows are reused across reloads, so each row is first unlocked and set back to
                ' white. Only a stored code of 2 locks it again below.
                BranchGrid.Rows(fx).Cells("V_원터치콜잡기").ReadOnly = False
                BranchGrid.Rows(fx).Cells("V_원터치설정금지").ReadOnly = False

                BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Style.BackColor = Color.White
                BranchGrid.Rows(fx).Cells("V_원터치설정금지").Style.BackColor = Color.White

                Select Case msfg_b
                    Case 0 '''원터치콜잡기=0,  원터치설정금지=0
                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Value = False
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").Value = False
                    Case 1 ''원터치콜잡기=1
                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Value = True
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").Value = False
                    Case 10 ''원터치설정금지=on
                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Value = False
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").Value = True
                    Case 11 ''원터치콜잡기=on, 원터치설정금지=on
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").Value = True
                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Value = True
                    ' Code 2 locks both one-touch cells and colours them pink without changing
                    ' their values. The one-touch button handlers skip read-only cells, and 저장하기
                    ' writes 2 back no matter what the boxes show.
                    Case 2
                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").ReadOnly = True
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").ReadOnly = True

                        BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Style.BackColor = Color.FromArgb(255, 192, 192)
                        BranchGrid.Rows(fx).Cells("V_원터치설정금지").Style.BackColor = Color.FromArgb(255, 192, 192)

                End Select

                ' Same ones/tens scheme: 1 is the app-login phone check and 10 is the phone-edit
                ' ban. For example, 11 checks both.
                Select Case CInt(OriginalGrid.Rows(fx).Cells("전화번호수정금지").Value)
                    Case 0 '''기사앱접속전화번호검사=0,  전화번호수정금지=0
                        BranchGrid.Rows(fx).Cells("V_기사앱접속전화번호검사").Value = False
                        BranchGrid.Rows(fx).Cells("V_전화번호수정금지").Value = False
                    Case 1 ''기사앱접속전화번호검사=on
                        BranchGrid.Rows(fx).Cells("V_기사앱접속전화번호검사").Value = True
                        BranchGrid.Rows(fx).Cells("V_전화번호수정금지").Value = False
                    Case 10 ''전화번호수정금지=on
                        BranchGrid.Rows(fx).Cells("V_기사앱접속전화번호검사").Value = False
                        BranchGrid.Rows(fx).Cells("V_전화번호수정금지").Value = True
                    Case 11 ''기사앱접속전화번호검사=on, 전화번호수정금지=on
                        BranchGrid.Rows(fx).Cells("V_기사앱접속전화번호검사").Value = True
                        BranchGrid.Rows(fx).Cells("V_전화번호수정금지").Value = True
                End Select

                ' Ones digit is the automatic tab move and tens digit is the order ban. For
                ' example, a stored 11 checks both boxes.
                Select Case CInt(OriginalGrid.Rows(fx).Cells("오더사용금지").Value)
                    Case 0
                        BranchGrid.Rows(fx).Cells("V_기사앱탭자동이동사용허용").Value = False
                        BranchGrid.Rows(fx).Cells("V_오더사용금지").Value = False
                    Case 1 ''기사앱탭자동이동사용허용
                        BranchGrid.Rows(fx).Cells("V_기사앱탭자동이동사용허용").Value = True
                        BranchGrid.Rows(fx).Cells("V_오더사용금지").Value = False
                    Case 10 '''오더사용금지
                        BranchGrid.Rows(fx).Cells("V_기사앱탭자동이동사용허용").Value = False
                        BranchGrid.Rows(fx).Cells("V_오더사용금지").Value = True
                    Case 11
                        BranchGrid.Rows(fx).Cells("V_기사앱탭자동이동사용허용").Value = True
                        BranchGrid.Rows(fx).Cells("V_오더사용금지").Value = True
                End Select

                ' A single 0/1 flag. Any other value leaves the checkbox unchanged.
                Select Case CInt(OriginalGrid.Rows(fx).Cells("공유대리점기사거부콜설정권한").Value)
                    Case 0
                        BranchGrid.Rows(fx).Cells("V_공유대리점기사거부콜설정권한").Value = False
                    Case 1
                        BranchGrid.Rows(fx).Cells("V_공유대리점기사거부콜설정권한").Value = True
                End Select

                ' The tens digit checks V_차감보기권한. The ones digit chooses 1 for V_기사수수료차감보기 or 2
                ' for V_기사수수료합산보기, so 12 decodes to 합산보기 plus the permission box.
                Select Case CInt(OriginalGrid.Rows(fx).Cells("기사수수료차감보기").Value)
                    Case 0
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = False
                    Case 10
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = True
                    Case 1 '''기사수수료차감보기
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = True
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = False
                    Case 11
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = True
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = True
                    Case 2 '''기사수수료합산보기
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = True
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = False
                    Case 12
                        BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = False
                        BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = True
                        BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = True
                End Select

            Next


            ' Clears the default selection left by refilling the grid.
            BranchGrid.ClearSelection()

        End If

    End Sub


    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub SelectionPanel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles SelectionPanel.Paint

    End Sub

    ''' <summary>
    ''' Re-encodes every BranchGrid row, writes it to 대리점, logs it in 대리점설정이력, and notifies over
    ''' MQTT. A failed statement shows a message, sets 저장오류, and the loop goes on to the next
    ''' statement and row.
    ''' </summary>
    Public Sub 저장하기()
        저장오류 = False
        Dim Ms_name As String = ""

        Dim 원터치콜잡기_col1 As Integer = 0
        Dim 원터치설정금지_col2 As Integer = 0
        Dim 전화번호수정금지_col6 As Integer = 0
        Dim 오더사용금지_col5 As Integer = 0
        Dim 기사앱탭자동이동사용허용_col3 As Integer = 0
        Dim 공유대리점기사거부콜설정권한_col15 As Integer = 0
        Dim 수수료합산보기_col13 As Integer = 0
        Dim 차감보기권한_col14 As Integer = 0
        Dim 수수료보기_합 As Integer = 0
        Dim 각단위칼럼_합 As Integer = 0
        Dim 원래값 As Integer

        Dim sql, 수정일시, YM, time, txt, Dlaud_id As String
        YM = ""
        time = ""
        txt = ""
        Dim i As Integer

        ' All accumulators are zeroed for each row so a value from the previous branch cannot leak
        ' into this one.
        For fx = 0 To BranchGrid.RowCount - 1

            원터치콜잡기_col1 = 0
            원터치설정금지_col2 = 0
            전화번호수정금지_col6 = 0
            오더사용금지_col5 = 0
            기사앱탭자동이동사용허용_col3 = 0
            공유대리점기사거부콜설정권한_col15 = 0
            수수료합산보기_col13 = 0
            차감보기권한_col14 = 0
            수수료보기_합 = 0
            각단위칼럼_합 = 0

            ' A blank name skips the UPDATEs and the MQTT message. The history INSERT below is
            ' outside this check and runs for every row.
            Ms_name = BranchGrid.Rows(fx).Cells("V_대리점명").Value.ToString.Trim

            If Ms_name = "" Then

            Else

                ' One-touch code = 1 for the call box + 10 for the lock box. For example, both
                ' checked gives 1 + 10 = 11.
                If BranchGrid.Rows(fx).Cells("V_원터치설정금지").Value = True Then
                    원터치설정금지_col2 = 10
                Else
                    원터치설정금지_col2 = 0
                End If

                If BranchGrid.Rows(fx).Cells("V_원터치콜잡기").Value = False Then
                    원터치콜잡기_col1 = 0
                Else
                    원터치콜잡기_col1 = 1
                End If

                각단위칼럼_합 = 원터치콜잡기_col1 + 원터치설정금지_col2
                ' A branch loaded with code 2 keeps 2, whatever its locked checkboxes hold.
                If CInt(OriginalGrid.Rows(fx).Cells("원터치콜잡기").Value) = 2 Then
                    각단위칼럼_합 = 2
                End If

                ' Phone code = 1 for the login check + 10 for the edit ban. For example, only the
                ' ban checked gives 10.
                If BranchGrid.Rows(fx).Cells("V_기사앱접속전화번호검사").Value = True Then
                    전화번호수정금지_col6 = 1
                Else
                    전화번호수정금지_col6 = 0
                End If

                If BranchGrid.Rows(fx).Cells("V_전화번호수정금지").Value = True Then
                    전화번호수정금지_col6 = 전화번호수정금지_col6 + 10
                Else

                End If

                원래값 = CInt(OriginalGrid.Rows(fx).Cells("전화번호수정금지").Value)
                ' Only a changed phone code gets this separate single-column UPDATE. If the branch
                ' name equals GlobalState.DatabaseName, the in-memory GlobalState.AF_로그인_Vbit is
                ' updated too. The full UPDATE below writes the same value again.
                If 전화번호수정금지_col6 <> 원래값 Then
                    If Ms_name = GlobalState.DatabaseName Then
                        GlobalState.AF_로그인_Vbit = 전화번호수정금지_col6
                    End If

                    YM = ""
                    YM += "update 대리점"
                    YM += " set "
                    YM = YM & "전화번호수정금지=" & 전화번호수정금지_col6 & " "
                    YM = YM & "where 대리점명='" & Replace(Ms_name, "'", "''") & "'"

                    ' ExecuteSQL returning -1 is treated as failure. Any other return counts as
                    ' success.
                    If ServerRegistry.Database.ExecuteSQL(YM) <> -1 Then

                    Else
                        저장오류 = True
                        MsgBox("대리점업로드 오류 입니다.", vbCritical)
                    End If
                End If


                ' A checked ban writes 11 and an unchecked one writes 0. On reload, 11 decodes to
                ' both order-related boxes checked.
                If BranchGrid.Rows(fx).Cells("V_오더사용금지").Value = True Then
                    오더사용금지_col5 = 11
                Else
                    오더사용금지_col5 = 0
                End If

                If BranchGrid.Rows(fx).Cells("V_공유대리점기사거부콜설정권한").Value = True Then
                    공유대리점기사거부콜설정권한_col15 = 1
                Else

                End If

                수수료합산보기_col13 = 0
                차감보기권한_col14 = 0

                ' Later checks override earlier ones: 차감보기 sets 1, then 합산보기 sets 2. With both
                ' checked the result is 2, and with neither it is 0.
                If BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = True Then
                    수수료합산보기_col13 = 1
                Else

                End If

                If BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = True Then
                    수수료합산보기_col13 = 2
                Else

                End If

                If BranchGrid.Rows(fx).Cells("V_기사수수료차감보기").Value = False And
                   BranchGrid.Rows(fx).Cells("V_기사수수료합산보기").Value = False Then
                    수수료합산보기_col13 = 0
                Else

                End If

                ' The permission adds 10. For example, 합산보기 with the permission gives 2 + 10 = 12,
                ' which the loader decodes back to the same boxes.
                If BranchGrid.Rows(fx).Cells("V_차감보기권한").Value = True Then
                    차감보기권한_col14 = 10
                Else
                    차감보기권한_col14 = 0
                End If

                수수료보기_합 = 차감보기권한_col14 + 수수료합산보기_col13

                ' The full UPDATE is built in the shared GlobalState.기사수수료_총금액보기 string and stamps
                ' 수정일시 with the server's getdate(). It rewrites all five code columns for this
                ' branch name on every save, not only the changed ones.
                GlobalState.기사수수료_총금액보기 = ""
                GlobalState.기사수수료_총금액보기 += "update 대리점"
                GlobalState.기사수수료_총금액보기 += " set "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "수정일시=getdate(), 원터치콜잡기=" & 각단위칼럼_합 & ", "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "전화번호수정금지=" & 전화번호수정금지_col6 & ", "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "오더사용금지=" & 오더사용금지_col5 & ", "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "공유대리점기사거부콜설정권한=" & 공유대리점기사거부콜설정권한_col15 & ", "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "기사수수료차감보기=" & 수수료보기_합 & " "
                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 & "where 대리점명='" & Replace(Ms_name, "'", "''") & "'"

                If ServerRegistry.Database.ExecuteSQL(GlobalState.기사수수료_총금액보기) <> -1 Then

                Else
                    저장오류 = True
                    MsgBox("대리점업로드 오류 입니다.", vbCritical)
                End If

            End If


            수정일시 = ServerRegistry.Database.GetSqlDateTime()

            ' One history row per grid row, timestamped from GetSqlDateTime. 원터치콜잡기 gets the
            ' ones-digit value alone, while the 내용 text records the combined one-touch code
            ' together with the other codes.
            sql = ""
            sql = "insert into 대리점설정이력 (수정일시, 대리점명, 원터치콜잡기, 전화번호수정금지, 오더사용금지, "
            sql += "기사앱탭자동이동사용허용, 공유대리점기사거부콜설정권한, 기사수수료차감보기, 접속아이디, 수정자, 내용) values "
            sql = sql + "('" + 수정일시 + "', "
            sql += "N"
            sql = sql + "'" + Replace(Ms_name, "'", "''") + "'"
            sql = sql & ", " & 원터치콜잡기_col1 & ", " & 전화번호수정금지_col6 & ", " & 오더사용금지_col5 & ", " & 기사앱탭자동이동사용허용_col3 & ", " & 공유대리점기사거부콜설정권한_col15 & ", " & 수수료보기_합 & ", "
            sql = sql + "N'" + Replace(GlobalState.AF_로그인_아이디, "'", "''") + "', "
            sql = sql + "N'" + Replace(GlobalState.CurrentUser, "'", "''") + "'"
            sql = sql & ", N'원터치=" & 각단위칼럼_합 & " 전화번호=" & 전화번호수정금지_col6 & " 오더사용금지=" & 오더사용금지_col5 & " 기사앱탭자동이동=" & 기사앱탭자동이동사용허용_col3 & " 거부콜=" & 공유대리점기사거부콜설정권한_col15 & " 수수료=" & 수수료보기_합 & "'"
            sql += ")"

            If ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then

            Else
                저장오류 = True
                MsgBox("대리점업로드 오류 입니다.", vbCritical)
            End If

            ' The branch named dorbevia and blank rows get no MQTT message.
            If Ms_name <> "dorbevia" AndAlso Ms_name <> "" Then

                GlobalState.기사수수료_총금액보기 = GlobalState.기사수수료_총금액보기 + " select 대리점ID from 대리점 where 대리점명='" + Replace(Ms_name, "'", "''") + "'"

                ' Dlaud_id is the value GetOneValue returns. It becomes part of the first Publish
                ' argument and starts the second.
                Dlaud_id = ServerRegistry.Database.GetOneValue(GlobalState.기사수수료_총금액보기)
                i = 0
                ' Waits for the MQTT connection by sleeping one second at a time on the calling
                ' thread, for at most six sleeps (i runs to 6). It then publishes whether or not
                ' the connection came up.
                Do While (1)
                    If MqttService.IsConnected() = True Then Exit Do
                    Threading.Thread.Sleep(1000)
                    i = i + 1
                    If i > 5 Then

                        Exit Do
                    End If
                Loop

                ' The two-digit year and minute-precision time are appended after the ID in the
                ' message body.
                time = Format(Now, "yy.MM.dd HH:mm")

                txt = "libjk_chi=" + Dlaud_id

                YM = " " + Dlaud_id + " " + time

                MqttService.Publish(txt, YM)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Saves and then reloads, so the checkboxes show the codes as stored. For example, a code-2
    ''' row reverts its boxes. The success message appears only if no statement failed; failures
    ''' were already reported one by one.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        저장하기()
        대리점_보기설정_읽기_20231212()
        If Not 저장오류 Then
            MsgBox("대리점에 설정되었습니다.", vbInformation)
        End If
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        대리점_보기설정_읽기_20231212()
    End Sub

    ''' <summary>
    ''' Each button keeps its own flag, independent of the current cell values. The first click sets
    ''' the whole column to True, the next sets it to False, and so on.
    ''' </summary>
    Private OneTouchCallToggle As Boolean = False
    Private OneTouchLockToggle As Boolean = False
    Private DriverAppPhoneCheckToggle As Boolean = False
    Private PhoneCheckBanToggle As Boolean = False
    Private OrderAutoScreenToggle As Boolean = False
    Private OrderAutoScreenBanToggle As Boolean = False
    Private SharedRefusalToggle As Boolean = False
    Private DriverDeductionViewToggle As Boolean = False
    Private ShopCommissionSumToggle As Boolean = False
    Private DeductionViewPermissionToggle As Boolean = False

    ''' <summary>
    ''' Addresses the column by position (index 2), so reordering BranchGrid's columns changes which
    ''' setting this button writes. Read-only code-2 cells are skipped.
    ''' </summary>
    Private Sub OneTouchLockButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OneTouchLockButton.Click

        If OneTouchLockToggle = False Then
            OneTouchLockToggle = True
        Else
            OneTouchLockToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                If BranchGrid.Rows(b_k).Cells(2).ReadOnly = False Then
                    BranchGrid.Rows(b_k).Cells(2).Value = OneTouchLockToggle
                Else

                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks ReadOnly by column name but writes by index 1. Both have to refer to the same column
    ''' for locked rows to be skipped.
    ''' </summary>
    Private Sub OneTouchCallButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OneTouchCallButton.Click
        If OneTouchCallToggle = False Then
            OneTouchCallToggle = True
        Else
            OneTouchCallToggle = False
        End If


        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1
                If BranchGrid.Rows(b_k).Cells("V_원터치콜잡기").ReadOnly = False Then
                    BranchGrid.Rows(b_k).Cells(1).Value = OneTouchCallToggle
                Else

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Writes column 3 in every row with no read-only check. The same pattern applies to the button
    ''' handlers below, each with its own fixed index.
    ''' </summary>
    Private Sub DriverAppPhoneCheckButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DriverAppPhoneCheckButton.Click
        If DriverAppPhoneCheckToggle = False Then
            DriverAppPhoneCheckToggle = True
        Else
            DriverAppPhoneCheckToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(3).Value = DriverAppPhoneCheckToggle

            Next
        End If
    End Sub

    Private Sub PhoneCheckBanButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PhoneCheckBanButton.Click
        If PhoneCheckBanToggle = False Then
            PhoneCheckBanToggle = True
        Else
            PhoneCheckBanToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(4).Value = PhoneCheckBanToggle

            Next
        End If
    End Sub


    Private Sub OrderAutoScreenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrderAutoScreenButton.Click
        If OrderAutoScreenToggle = False Then
            OrderAutoScreenToggle = True
        Else
            OrderAutoScreenToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(5).Value = OrderAutoScreenToggle

            Next
        End If
    End Sub

    Private Sub OrderAutoScreenBanButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrderAutoScreenBanButton.Click
        If OrderAutoScreenBanToggle = False Then
            OrderAutoScreenBanToggle = True
        Else
            OrderAutoScreenBanToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(6).Value = OrderAutoScreenBanToggle

            Next
        End If
    End Sub

    Private Sub SharedRefusalButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SharedRefusalButton.Click
        If SharedRefusalToggle = False Then
            SharedRefusalToggle = True
        Else
            SharedRefusalToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(7).Value = SharedRefusalToggle

            Next
        End If
    End Sub

    ''' <summary>
    ''' Columns 8 and 9 are kept mutually exclusive. Turning column 8 on clears 9, while turning it
    ''' off leaves 9 as it was.
    ''' </summary>
    Private Sub DriverDeductionViewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DriverDeductionViewButton.Click
        If DriverDeductionViewToggle = False Then
            DriverDeductionViewToggle = True
        Else
            DriverDeductionViewToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(8).Value = DriverDeductionViewToggle
                If DriverDeductionViewToggle = True Then
                    BranchGrid.Rows(b_k).Cells(9).Value = False
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: turning column 9 on clears 8.
    ''' </summary>
    Private Sub ShopCommissionSumButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShopCommissionSumButton.Click
        If ShopCommissionSumToggle = False Then
            ShopCommissionSumToggle = True
        Else
            ShopCommissionSumToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(9).Value = ShopCommissionSumToggle
                If ShopCommissionSumToggle = True Then
                    BranchGrid.Rows(b_k).Cells(8).Value = False
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Column 10 is independent of the 8/9 pair, so it is set without touching them.
    ''' </summary>
    Private Sub DeductionViewPermissionButton_Click(sender As Object, e As EventArgs) Handles DeductionViewPermissionButton.Click
        If DeductionViewPermissionToggle = False Then
            DeductionViewPermissionToggle = True
        Else
            DeductionViewPermissionToggle = False
        End If

        If BranchGrid.RowCount > 0 Then
            For b_k = 0 To BranchGrid.RowCount - 1

                BranchGrid.Rows(b_k).Cells(10).Value = DeductionViewPermissionToggle

            Next
        End If
    End Sub

    ''' <summary>
    ''' Makes columns 8 and 9 act like a radio pair. A click on an unchecked cell sets it True and
    ''' clears the other one. A click on a cell that is already True changes nothing here.
    ''' </summary>
    Private Sub BranchGrid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles BranchGrid.CellContentClick
        Dim checkCell As DataGridViewCheckBoxCell
        Dim dataGridView1 As DataGridView


        Select Case e.ColumnIndex
            Case 8, 9
                dataGridView1 = CType(sender, DataGridView)
                checkCell = CType(dataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
                If checkCell.Value = True Then
                    Exit Sub
                Else
                    checkCell.Value = True
                    If e.ColumnIndex = 8 Then
                        dataGridView1.Rows(e.RowIndex).Cells(9).Value = False
                    Else
                        dataGridView1.Rows(e.RowIndex).Cells(8).Value = False
                    End If
                End If

        End Select


    End Sub

End Class
End Namespace

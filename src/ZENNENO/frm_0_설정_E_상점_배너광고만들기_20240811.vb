' Creates and maintains store banner notices: it loads the agency list, the stores of the chosen
' agency and the registered banner rows in A_상점, then inserts one banner row per checked store or
' updates a clicked row. Load fills the agency combo, calls 초기자료읽기 to load the store grids, then
' shows banners whose end date is after today. Clicking a banner row copies its values into the
' editors and into C_/K_ snapshot fields and sets P_선택배너순번. Save inserts when that number is 0 and
' otherwise updates only the fields that differ from the snapshot. After inserting, updating or
' ending rows, 배너공지_PUSH publishes an MQTT status message for the robot number.
Namespace ZENNENO
Public Class frm_0_설정_E_상점_배너광고만들기_20240811

    ''' <summary>
    ''' Agency list, bound to dbg_대리점선택 and copied into CMB_상점소속대리점 by 지사소속대리점읽기.
    ''' </summary>
    Dim P_지사소속대리점데이터테이블 As DataTable
    Dim P_지사소속대리점어뎁터 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Stores of V_대리점, bound to DBG_대리점소속_상점_원본; the filtered, checkable DBG_대리점소속_상점 is rebuilt
    ''' from it.
    ''' </summary>
    Dim P_상점데이터테이블 As DataTable
    Dim P_상점어뎁터 As SqlClient.SqlDataAdapter

    Dim P_등록된_내용보기테이블 As DataTable
    Dim P_등록된_내용보기어뎁터 As SqlClient.SqlDataAdapter

    Dim P_전체선택 As String = ""

    ''' <summary>
    ''' A_번호 of the banner row last clicked; 0 makes Save insert new rows, any other value makes
    ''' Save update that row. Btn_새로작성 resets it to 0.
    ''' </summary>
    Dim P_선택배너순번 As Long = 0

    ''' <summary>
    ''' These start empty so 초기자료읽기 fills them once; S_현재상점 then records whose stores are loaded, so
    ''' the combo handler can skip reloading the same agency.
    ''' </summary>
    Dim S_대리점명 As String = ""
    Dim C_현재상점 As String = ""
    Dim S_현재상점 As String = ""
    Dim V_대리점 As String = ""

    ''' <summary>
    ''' Toggle flags for the two select-all buttons; each click flips its flag.
    ''' </summary>
    Dim P_전체선택_클릭 As Boolean = False
    Dim P_전체사용종료_클릭 As Boolean = False

    ''' <summary>
    ''' S_ fields hold the editor values being saved. C_ and K_ fields hold the clicked row's
    ''' values, captured in DBG_배너공지_CellMouseUp, and 변경저장 compares against them.
    ''' </summary>
    Dim S_공지_내용 As String = ""
    Dim S_시작일자 As String = ""
    Dim S_종료일자 As String = ""
    Dim S_현재배너상점 As String = ""
    Dim S_대리점 As String = ""
    Dim S_사용상태 As Integer = 0
    Dim C_공지_내용 As String = ""
    Dim K_시작일자 As String = ""
    Dim K_종료일자 As String = ""
    Dim C_현재배너상점 As String = ""
    Dim C_대리점 As String = ""
    Dim C_사용상태 As Integer = 0
    ''' <summary>
    ''' Filter texts and the store picked in the store grid; a non-empty P_선택상점명 narrows 등록된_내용보기 to
    ''' that store.
    ''' </summary>
    Dim P_상점검색 As String = ""
    Dim P_그룹검색 As String = ""
    Dim P_선택상점명 As String = ""

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a '...' SQL literal, e.g. a'b becomes a''b.
    ''' </summary>
    Private Function SQL문자열(ByVal 값 As String) As String

        Return Replace(값, "'", "''")

    End Function

    Private Sub btn나가기_Click(sender As Object, e As EventArgs) Handles btn나가기.Click

        Me.Close()

    End Sub

    Private Sub frm_0_설정_E_상점_배너광고만들기_20240811_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim Current_time As String

        ' Both date boxes start at today in yyyy-MM-dd, the format the end-date filters compare
        ' against.
        Current_time = Format(Now(), "yyyy-MM-dd")

        msk시작일자.Text = Current_time
        msk종료일자.Text = Current_time

        ' With AutoStart or ItemTotal 1 the agency list is read from the database; otherwise the
        ' agency grid gets one row holding the current database name.
        If AppSettings.Defaults.AutoStart Or App.DataAccess.ReportBuilder.ItemTotal = 1 Then

            지사소속대리점읽기()
        Else

            CMB_상점소속대리점.Items.Clear()

            dbg_대리점선택.RowCount = 1
            dbg_대리점선택.ColumnCount = 1
            dbg_대리점선택.Columns(0).Width = 250
            dbg_대리점선택.Rows(0).Cells(0).Value = AppGlobals.GlobalState.DatabaseName

        End If

        CMB_상점소속대리점.Items.Add(AppGlobals.GlobalState.DatabaseName)
        CMB_상점소속대리점.Text = AppGlobals.GlobalState.DatabaseName

        dbg_대리점선택.ClearSelection()

        초기자료읽기()

        등록된_내용보기(0)

    End Sub

    Public Sub 초기자료읽기()

        ' Defaults apply only while the fields are empty, so a later call keeps the agency already
        ' picked.
        If S_대리점명 = "" Then
            C_현재상점 = AppGlobals.GlobalState.DatabaseName
            S_대리점명 = C_현재상점
        End If

        If S_현재상점 = "" Then
            V_대리점 = AppGlobals.GlobalState.DatabaseName
            S_현재상점 = V_대리점
        End If

        CMB_상점소속대리점.Text = V_대리점

        상점읽기()
        상점그룹읽기()
    End Sub

    Public Sub 상점그룹읽기()

        Dim strTemp As String = ""

        Dim V_Reader As SqlClient.SqlDataReader = Nothing
        Dim V_Connect As New SqlClient.SqlConnection

        Dim Dsql As String = ""

        ' Distinct store groups of the current database's agency, via GROUP BY.
        strTemp = "select s_상점그룹 from a_상점"
        strTemp = strTemp & " where s_대리점 = '" & SQL문자열(AppGlobals.GlobalState.DatabaseName) & "'"
        strTemp = strTemp & " group by s_상점그룹"

        TXT_상점그룹.Items.Clear()

        Try

            DataAccess2.ServerRegistry.Database.GetReader(V_Connect, strTemp, V_Reader)

            ' Loops while rows remain; a NULL group becomes empty text through the "" &
            ' concatenation.
            Do Until Not V_Reader.Read

                Dsql = "" & V_Reader.Item("s_상점그룹")
                TXT_상점그룹.Items.Add(Dsql)
            Loop

            DataAccess2.ServerRegistry.Database.CloseReader(V_Connect, V_Reader)

            ' A blank entry follows the groups so no group can be picked; it is added only when
            ' the read finishes without error.
            TXT_상점그룹.Items.Add("")

        Catch ex1 As Exception

            ' On an error the reader and connection are closed, and the group list keeps what was
            ' added so far.
            DataAccess2.ServerRegistry.Database.CloseReader(V_Connect, V_Reader)

        End Try

    End Sub

    Public Sub 지사소속대리점읽기()

        ' On Error Resume Next skips a failing statement and continues, so errors here never reach
        ' the caller.
        On Error Resume Next
        Dim i_건수 As Integer
        Dim sql_지사소속대리점 As String

        CMB_상점소속대리점.Items.Clear()

        ' The list is read from the database only when FailedCount or ItemTotal is 1; otherwise
        ' the combo gets just the current database name.
        If (App.DataAccess.ReportBuilder.FailedCount = 1 Or App.DataAccess.ReportBuilder.ItemTotal = 1) Then

        Else

            CMB_상점소속대리점.Items.Add(AppGlobals.GlobalState.DatabaseName)

            Exit Sub

        End If

        '지사소속대리점읽기

        sql_지사소속대리점 = ""
        sql_지사소속대리점 = sql_지사소속대리점 & "select "
        sql_지사소속대리점 = sql_지사소속대리점 & "(a_상점.s_상점명) as s_대리점명"

        ' ItemTotal 1 reads from the 대리점소속상점_ table suffixed with G_거래처번호, otherwise from 지사소속대리점_
        ' suffixed with G_지사명; both join a_상점 for the name.
        If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
            sql_지사소속대리점 = sql_지사소속대리점 & " from 대리점소속상점_" & AppGlobals.GlobalState.G_거래처번호 & " as 대리점소속상점  left outer join a_상점 as a_상점 on "
            sql_지사소속대리점 = sql_지사소속대리점 & "대리점소속상점.s_상점아이디 = a_상점.s_상점아이디"
        Else
            sql_지사소속대리점 = sql_지사소속대리점 & " from 지사소속대리점_" & AppGlobals.GlobalState.G_지사명 & " as 지사소속대리점 left outer join a_상점 as a_상점 on "
            sql_지사소속대리점 = sql_지사소속대리점 & "지사소속대리점.s_대리점아이디 = a_상점.s_상점아이디"
        End If

        sql_지사소속대리점 = sql_지사소속대리점 & " group by s_대리점명"

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sql_지사소속대리점, P_지사소속대리점어뎁터, P_지사소속대리점데이터테이블) Then

            MessageBox.Show("지사 소속 대리점 읽기 SQL 구문 오류")
            Exit Sub

        End If

        dbg_대리점선택.DataSource = P_지사소속대리점데이터테이블

        ' The bound grid's row count drives the copy of each trimmed name into the combo.
        i_건수 = dbg_대리점선택.RowCount

        If (i_건수 < 1) Then Exit Sub

        For i = 0 To i_건수 - 1

            CMB_상점소속대리점.Items.Add(dbg_대리점선택.Rows(i).Cells(0).Value.ToString.Trim)

        Next i

        dbg_대리점선택.Columns(0).Width = 250

    End Sub

    Private Sub CMB_상점소속대리점_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_상점소속대리점.SelectedIndexChanged

        ' Empty text is ignored, and reselecting the agency already loaded does nothing, so the
        ' store grids are not rebuilt needlessly.
        V_대리점 = CMB_상점소속대리점.Text

        If V_대리점 = "" Then
        Else

            If V_대리점 = S_현재상점 Then
                Exit Sub
            End If

            S_현재상점 = V_대리점

            상점읽기()

        End If

    End Sub

    Private Sub Btn_대리점전체선택_Click(sender As Object, e As EventArgs) Handles Btn_대리점전체선택.Click

        ' The flag flips before use, so the first click selects every row and the next clears
        ' them.
        If P_전체사용종료_클릭 = False Then
            P_전체사용종료_클릭 = True
        Else
            P_전체사용종료_클릭 = False
        End If

        If dbg_대리점선택.RowCount <= 0 Then Exit Sub

        For i = 0 To dbg_대리점선택.RowCount - 1
            dbg_대리점선택.Rows(i).Selected = P_전체사용종료_클릭
        Next

    End Sub

    Private Sub Btn_상점전체선택_Click(sender As Object, e As EventArgs) Handles Btn_상점전체선택.Click

        ' Here the flag is written before it flips: it starts False, so the first click unchecks
        ' all rows and the second checks them all.
        If DBG_대리점소속_상점.RowCount <= 0 Then Exit Sub

        For i = 0 To DBG_대리점소속_상점.RowCount - 1

            DBG_대리점소속_상점.Rows(i).Cells(0).Value = P_전체선택_클릭
        Next
        If P_전체선택_클릭 = True Then
            P_전체선택_클릭 = False
        Else
            P_전체선택_클릭 = True
        End If

    End Sub

    Private Sub msk시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk시작일자.MaskInputRejected

    End Sub

    Private Sub msk시작일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk시작일자.MouseClick

        ' Clicking a date box opens the shared date picker, which writes the picked date into the
        ' box.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk시작일자, "")

    End Sub

    Private Sub msk종료일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk종료일자.MaskInputRejected

    End Sub

    Private Sub msk종료일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk종료일자.MouseClick

        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk종료일자, "")

    End Sub

    Private Sub Btn_저장하기_Click(sender As Object, e As EventArgs) Handles Btn_저장하기.Click

        ' The list is refreshed to current rows after either path.
        If P_선택배너순번 = 0 Then

            배너공지사항_등록하기_20240812()

        Else
            변경저장()
        End If

        등록된_내용보기(0)

    End Sub

    Public Sub 변경저장()

        Dim ssql_전송내용 As String
        Dim ssql명령문 As String = ""

        S_대리점 = CMB_상점소속대리점.Text

        ' ssql_전송내용 is the separator before each SET clause: empty before the first, a comma
        ' after. It therefore also records whether any field changed.
        ssql_전송내용 = ""
        ssql명령문 = "update A_상점 set "

        ' Only fields that differ from the snapshot are written; if only the end date changed, the
        ' text so far is update A_상점 set a_폐업일자 = '<end date>'.
        If (S_대리점 <> C_대리점) Then

            ssql명령문 = ssql명령문 & ssql_전송내용 & "s_대리점명 = '" & SQL문자열(S_대리점) & "'"
            ssql_전송내용 = ","

        End If

        S_시작일자 = msk시작일자.Text
        If (S_시작일자 <> K_시작일자) Then

            ssql명령문 = ssql명령문 & ssql_전송내용 & "a_영업등록일자 = '" & SQL문자열(S_시작일자) & "'"
            ssql_전송내용 = ","

        End If

        S_종료일자 = msk종료일자.Text
        If (S_종료일자 <> K_종료일자) Then

            ssql명령문 = ssql명령문 & ssql_전송내용 & "a_폐업일자 = '" & SQL문자열(S_종료일자) & "'"
            ssql_전송내용 = ","

        End If

        S_공지_내용 = RTxt_공지내용.Text

        If (S_공지_내용 <> C_공지_내용) Then

            ssql명령문 = ssql명령문 & ssql_전송내용 & "a_주소 = '" & SQL문자열(S_공지_내용) & "'"
            ssql_전송내용 = ","

        End If

        ' Checked stores status 5 and unchecked stores 1, the value DBG_배너공지_CellMouseUp shows as
        ' in use.
        If (CHK_사용종료하기.Checked = True) Then

            S_사용상태 = 5
        Else
            S_사용상태 = 1
        End If

        If (S_사용상태 <> C_사용상태) Then

            ssql명령문 = ssql명령문 & ssql_전송내용 & "a_상점상태 = '" & S_사용상태 & "'"
            ssql_전송내용 = ","

        End If

        ' With nothing changed, neither an UPDATE nor a push is sent.
        If (ssql_전송내용 = "") Then
            Exit Sub
        End If

        ' Audit columns are added only when something changed: b_시간 gets the current user name and
        ' b_작업 the text 변경.
        ssql명령문 = ssql명령문 & ssql_전송내용 & "b_시간 = '" & SQL문자열(AppGlobals.GlobalState.CurrentUser) & "'"

        ssql명령문 = ssql명령문 & ssql_전송내용 & "b_작업 = '" & "변경" & "'"

        ssql명령문 = ssql명령문 & " where A_번호 = " & P_선택배너순번

        ' -1 from ExecuteSQL is treated as failure; the push below runs either way.
        If Not DataAccess2.ServerRegistry.Database.ExecuteSQL(ssql명령문) = -1 Then

        Else
            ' 상점정보 업데이트 실패!

            MsgBox("SQL 업데이트 실패..", vbCritical + vbOKOnly)

        End If

        배너공지_PUSH()

    End Sub


    ''' <summary>
    ''' Inserts one banner row for the given store and agency. Dates and notice text come from the
    ''' form controls at call time; s_로봇아이디 is empty and b_작업 is 등록.
    ''' </summary>
    Public Sub 선택상점_배너등록하기(ByVal S_상점명 As String, ByVal S_대리점명 As String)

        Dim ssql_등록명령문 As String = ""

        ssql_등록명령문 = "insert into A_상점("
        ssql_등록명령문 = ssql_등록명령문 & "s_대리점명,s_상점명,a_시작일자,a_종료일자,s_공지_내용,s_로봇아이디,b_시간,b_작업"
        ssql_등록명령문 = ssql_등록명령문 & ")"
        ssql_등록명령문 = ssql_등록명령문 & " values("

        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(S_대리점명) & "'" & ","
        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(S_상점명) & "'" & ","
        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(msk시작일자.Text) & "'" & ","
        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(msk종료일자.Text) & "'" & ","
        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(RTxt_공지내용.Text) & "'" & ","

        ssql_등록명령문 = ssql_등록명령문 & "'" & "" & "'" & ","
        ssql_등록명령문 = ssql_등록명령문 & "'" & SQL문자열(AppGlobals.GlobalState.CurrentUser) & "'" & "," & "'" & "등록" & "'" & ")"

        If Not DataAccess2.ServerRegistry.Database.ExecuteSQL(ssql_등록명령문) = -1 Then

        Else

            Call MsgBox("SQL 업데이트 실패..", vbCritical + vbOKOnly)

        End If

    End Sub

    Public Sub 배너공지사항_등록하기_20240812()

        S_대리점 = CMB_상점소속대리점.Text

        Dim S_등록됨 As Boolean
        Dim Sph_선택상점명 As String

        ' A blank agency stops registration before any row is written.
        If S_대리점.Trim = "" Then
            MsgBox("대리점 정보가 없습니다.", vbCritical + vbOKOnly)
        Else

            If (DBG_대리점소속_상점.RowCount > 0) Then
                S_등록됨 = False
                ' Each checked row gets its own insert and is unchecked right after, so a repeated
                ' Save does not insert it again.
                For i = 0 To DBG_대리점소속_상점.RowCount - 1

                    If DBG_대리점소속_상점.Rows(i).Cells(0).Value = True Then
                        S_등록됨 = True
                        Sph_선택상점명 = DBG_대리점소속_상점.Rows(i).Cells(1).Value.ToString.Trim

                        선택상점_배너등록하기(Sph_선택상점명, S_대리점)
                        DBG_대리점소속_상점.Rows(i).Cells(0).Value = False

                    End If

                Next i

                ' The push runs once after all inserts, and only if some store was checked.
                If S_등록됨 = False Then
                    MsgBox("대리점을 선택해주세요.", vbCritical + vbOKOnly)
                Else
                    배너공지_PUSH()
                End If

            End If

            DBG_대리점소속_상점.ClearSelection()

        End If

    End Sub

    ''' <summary>
    ''' Publishes status,&lt;robot no&gt;,loc,&lt;database time&gt;, to topic loc/&lt;robot no&gt;.
    ''' </summary>
    Public Sub 배너공지_PUSH()

        Dim V_Reader As SqlClient.SqlDataReader = Nothing
        Dim V_Connect As New SqlClient.SqlConnection

        On Error Resume Next

        ' Str puts a leading space before a non-negative number, so Trim keeps the topic and
        ' message free of spaces.
        Dim vRobotNo As String = Trim(Str(AppGlobals.GlobalState.G_로봇번호))

        Dim i As Integer = 0

        ' Polls the connection, sleeping one second between checks and giving up after six sleeps;
        ' the publish is tried either way.
        Do
            If (Mqtt.Bridge.MqttService.IsConnected()) = True Then Exit Do
            System.Threading.Thread.Sleep(1000)
            i = i + 1
            If i > 5 Then Exit Do

        Loop

        ' The time comes from the database server, not the local clock.
        Dim vTime As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

        Dim vTopic As String = "loc/" & vRobotNo
        Dim vMessage As String = "status," & vRobotNo & ",loc," & vTime & ","

        ' Under On Error Resume Next a failed publish is skipped silently.
        Mqtt.Bridge.MqttService.Publish(vTopic, vMessage)

        DataAccess2.ServerRegistry.Database.CloseReader(V_Connect, V_Reader)

    End Sub

    Private Sub BTN_현재사용중인것만보기_Click(sender As Object, e As EventArgs) Handles BTN_현재사용중인것만보기.Click

        등록된_내용보기(0)

    End Sub

    Private Sub Btn_새로작성_Click(sender As Object, e As EventArgs) Handles Btn_새로작성.Click

        ' Clearing the selection and zeroing P_선택배너순번 returns Save to insert mode; the end-usage
        ' box stays disabled until a banner row is clicked.
        DBG_배너공지.ClearSelection()

        CHK_사용종료하기.Enabled = False
        CHK_사용종료하기.Checked = False

        RTxt_공지내용.Text = ""

        Btn_저장하기.Enabled = True
        P_선택배너순번 = 0

    End Sub

    Private Sub DBG_배너공지_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_배너공지.CellClick


    End Sub

    Private Sub DBG_배너공지_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_배너공지.CellContentClick

    End Sub

    Private Sub btn_과거내용보기_Click(sender As Object, e As EventArgs) Handles btn_과거내용보기.Click

        등록된_내용보기(1)

    End Sub
    Private Sub DBG_배너공지_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DBG_배너공지.CellMouseUp

        ' Header clicks give a negative index and are ignored.
        If (e.RowIndex < 0 Or e.ColumnIndex < 0) Then Exit Sub

        ' Each value goes into its editor and into a snapshot that 변경저장 diffs against; the notice
        ' text comes from the 배너표시순서 column.
        S_공지_내용 = DBG_배너공지.Rows(e.RowIndex).Cells("배너표시순서").Value.ToString.Trim
        RTxt_공지내용.Text = S_공지_내용

        C_공지_내용 = S_공지_내용


        S_시작일자 = DBG_배너공지.Rows(e.RowIndex).Cells("a_시작일자").Value.ToString.Trim
        msk시작일자.Text = S_시작일자

        K_시작일자 = S_시작일자

        S_종료일자 = DBG_배너공지.Rows(e.RowIndex).Cells("a_종료일자").Value.ToString.Trim
        msk종료일자.Text = S_종료일자

        K_종료일자 = S_종료일자

        S_현재배너상점 = DBG_배너공지.Rows(e.RowIndex).Cells("s_현재상점").Value.ToString.Trim
        C_현재배너상점 = S_현재배너상점

        Lab_선택상점.Text = S_현재배너상점

        S_대리점 = DBG_배너공지.Rows(e.RowIndex).Cells("s_대리점").Value.ToString.Trim
        C_대리점 = S_대리점

        ' A nonzero number switches Save to update this row.
        P_선택배너순번 = DBG_배너공지.Rows(e.RowIndex).Cells("A_번호").Value

        S_사용상태 = DBG_배너공지.Rows(e.RowIndex).Cells("a_상점상태").Value

        C_사용상태 = S_사용상태

        CHK_사용종료하기.Enabled = True

        ' Status 1 shows as in use; any other status checks the end box.
        If S_사용상태 = 1 Then
            CHK_사용종료하기.Checked = False
        Else
            CHK_사용종료하기.Checked = True
        End If

        CMB_상점소속대리점.Text = S_대리점

        CHK_사용종료하기.Enabled = True

        ' Selects the first store row whose name equals the banner's store, then stops.
        For i = 0 To DBG_대리점소속_상점.RowCount - 1
            If DBG_대리점소속_상점.Rows(i).Cells(1).Value.ToString = S_현재배너상점 Then
                DBG_대리점소속_상점.Rows(i).Selected = True
                Exit Sub
            End If
        Next

    End Sub

    Private Sub txt_대리점_상점검색_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_대리점_상점검색.KeyUp

        ' Keys.ProcessKey arrives while the IME is composing, e.g. Korean input, so filtering
        ' waits for a real key.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.ProcessKey Then
        Else
            P_상점검색 = txt_대리점_상점검색.Text
        End If

        대리점_상점검색_입력하기(1)
    End Sub

    Private Sub TXT_상점그룹_KeyUp(sender As Object, e As KeyEventArgs) Handles TXT_상점그룹.KeyUp

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.ProcessKey Then
        Else
            P_그룹검색 = TXT_상점그룹.Text
        End If

        대리점_상점검색_입력하기(2)
    End Sub



    Private Sub TXT_상점그룹_MouseClick(sender As Object, e As MouseEventArgs) Handles TXT_상점그룹.MouseClick
        ' Clicking one filter box clears the other, so only one filter is typed at a time.
        txt_대리점_상점검색.Text = ""
    End Sub

    Private Sub TXT_상점그룹_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TXT_상점그룹.SelectedIndexChanged
        ' Picking a group from the list filters at once, as typing does.
        P_그룹검색 = TXT_상점그룹.Text

        대리점_상점검색_입력하기(2)
    End Sub

    Private Sub txt_대리점_상점검색_MouseClick(sender As Object, e As MouseEventArgs) Handles txt_대리점_상점검색.MouseClick
        TXT_상점그룹.Text = ""
    End Sub

    Private Sub txt_대리점_상점검색_TextChanged(sender As Object, e As EventArgs) Handles txt_대리점_상점검색.TextChanged
    End Sub

    Public Sub 상점읽기()

        On Error Resume Next

        Dim i_건수 As Integer
        Dim sql_상점 As String

        sql_상점 = ""
        ' Loads number, name, agency and dates of stores whose s_대리점 is V_대리점, sorted by agency
        ' then name.
        sql_상점 = sql_상점 & "select "
        sql_상점 = sql_상점 & "A_상점.A_번호 as 번호,"
        sql_상점 = sql_상점 & "A_상점.s_상점명,"
        sql_상점 = sql_상점 & "A_상점.s_대리점,"
        sql_상점 = sql_상점 & "A_상점.a_시작일자,"
        sql_상점 = sql_상점 & "A_상점.a_종료일자"



        sql_상점 = sql_상점 & " from "
        sql_상점 = sql_상점 & "(select * From A_상점 where s_대리점 = '" & SQL문자열(V_대리점) & "') as A_상점"

        sql_상점 = sql_상점 & " order by s_대리점,s_상점명"

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sql_상점, P_상점어뎁터, P_상점데이터테이블) Then

            MessageBox.Show("상점정보 읽기 SQL 구문 오류")
            Exit Sub

        End If

        ' The original grid keeps the full list; the visible checkbox grid is cleared and rebuilt
        ' from it.
        DBG_대리점소속_상점_원본.DataSource = P_상점데이터테이블

        DBG_대리점소속_상점.Rows.Clear()


        i_건수 = DBG_대리점소속_상점_원본.RowCount

        ' With no stores the visible grid stays empty and no filter runs.
        If (i_건수 < 1) Then Exit Sub

        ' Resets the name filter and shows all stores; mode 0 also clears P_선택상점명.
        P_상점검색 = ""
        대리점_상점검색_입력하기(0)

        DBG_대리점소속_상점.ClearSelection()

    End Sub

    ''' <summary>
    ''' Handles both reset buttons: clears both filter boxes and shows every store.
    ''' </summary>
    Private Sub btn_상점검색_전체_Click(sender As Object, e As EventArgs) Handles btn_상점검색_전체.Click, btn_그룹검색_전체.Click

        TXT_상점그룹.Text = ""
        txt_대리점_상점검색.Text = ""
        대리점_상점검색_입력하기(0)

    End Sub

    Private Sub DBG_대리점소속_상점_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_대리점소속_상점.CellContentClick

        ' Only the checkbox column toggles, flipping the cell value directly.
        If e.ColumnIndex <> 0 Then Exit Sub

        Dim dgv As DataGridView = CType(sender, DataGridView)

        Dim chkcell As DataGridViewCheckBoxCell = CType(dgv.Rows(e.RowIndex). _
            Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
        If chkcell.Value = True Then
            chkcell.Value = False
        Else
            chkcell.Value = True
        End If

    End Sub

    Private Sub DBG_대리점소속_상점_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DBG_대리점소속_상점.CellMouseUp

        If (e.RowIndex < 0 Or e.ColumnIndex < 0) Then Exit Sub

        ' Column 1 holds the store name; picking a store narrows the banner list to that store's
        ' current rows.
        P_선택상점명 = DBG_대리점소속_상점.Rows(e.RowIndex).Cells(1).Value.ToString.Trim

        Lab_선택상점.Text = P_선택상점명

        등록된_내용보기(0)

    End Sub

    ''' <summary>
    ''' Sizes the visible grid to the full row count, copies each matching row to the next free slot
    ''' from the top, then trims RowCount to the number copied.
    ''' </summary>
    Public Sub 대리점_상점검색_입력하기(ByVal i_종류 As Integer)
        ' i_종류 : 0.전체보기 1.상점명 검색 2.상점그룹 검색

        DBG_대리점소속_상점.RowCount = DBG_대리점소속_상점_원본.RowCount

        Dim i_대리점갯수 As Integer = 0
        Dim ssh_상점명 As String
        Dim Candy_출력 As Boolean = False


        If (i_종류 = 0) Then

            P_선택상점명 = ""

        End If

        DBG_대리점소속_상점.RowCount = DBG_대리점소속_상점_원본.RowCount

        For i_상점 = 0 To DBG_대리점소속_상점_원본.RowCount - 1

            Candy_출력 = False

            Select Case i_종류

                Case 0

                    Candy_출력 = True

                Case 1
                    ' A blank filter keeps every row; otherwise a row stays when the text occurs
                    ' in its column-1 value, e.g. ab keeps xaby (IndexOf 1) and drops xbay (-1).
                    If (P_상점검색.Trim = "") Then
                        Candy_출력 = True
                    Else
                        If (DBG_대리점소속_상점_원본.Rows(i_상점).Cells(1).Value.ToString.IndexOf(P_상점검색)) >= 0 Then
                            Candy_출력 = True
                        End If
                    End If

                Case 2
                    If (P_그룹검색.Trim = "") Then
                        Candy_출력 = True
                    Else
                        ' Mode 2 runs the same substring test with P_그룹검색 against the trimmed
                        ' column-1 value.
                        ssh_상점명 = DBG_대리점소속_상점_원본.Rows(i_상점).Cells(1).Value.ToString().Trim()
                        If (ssh_상점명.IndexOf(P_그룹검색)) >= 0 Then
                            Candy_출력 = True
                        End If
                    End If


            End Select

            If (Candy_출력) Then
                ' Copied rows start unchecked; columns 1 and 2 both get the source column-1 text.
                DBG_대리점소속_상점.Rows(i_대리점갯수).Cells(0).Value = False
                DBG_대리점소속_상점.Rows(i_대리점갯수).Cells(1).Value = DBG_대리점소속_상점_원본.Rows(i_상점).Cells(1).Value.ToString
                DBG_대리점소속_상점.Rows(i_대리점갯수).Cells(2).Value = DBG_대리점소속_상점_원본.Rows(i_상점).Cells(1).Value.ToString


                i_대리점갯수 += 1

            End If

        Next

        DBG_대리점소속_상점.RowCount = i_대리점갯수

        DBG_대리점소속_상점.ClearSelection()

    End Sub

    ''' <summary>
    ''' Mode 0 shows rows whose end date is after today and mode 1 rows before today; yyyy-MM-dd
    ''' text sorts in date order, so a row ending exactly today matches neither.
    ''' </summary>
    Public Sub 등록된_내용보기(ByVal i_종류0현재1과거 As Integer) '1은, 과거 것 보여주는 것

        Dim Current_time As String

        Current_time = Format(Now(), "yyyy-MM-dd")

        Dim sql As String = ""

        sql = "select * "
        sql = sql & " from A_상점"
        sql = sql & " where s_조 = '" & SQL문자열(AppGlobals.GlobalState.DatabaseName) & "' and "

        If i_종류0현재1과거 = 0 Then
            sql = sql & "(a_종료일자 > '" & Current_time & "') and "
        Else
            sql = sql & "(a_종료일자 < '" & Current_time & "') and "
        End If

        '주소가 정해져 있으면,
        If (P_선택상점명 = "") Then
            ' 1 = 1 completes the trailing and when no store is chosen; otherwise s_주소 must equal
            ' that store name.
            sql = sql & "1 = 1"

        Else
            sql = sql & "s_주소 = " & "'" & SQL문자열(P_선택상점명) & "'" & ""
        End If

        sql = sql & " order by a_시작일자 DESC"

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sql, P_등록된_내용보기어뎁터, P_등록된_내용보기테이블) Then

            MessageBox.Show("배너공지_등록된 내용보기 SQL 구문 오류")
            Exit Sub

        End If

        DBG_배너공지.DataSource = P_등록된_내용보기테이블
        ' Column widths are set only when rows exist, and the S_번호 column is hidden.
        If DBG_배너공지.RowCount < 1 Then Exit Sub

        DBG_배너공지.Columns(0).Width = 110
        DBG_배너공지.Columns(1).Width = 100
        DBG_배너공지.Columns(2).Width = 80
        DBG_배너공지.Columns(3).Width = 80
        DBG_배너공지.Columns(4).Width = 300
        DBG_배너공지.Columns("S_번호").Visible = False

        DBG_배너공지.ClearSelection()

    End Sub

    Private Sub Btn_전체사용종료_Click(sender As Object, e As EventArgs) Handles Btn_전체사용종료.Click

        Dim sql As String = ""

        ' Anything but Yes leaves without changes.
        If MsgBox("기존의 모든 배너광고를 사용종료 하시겠습니까?", vbYesNo) = vbYes Then Else Exit Sub

        sql = "update A_상점 set "
        ' CONVERT style 23 gives yyyy-mm-dd, so each row with this s_조 ends today. The current
        ' view needs an end date after today, so these rows drop out of it.
        sql = sql & "a_종료일자 = convert(char(10), getdate(), 23) "
        sql = sql & ",b_시간 = '" & SQL문자열(AppGlobals.GlobalState.CurrentUser) & "', "
        sql = sql & "b_작업 = '" & "변경" & "'"

        sql = sql & " where s_조 = '" & SQL문자열(AppGlobals.GlobalState.DatabaseName) & "'"

        ' A failed update still refreshes the list and pushes.
        If Not DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) = -1 Then
        Else
            MsgBox("SQL 업데이트 실패..", vbCritical + vbOKOnly)

        End If

        등록된_내용보기(0)

        배너공지_PUSH()

    End Sub
End Class


End Namespace

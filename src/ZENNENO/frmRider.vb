' A dealer-admin form's logic that compares two lists of delivery-area names and inserts the names
' that appear only in the newer list, plus a few UI handlers (Wi-Fi auto-login toggle, send
' confirmation, opening the area-settings dialog). The older list comes from customer addresses
' and is bound to ProductGrid2; the newer list comes from venus1.dom_info and is bound to
' DealerGrid2. Both lists are normalized in the grid cells, and the comparison then reads those
' cells. 변경전동이름저장하기_20170217 must run before 거리요금제설정_배달가능지역_변경확인_20170217, because an empty
' ProductGrid2 makes every new name count as added. All queries go through the shared
' AppGlobals.GlobalState.SqlText.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by 변경전동이름저장하기_20170217 and shown in ProductGrid2; after normalization its first
    ''' column is the baseline that new names are checked against.
    ''' </summary>
    Dim OldAreaTable As DataTable           '<-- 추가: 변경전 동리스트
    Dim OldAreaAdapter As SqlClient.SqlDataAdapter     '<-- 추가: 변경전 동리스트

    ''' <summary>
    ''' Filled by 변경후_동이름저장하기_20170217 and shown in DealerGrid2; each normalized name in it is a
    ''' candidate for insertion.
    ''' </summary>
    Dim NewAreaTable As DataTable           '<-- 추가: 변경후 저장할 동리스트
    Dim NewAreaAdapter As SqlClient.SqlDataAdapter     '<-- 추가: 변경후 동리스트

    ''' <summary>
    ''' Empty handlers; whatever event they are attached to has no effect.
    ''' </summary>
    Private Sub OnActionNoOp1(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp2(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp3(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp4(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp5(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp6(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp7(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Reads the radio state after the user has changed it and asks for confirmation. Yes keeps the
    ''' change and saves the mode (0 = use, 1 = not used). No puts the radio and the global mode
    ''' back and writes nothing to the database.
    ''' </summary>
    Private Sub ToggleWifiOption(ByVal sender As Object, ByVal e As EventArgs)

        Dim isYes As Boolean
        If rdo_wifi자동로그인사용.Checked = True Then
            isYes = MsgBox("wifi 자동로그인을 사용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If isYes = True Then         '사용하시겠습니까? 에서 yes를 클릭하였을때
                rdo_wifi자동로그인사용.Checked = True
                AppGlobals.GlobalState.WifiAutoLoginMode = 0
                기사_기사와이파이사용여부_저장하기(0)       'DB
            Else
                rdo_wifi자동로그인사용.Checked = False
                AppGlobals.GlobalState.WifiAutoLoginMode = 1
            End If

        Else
            isYes = MsgBox("wifi 자동로그인을 사용 안하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If isYes = True Then         '사용안하시겠습니까? 에서 yes를 클릭하였을때
                rdo_wifi자동로그인사용.Checked = False
                AppGlobals.GlobalState.WifiAutoLoginMode = 1
                기사_기사와이파이사용여부_저장하기(1)
            Else
                rdo_wifi자동로그인사용.Checked = True
                AppGlobals.GlobalState.WifiAutoLoginMode = 0
            End If
        End If

    End Sub

    Private Sub OnWifiFlagMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If AppGlobals.GlobalState.WifiAutoLoginMode = 0 Then      '라디오버튼의 대한 선택 상태는 0:사용
        End If
    End Sub

    Private Sub OnActionNoOp8(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp9(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp10(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnActionNoOp11(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The confirmation step runs only while query logging is off.
    ''' </summary>
    Private Sub OnSendConfirmClick(ByVal sender As Object, ByVal e As EventArgs)
        If AppGlobals.GlobalState.logQueries = False Then
            메세지전송확인()

        End If
    End Sub

    Private Sub OnActionNoOp12(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OpenDeliveryAreaSettings(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.frm_A_배달지역_설정_2025.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each call moves NoteLabel3 one pixel to the right.
    ''' </summary>
    Private Sub ShiftControlRight(ByVal sender As Object, ByVal e As EventArgs)
        Me.NoteLabel3.Left += 1

    End Sub


    ''' <summary>
    ''' Builds the old list from customer addresses of this branch. The `동` expression drops the
    ''' last space-separated word of DOM_ADDR_3 and the trailing space. Example: "A B C" gives "A B
    ''' " after REPLACE, and LEFT with length-1 gives "A B". GROUP BY gives one row per distinct
    ''' name.
    ''' </summary>
    Public Sub 변경전동이름저장하기_20170217()

        Dim strAllDong As String = ""           '<-- 추가된 라인

        AppGlobals.GlobalState.SqlText = "SELECT UPPER(CONCAT(LEFT(REPLACE(A.DOM_ADDR_3,SUBSTRING_INDEX(A.DOM_ADDR_3,' ',-1),''),LENGTH(REPLACE(A.DOM_ADDR_3,SUBSTRING_INDEX(A.DOM_ADDR_3,' ',-1),'')) -1),''))) AS 동"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & ",CONCAT(B.LATITUDE,'##',B.LONGITUDE) AS 좌표 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "FROM DB_CLIENT.TBL_CUSTOMER A JOIN DB_CLIENT.TBL_CUSTOMER_GEO B ON A.CUST_NO = B.CUST_NO WHERE A.CORR_GB = 'Y' AND A.DISP_YN = 'Y' AND A.TST_YN = 'N' AND A.AGNT_GB = '' AND A.BRAN_NO = '" & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & "' "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "GROUP BY 동 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "ORDER BY 동 "

        Dim R1 As Integer
        Dim dongstring As String
        ' On failure only a message is shown, and ProductGrid2 keeps whatever it was bound to
        ' before.
        Dim passLine As Boolean = DataAccess2.ServerRegistry.Server01.GetDatatable(AppGlobals.GlobalState.SqlText, OldAreaAdapter, OldAreaTable)
        If passLine = False Then
            System.Windows.Forms.MessageBox.Show("기존 배달 동이름 데이터 로딩실패")
        Else
            ProductGrid2.DataSource = OldAreaTable

            passLine = ProductGrid2.RowCount > 0
            If passLine Then
                For R1 = 0 To ProductGrid2.RowCount - 1
                    ' Removes spaces, hyphens and then each listed syllable wherever it occurs in
                    ' the name, not only at the ends. For example "A-1 B" becomes "A1B" before the
                    ' syllable removals.
                    dongstring = Replace(ProductGrid2.Rows(R1).Cells(0).Value, " ", "")
                    dongstring = Replace(dongstring, "-", "")

                    dongstring = Replace(dongstring, "전", "")
                    dongstring = Replace(dongstring, "후", "")
                    dongstring = Replace(dongstring, "이", "")
                    dongstring = Replace(dongstring, "하", "")

                    dongstring = Replace(dongstring, "좌", "")
                    dongstring = Replace(dongstring, "우", "")
                    dongstring = Replace(dongstring, "은", "")

                    dongstring = Replace(dongstring, "앞", "")
                    dongstring = Replace(dongstring, "편", "")
                    dongstring = Replace(dongstring, "방", "")
                    dongstring = Replace(dongstring, "면", "")

                    dongstring = Replace(dongstring, "건", "")
                    dongstring = Replace(dongstring, "호", "")
                    dongstring = Replace(dongstring, "등", "")
                    dongstring = Replace(dongstring, "가", "")

                    dongstring = Replace(dongstring, "길", "")
                    dongstring = Replace(dongstring, "상", "")
                    dongstring = Replace(dongstring, "노", "")

                    strAllDong = strAllDong & dongstring            '<-- 추가는 라인

                    '★ 중요 : 아래에서 원본 배달동 데이터를 바꿨음으로 변경된 결과데이터를 다시 저장해주어야 한다.
                    ProductGrid2.Rows(R1).Cells(0).Value = dongstring
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the new list for this branch from active rows. `동` is DOM_NAME without its last
    ''' character, followed by DOM_DESC unless DOM_DESC equals that shortened name. Example: name
    ''' "XY" with description "X" gives "X", and with description "Z" gives "XZ".
    ''' </summary>
    Public Sub 변경후_동이름저장하기_20170217()

        Dim strAllDong As String = ""           '<-- 추가된 라인

        AppGlobals.GlobalState.SqlText = "SELECT CONCAT(LEFT(A.DOM_NAME,LENGTH(A.DOM_NAME)-1),CASE WHEN LEFT(A.DOM_NAME,LENGTH(A.DOM_NAME)-1) = A.DOM_DESC THEN '' ELSE A.DOM_DESC END) AS 동"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & ",CONCAT(B.LATITUDE,'##',B.LONGITUDE) AS 좌표 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "FROM VENUS1.DOM_INFO A JOIN VENUS1.DOM_INFO_GEO B ON A.DOM_CD = B.DOM_CD WHERE A.USE_YN = 'Y' AND A.BRAN_NO = '" & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & "' "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "GROUP BY 동 "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & "ORDER BY 동 "

        Dim R1 As Integer
        Dim dongstring As String
        Dim passLine As Boolean = DataAccess2.ServerRegistry.Server01.GetDatatable(AppGlobals.GlobalState.SqlText, NewAreaAdapter, NewAreaTable)
        If passLine = False Then
            System.Windows.Forms.MessageBox.Show("변경후 배달 동이름 데이터 로딩실패")
        Else
            DealerGrid2.DataSource = NewAreaTable

            passLine = DealerGrid2.RowCount > 0
            If passLine Then
                ' Uses exactly the same removals as the old list, so equal areas produce equal
                ' strings; if the two sequences differed, matching names would no longer compare
                ' equal.
                For R1 = 0 To DealerGrid2.RowCount - 1
                    dongstring = Replace(DealerGrid2.Rows(R1).Cells(0).Value, " ", "")
                    dongstring = Replace(dongstring, "-", "")

                    dongstring = Replace(dongstring, "전", "")
                    dongstring = Replace(dongstring, "후", "")
                    dongstring = Replace(dongstring, "이", "")
                    dongstring = Replace(dongstring, "하", "")

                    dongstring = Replace(dongstring, "좌", "")
                    dongstring = Replace(dongstring, "우", "")
                    dongstring = Replace(dongstring, "은", "")

                    dongstring = Replace(dongstring, "앞", "")
                    dongstring = Replace(dongstring, "편", "")
                    dongstring = Replace(dongstring, "방", "")
                    dongstring = Replace(dongstring, "면", "")

                    dongstring = Replace(dongstring, "건", "")
                    dongstring = Replace(dongstring, "호", "")
                    dongstring = Replace(dongstring, "등", "")
                    dongstring = Replace(dongstring, "가", "")

                    dongstring = Replace(dongstring, "길", "")
                    dongstring = Replace(dongstring, "상", "")
                    dongstring = Replace(dongstring, "노", "")

                    strAllDong = strAllDong & dongstring            '<-- 추가는 라인

                    ' Writes the normalized name back, since 추가된동이름이있는지확인후_동내용을추가한다 reads the cell
                    ' rather than the table.
                    DealerGrid2.Rows(R1).Cells(0).Value = dongstring
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the new list and then compares. The old list in ProductGrid2 must already have
    ''' been loaded in this session.
    ''' </summary>
    Public Sub 거리요금제설정_배달가능지역_변경확인_20170217()

        변경후_동이름저장하기_20170217()

        추가된동이름이있는지확인후_동내용을추가한다()


    End Sub

    ''' <summary>
    ''' Nothing happens when the new list is empty. Otherwise each distinct trimmed name is checked
    ''' against every row of ProductGrid2, and it is inserted only when no trimmed old name equals
    ''' it.
    ''' </summary>
    Public Sub 추가된동이름이있는지확인후_동내용을추가한다()
        Dim strdong As String
        Dim R1 As Integer
        Dim C1 As Integer

        If DealerGrid2.RowCount > 0 Then
        Else
            Exit Sub
        End If

        strdong = ""
        Dim seenNames As New System.Collections.Generic.HashSet(Of String)

        For R1 = 0 To DealerGrid2.RowCount - 1
            Dim strTotalDongName As String = DealerGrid2.Rows(R1).Cells(0).Value.ToString.Trim()
            Dim isAdd As Boolean = True

            ' This skips any name already handled in an earlier row, whether adjacent or not.
            If seenNames.Add(strTotalDongName) Then
                ' A linear scan, so the cost grows with new rows times old rows; the first match
                ' ends the search.
                For C1 = 0 To ProductGrid2.RowCount - 1
                    If ProductGrid2.Rows(C1).Cells(0).Value.ToString.Trim() = strTotalDongName Then
                        isAdd = False
                        Exit For
                    End If
                Next

                If isAdd = True Then
                    Call 현재동이름_정보추가하기(strTotalDongName)
                End If

                strdong = strTotalDongName
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts one dom_info row for the given name under the current branch, with DOM_CD empty,
    ''' DOM_FDAY and DOM_DESC '0', USE_YN 'Y', REG_MAN '4', and both dates as yyyymmdd from the
    ''' server clock.
    ''' </summary>
    Public Sub 현재동이름_정보추가하기(ByVal S_추가할_동이름 As String)           '<-- 추가된 동이름

        Dim strSiGunGu = Trim(AppGlobals.GlobalState.DeliveryAreaNames)
        Dim addr As String = ""

        ' Split always returns at least one element, so index 0 exists even when the setting is
        ' blank.
        Dim strDongArray() = strSiGunGu.Split(",")
        addr = strDongArray(0)
        Dim iListLen As Integer = strDongArray.Length
        Dim strcodelist As String = ""
        Dim strDongNames As String = ""

        strDongNames = ""
        strDongNames = "INSERT INTO venus1.dom_info (DOM_CD, DOM_NAME, DOM_FDAY, DOM_DESC, BRAN_NO, USE_YN, REG_MAN, REG_DATE, MOD_MAN, MOD_DATE)"
        strDongNames = strDongNames & " VALUES ('', '" & EscapeSqlLiteral(S_추가할_동이름)
        strDongNames = strDongNames & "', '0', '0' "
        strDongNames = strDongNames & ", '" & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & "'"
        strDongNames = strDongNames & ", 'Y'"
        strDongNames = strDongNames & ", '4'"
        strDongNames = strDongNames & ", DATE_FORMAT(NOW(),'%Y%m%d')"
        strDongNames = strDongNames & ", '' "
        strDongNames = strDongNames & ", DATE_FORMAT(NOW(),'%Y%m%d')"
        strDongNames = strDongNames & ") "

        If iListLen > 0 Then
            Dim k1 As Integer

            ' Produces a list such as "('x'), ('y')" from "x,y". Elements are not trimmed, so "x,
            ' y" gives " y" with a leading space.
            For k1 = 0 To iListLen - 1
                If strcodelist = "" Then
                    strcodelist = strcodelist & "('" & EscapeSqlLiteral(strDongArray(k1)) & "')"
                Else
                    strcodelist = strcodelist & ", ('" & EscapeSqlLiteral(strDongArray(k1)) & "')"
                End If
            Next
        End If

        If strcodelist <> "" Then
        Else

        End If


        ' Only a result of -1 is treated as failure. The caller's loop continues to the next name
        ' whether or not this insert succeeded.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(strDongNames) <> -1 Then          '<-- 조건 추가된라인

        Else
            MsgBox("데이터베이스 저장 과정중 에러가 발생하였습니다." & vbCrLf & "담당자의 확인이 필요합니다.", MsgBoxStyle.Critical)
        End If


    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example a'b
    ''' becomes a''b; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function


End Class
End Namespace

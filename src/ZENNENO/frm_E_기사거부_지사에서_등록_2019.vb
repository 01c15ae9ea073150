' Manages rows of lorneren_기사거부처리, each pairing a driver name and driver agency with a shop name
' and shop agency. On load the agency combos are filled, then 기사읽기 and 상점읽기 query drivers and
' shops for the chosen agencies into hidden source grids (DriverSourceGrid, ShopSourceGrid).
' 기사_검색시작하기 and 상점_검색시작하기 copy those rows, filtered by the search boxes, into the visible
' DriverListGrid and ShopListGrid. Selected driver and shop rows drive 거부추가_삭제_202003, which
' deletes and then re-inserts one row per pair, while RejectedShopGrid shows existing rows and
' lets them be deleted. The Str_ fields carry the current agencies, driver name and shop name
' between these methods, so each query uses whatever the last caller stored there.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2

Namespace ZENNENO
Public Class frm_E_기사거부_지사에서_등록_2019
    ''' <summary>
    ''' Filled by 지사소속대리점읽기 and bound to BranchAgencyGrid, whose second column supplies the entries
    ''' of both agency combos.
    ''' </summary>
    Dim Dt_지사대리점자료 As DataTable
    Dim Da_지사대리점자료 As SqlDataAdapter

    ''' <summary>
    ''' Unique shop names from STORE, loaded by 상점읽기; ShopSourceGrid shows this table and is the
    ''' unfiltered source for the shop list.
    ''' </summary>
    Dim Dt_원본상점자료 As DataTable
    Dim Da_원본상점자료 As SqlDataAdapter

    ''' <summary>
    ''' Drivers of the current driver agency with their reject counts; DriverSourceGrid is bound to
    ''' this table and is the source for the driver list.
    ''' </summary>
    Private Dt_원본기사자료 As DataTable
    Private Da_원본기사자료 As SqlDataAdapter

    ''' <summary>
    ''' Reject rows shown in RejectedShopGrid, reloaded by 개인자료읽어오기_20240829 after every add or
    ''' delete.
    ''' </summary>
    Dim Dt_해당기사거부자료 As DataTable
    Dim Da_해당기사거부자료 As SqlDataAdapter

    ''' <summary>
    ''' Current driver name. The driver grid click, the add loop and the single-row delete all set
    ''' it, and 거부콜_등록하기 and the mode-1 reject query read it.
    ''' </summary>
    Dim Str_기사성명 As String = ""
    Private chk_기사셀클릭 As Boolean = False

    ''' <summary>
    ''' The ID fields hold the agency that was loaded last. The combo handlers compare against them
    ''' so that reselecting the same agency does not run the query again.
    ''' </summary>
    Dim Str_기사ID As String = ""
    Dim Str_기사소속대리점 As String = ""
    Dim Str_상점ID As String = ""
    Dim Str_상점소속대리점 As String = ""

    ''' <summary>
    ''' These four hold the key of the row being deleted or logged. Going by the assignments,
    ''' Gongjyuhanan is the shop agency, SelectedtIllegal the shop name, MyCarInfo the driver name
    ''' and SelectedtSangho the driver agency.
    ''' </summary>
    Dim Str_Panans_Gongjyuhanan As String = ""
    Dim Str_SelectedtIllegal As String = ""
    Dim Str_SelectedtSangho As String = ""
    Dim Str_Panans_MyCarInfo As String = ""

    ''' <summary>
    ''' Shop name used by 거부콜_등록하기 for both its existence check and its insert.
    ''' </summary>
    Dim Str_선택상호 As String = ""

    ''' <summary>
    ''' Toggle flags for the three select-all buttons; each click flips the flag and applies it to
    ''' every row.
    ''' </summary>
    Private chk체크 As Boolean = False
    Private chk_상점체크 As Boolean = False
    Private chk_해당기사거부상점 As Boolean = False

    ''' <summary>
    ''' Str_MyValue holds the shop search text and Searchstr holds the driver search text. While
    ''' ChangedText is True, the next KeyUp in either box only resets it and skips filtering.
    ''' </summary>
    Dim Str_MyValue As String = ""
    Dim Searchstr As String = ""
    Dim ChangedText As Boolean = False

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Private Sub DBG_기사명단_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverListGrid.CellContentClick
        chk_기사셀클릭 = True
    End Sub

    Private Sub btn나가기_Click(sender As Object, e As EventArgs) Handles btn나가기.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills the combos before their Text is set, then 초기자료읽기 loads the driver and shop lists for
    ''' the current agencies.
    ''' </summary>
    Private Sub frm_Illegal_설정기사별_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Defaults.AutoStart Or ReportBuilder.ItemTotal = 1 Then
            지사소속대리점읽기()
        Else
            지사소속대리점읽기()
        End If
        ' Keeps at least one shop agency when the agency query returned nothing or left the combo
        ' cleared.
        If ShopAgencyCombo.Items.Count = 0 Then ShopAgencyCombo.Items.Add(GlobalState.DatabaseName)
        ShopAgencyCombo.Text = GlobalState.DatabaseName
        DriverAgencyCombo.Text = GlobalState.DatabaseName
        초기자료읽기()

        RejectedDriverInfoLabel.Text = "해당기사에 설정하는 방법 : 기사는 좌측리스트에서 상점은 상단에서 선택한 후  [해당기사 거부처리하기] 클릭"
    End Sub

    ''' <summary>
    ''' Defaults any agency not yet chosen to GlobalState.DatabaseName. It also stores that value as
    ''' the ID, so a later SelectedIndexChanged with the same text does not reload. Agencies a combo
    ''' handler has already set are kept.
    ''' </summary>
    Sub 초기자료읽기()
        If Str_기사ID = "" Then
            Str_기사소속대리점 = GlobalState.DatabaseName
            Str_기사ID = Str_기사소속대리점
        End If
        DriverAgencyCombo.Text = Str_기사소속대리점

        If Str_상점ID = "" Then
            Str_상점소속대리점 = GlobalState.DatabaseName
            Str_상점ID = Str_상점소속대리점
        End If
        ShopAgencyCombo.Text = Str_상점소속대리점

        기사읽기()
        상점읽기()
    End Sub

    ''' <summary>
    ''' Errors are skipped by On Error Resume Next, e.g. a Nothing cell value only skips that line.
    ''' When ReportBuilder.ItemTotal is 1 the agencies are filtered with 본사서비스ID, otherwise with
    ''' 지사서비스ID, using a contains-style LIKE.
    ''' </summary>
    Sub 지사소속대리점읽기()
        On Error Resume Next
        Dim Myidx As Integer
        Dim Str_Gosek As String
        Dim MyMater As String = ""
        DriverAgencyCombo.Items.Clear()
        ShopAgencyCombo.Items.Clear()

        Str_Gosek = ""
        Str_Gosek &= " SELECT 기사_Key,기사_소속대리점"
        Str_Gosek &= " FROM lorneren_기사명단"
        If ReportBuilder.ItemTotal = 1 Then
            Str_Gosek &= " WHERE 기사_소속대리점 LIKE '%" & SqlEscape(GlobalState.본사서비스ID) & "%'"
        Else
            Str_Gosek &= " WHERE 기사_소속대리점 LIKE '%" & SqlEscape(GlobalState.지사서비스ID) & "%'"
        End If
        Str_Gosek &= " ORDER BY 기사_소속대리점 "
        If ServerRegistry.Database.GetDatatable(Str_Gosek, Da_지사대리점자료, Dt_지사대리점자료) = False Then
            MessageBox.Show("접속상태를 확인 하여 주시기 바람니다.")
            Exit Sub
        End If

        BranchAgencyGrid.DataSource = Dt_지사대리점자료
        ' With no matching agency, both combos offer only GlobalState.DatabaseName.
        Myidx = BranchAgencyGrid.RowCount
        If Myidx < 1 Then
            DriverAgencyCombo.Items.Add(GlobalState.DatabaseName)
            ShopAgencyCombo.Items.Add(GlobalState.DatabaseName)
            Exit Sub
        End If
        ' Cells(1) is 기사_소속대리점, the second column of the SELECT.
        For i As Integer = 0 To BranchAgencyGrid.RowCount - 1 Step 1
            DriverAgencyCombo.Items.Add(BranchAgencyGrid.Rows(i).Cells(1).Value.ToString.Trim)
            ShopAgencyCombo.Items.Add(BranchAgencyGrid.Rows(i).Cells(1).Value.ToString.Trim)
        Next i

        ' Unless FailedCount or ItemTotal is 1, the shop combo is reduced to
        ' GlobalState.DatabaseName alone, so shops come only from that agency.
        If ReportBuilder.FailedCount = 1 Or ReportBuilder.ItemTotal = 1 Then

        Else
            ShopAgencyCombo.Items.Clear()
            ShopAgencyCombo.Items.Add(GlobalState.DatabaseName)
        End If
    End Sub
    '기사소속대리점 변경
    Private Sub CMB_기사소속대리점_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DriverAgencyCombo.SelectedIndexChanged
        ' Reloads drivers only for a non-empty agency that differs from the last loaded one.
        Str_기사소속대리점 = DriverAgencyCombo.Text
        If Str_기사소속대리점 = "" Then
            Exit Sub
        Else
            If Str_기사소속대리점 = Str_기사ID Then
                Exit Sub
            Else
                Str_기사ID = Str_기사소속대리점
                기사읽기()
            End If
        End If
    End Sub
    ''선택한 기사 정보 읽어오기
    Private Sub DBG_상담이력_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DriverListGrid.CellMouseUp
        ' Ignores header clicks. Making the clicked cell current lets CurrentRow refer to that
        ' row, and the rejects are then loaded for this one driver only (mode 1).
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        DriverListGrid.CurrentCell = DriverListGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        On Error Resume Next
        Str_기사성명 = DriverListGrid.CurrentRow.Cells("기사_성명").Value.ToString

        개인자료읽어오기_20240829(1)
    End Sub

    ''' <summary>
    ''' Only opens on right-click. Rows whose driver is "전체" offer delete only when
    ''' ReportBuilder.FailedCount is 1; any other row always offers it.
    ''' </summary>
    Private Sub DBG_해당기사_거부상점_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles RejectedShopGrid.CellMouseDown
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim mycell As DataGridViewCell = sender.Rows(e.RowIndex).Cells(e.ColumnIndex)

        If RejectedShopGrid.Rows(e.RowIndex).Cells("거부기사_성명").Value.ToString.Trim = "전체" Then
            If ReportBuilder.FailedCount = 1 Then
                DeleteRejectMenuItem.Visible = True
            Else
                DeleteRejectMenuItem.Visible = False
            End If
        Else
            DeleteRejectMenuItem.Visible = True
        End If
        ' Converts the screen cursor position to grid coordinates so the menu opens under the
        ' pointer.
        Dim MyLocation As Point = RejectedShopGrid.PointToClient(Cursor.Position)

        RejectMenu.Show(RejectedShopGrid, MyLocation)
    End Sub

    Private Sub DBG_해당기사_거부상점_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub DBG_해당기사_거부상점_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles RejectedShopGrid.CellMouseEnter

    End Sub

    Private Sub DBG상점명단_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ShopListGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' A right-click on a shop cell opens the add menu at the cursor; other buttons and header
    ''' cells do nothing.
    ''' </summary>
    Private Sub DBG_상점명단_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ShopListGrid.CellMouseDown
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        Dim mycell As DataGridViewCell = sender.Rows(e.RowIndex).Cells(e.ColumnIndex)

        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim MyLocation As Point = ShopListGrid.PointToClient(Cursor.Position)

        AddRejectMenu.Show(ShopListGrid, MyLocation)
    End Sub

    Private Sub tsM_거부추가_Click(sender As Object, e As EventArgs) Handles AddRejectMenuItem.Click
        ' Adding needs at least one selected driver row as well as a selected shop.
        If DriverListGrid.SelectedRows.Count() < 1 Then
            MsgBox("선택한 기사가 없습니다 거부콜로 전환할 기사를 선택해 주시기 바랍니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        거부추가_삭제_202003(1)
    End Sub
    ''선택한 기사와 상점으로 거부 추가 또는 삭제하기
    Public Sub 거부추가_삭제_202003(ByVal I_추가1_삭제2 As Integer)
        Dim HH1 As Integer
        Dim HHH1 As Integer

        Dim Bl_삭제_해당거래처 As Boolean

        If I_추가1_삭제2 = 0 Then Exit Sub

        If ShopListGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        If DriverListGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        If ShopListGrid.SelectedRows.Count > 0 Then
        Else
            Exit Sub
        End If

        If ShopListGrid.SelectedRows.Count > 0 Then
        Else
            Exit Sub
        End If

        For HH1 = 0 To DriverListGrid.RowCount - 1

            If DriverListGrid.Rows(HH1).Selected.Equals(True) Then
                ' Cells(0) holds the driver name that 기사_검색시작하기 copied.
                Str_기사성명 = DriverListGrid.Rows(HH1).Cells(0).Value.ToString
                Str_Panans_MyCarInfo = Str_기사성명

                For HHH1 = 0 To ShopListGrid.RowCount - 1
                    If ShopListGrid.Rows(HHH1).Selected.Equals(True) Then

                        Str_선택상호 = ShopListGrid.Rows(HHH1).Cells("상점_상점명").Value.ToString.Trim

                        ' Agencies are taken from the combo text at the moment of the action, not
                        ' from when the lists were loaded.
                        Str_상점소속대리점 = ShopAgencyCombo.Text
                        Str_기사소속대리점 = DriverAgencyCombo.Text
                        Str_Panans_Gongjyuhanan = Str_상점소속대리점
                        Str_SelectedtIllegal = Str_선택상호
                        Str_SelectedtSangho = Str_기사소속대리점
                        Bl_삭제_해당거래처 = False
                        ' A row needs FailedCount 1 to be deleted regardless of its 관리코드;
                        ' otherwise only non-'지사' rows go.
                        If ReportBuilder.FailedCount = 1 Then
                            Bl_삭제_해당거래처 = True
                        Else
                            Bl_삭제_해당거래처 = False
                        End If
                        GlobalState.Str_sql = "DELETE FROM lorneren_기사거부처리"
                        GlobalState.Str_sql = GlobalState.Str_sql & _
                                     " WHERE 기사거부_상점소속='" & SqlEscape(Str_Panans_Gongjyuhanan) & _
                                     "' AND 기사거부_상점명='" & SqlEscape(Str_SelectedtIllegal) & _
                                     "' AND 거부기사_성명='" & SqlEscape(Str_Panans_MyCarInfo) & _
                                     "' AND 기사거부_기사소속='" & SqlEscape(Str_SelectedtSangho) & "'"
                        If Bl_삭제_해당거래처 = False Then GlobalState.Str_sql &= " AND 관리코드<>'지사'"

                        If Not (ServerRegistry.Database.ExecuteSQL(GlobalState.Str_sql) = -1) Then

                        Else

                        End If

                        ' A '지사' row that survived the delete is found again by 거부콜_등록하기's
                        ' existence check, so no second copy is inserted.
                        If I_추가1_삭제2 = 1 Then

                            거부콜_등록하기()

                            ' Logs the shop agency joined with the driver name, plus the shop
                            ' name.
                            RecordLoader.InsertLogEntry("기사거부추가", Str_Panans_Gongjyuhanan & Str_Panans_MyCarInfo, Str_SelectedtIllegal, "Y", 0, "")

                        End If
                    End If
                Next
            End If
        Next
        개인자료읽어오기_20240829(0)

        MsgBox("거부추가콜 DB 입력 완료 입니다.")

        기사읽기()
        ShopListGrid.ClearSelection()
        DriverListGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' Deletes by the four shared key fields with no 관리코드 filter, then logs and refreshes the
    ''' drivers. Those fields must already be set by an earlier selection.
    ''' </summary>
    Sub 거부콜_삭제하기2020()
        GlobalState.Str_sql = "DELETE FROM lorneren_기사거부처리"
        GlobalState.Str_sql = GlobalState.Str_sql & _
                    " WHERE 기사거부_상점소속='" & SqlEscape(Str_Panans_Gongjyuhanan) & _
                    "' AND 기사거부_상점명='" & SqlEscape(Str_SelectedtIllegal) & _
                    "' AND 거부기사_성명='" & SqlEscape(Str_Panans_MyCarInfo) & _
                    "' AND 기사거부_기사소속='" & SqlEscape(Str_SelectedtSangho) & "'"

        If Not (ServerRegistry.Database.ExecuteSQL(GlobalState.Str_sql) = -1) Then

        Else

        End If
        RecordLoader.InsertLogEntry("기사거부삭제", Str_Panans_Gongjyuhanan & Str_Panans_MyCarInfo, Str_SelectedtIllegal, "Y", 0, "")
        기사읽기()
    End Sub
    ''거부콜 등록하기
    Sub 거부콜_등록하기()
        Dim Str_등록기사 As String
        Dim Str_MySql As String = "SELECT 거부기사_성명 FROM lorneren_기사거부처리"
        Str_MySql = Str_MySql & " WHERE 기사거부_상점소속='" & SqlEscape(Str_상점소속대리점) & "'"
        Str_MySql = Str_MySql & " AND 기사거부_상점명='" & SqlEscape(Str_선택상호) & "'"
        Str_MySql = Str_MySql & " AND 거부기사_성명='" & SqlEscape(Str_기사성명) & "'"
        Str_MySql = Str_MySql & " AND 기사거부_기사소속='" & SqlEscape(Str_기사소속대리점) & "'"
        Str_등록기사 = ServerRegistry.Database.GetOneValue(Str_MySql)

        If Str_기사성명 = Str_등록기사 Then
        Else
            GlobalState.Str_sql = ""
            GlobalState.Str_sql = "INSERT INTO lorneren_기사거부처리"
            GlobalState.Str_sql &= "(기사거부_상점소속,기사거부_상점명,거부기사_성명,기사거부_기사소속"
            GlobalState.Str_sql &= ",관리코드"
            GlobalState.Str_sql &= ",기사거부_입력일) VALUES("
            GlobalState.Str_sql = GlobalState.Str_sql & "'" & SqlEscape(Str_상점소속대리점) & "'"
            GlobalState.Str_sql = GlobalState.Str_sql & ",'" & SqlEscape(Str_선택상호) & "'"
            GlobalState.Str_sql = GlobalState.Str_sql & ",'" & SqlEscape(Str_기사성명) & "'"
            GlobalState.Str_sql = GlobalState.Str_sql & ",'" & SqlEscape(Str_기사소속대리점) & "'"
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.Str_sql &= ",'지사'"
            Else
                GlobalState.Str_sql &= ",'대리점'"
            End If
            GlobalState.Str_sql &= ",GETDATE()"
            GlobalState.Str_sql &= ")"
            ' A -1 result from ExecuteSQL is the only case reported to the user.
            If Not (ServerRegistry.Database.ExecuteSQL(GlobalState.Str_sql) = -1) Then

            Else
                MsgBox("거부콜 변환오류입니다. 관리자에게 문의 바랍니다.", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub 해당기사거부추가삭제하기_Click(sender As Object, e As EventArgs) Handles ToggleRejectMenuItem.Click
        If DriverListGrid.SelectedRows.Count() < 1 Then
            MsgBox("해당기사에 거부 추가할 상점을 선택해 주시기 바랍니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        거부추가_삭제_202003(2)
    End Sub

    Private Sub tsM_거부내용_개별삭제_Click(sender As Object, e As EventArgs) Handles DeleteRejectMenuItem.Click
        거부내용_개별삭제()
    End Sub

    ''' <summary>
    ''' Deletes each selected reject row, using the key columns under the aliases set by
    ''' 개인자료읽어오기_20240829. Hidden columns still hold their values, so 거부기사소속 can be read. The same
    ''' 관리코드 rule as in the add path applies. Afterwards the whole agency list and the driver counts
    ''' are reloaded.
    ''' </summary>
    Public Sub 거부내용_개별삭제()
        Dim I As Integer
        If RejectedShopGrid.SelectedRows.Count() < 1 Then
            Exit Sub
        Else
        End If
        If RejectedShopGrid.RowCount > 0 Then
            For I = 0 To RejectedShopGrid.RowCount - 1
                If RejectedShopGrid.Rows(I).Selected.Equals(True) Then

                    Str_선택상호 = RejectedShopGrid.Rows(I).Cells("거부상호명").Value.ToString.Trim
                    Str_기사성명 = RejectedShopGrid.Rows(I).Cells("거부기사_성명").Value.ToString.Trim
                    Str_Panans_Gongjyuhanan = RejectedShopGrid.Rows(I).Cells("거부상점소속").Value.ToString.Trim
                    Str_SelectedtSangho = RejectedShopGrid.Rows(I).Cells("거부기사소속").Value.ToString.Trim
                    Dim Bl_삭제_해당거래처 As Boolean = False
                    If ReportBuilder.FailedCount = 1 Then
                        Bl_삭제_해당거래처 = True
                    Else
                        Bl_삭제_해당거래처 = False
                    End If

                    GlobalState.Str_sql = "DELETE FROM lorneren_기사거부처리"
                    GlobalState.Str_sql = GlobalState.Str_sql & _
                                 " WHERE 기사거부_상점소속='" & SqlEscape(Str_Panans_Gongjyuhanan) & _
                                 "' AND 기사거부_상점명='" & SqlEscape(Str_선택상호) & _
                                 "' AND 거부기사_성명='" & SqlEscape(Str_기사성명) & _
                                 "' AND 기사거부_기사소속='" & SqlEscape(Str_SelectedtSangho) & "'"
                    If Bl_삭제_해당거래처 = False Then
                        GlobalState.Str_sql &= " AND 관리코드<>'지사'"
                    End If
                    If Not (ServerRegistry.Database.ExecuteSQL(GlobalState.Str_sql) = -1) Then

                    Else
                    End If
                End If
            Next
        Else

        End If
        개인자료읽어오기_20240829(0)
        RejectedShopGrid.ClearSelection()
        기사읽기()
    End Sub

    ''' <summary>
    ''' The flag flips even when the grid is empty, so the next click applies the opposite state.
    ''' </summary>
    Private Sub Btn_기사전체선택_Click(sender As Object, e As EventArgs) Handles SelectAllDriversButton.Click
        If chk체크 = False Then
            chk체크 = True
        Else
            chk체크 = False
        End If
        If DriverListGrid.RowCount < 1 Then
            Exit Sub
        Else
        End If
        For i As Integer = 0 To DriverListGrid.RowCount - 1
            DriverListGrid.Rows(i).Selected = chk체크
        Next
    End Sub
    ''상점명단 전체 선택하기
    Private Sub Btn_상점전체선택_Click(sender As Object, e As EventArgs) Handles SelectAllShopsButton.Click
        If chk_상점체크 = False Then
            chk_상점체크 = True
        Else
            chk_상점체크 = False
        End If
        If ShopListGrid.RowCount < 1 Then
            Exit Sub
        Else
        End If
        For i As Integer = 0 To ShopListGrid.RowCount - 1
            ShopListGrid.Rows(i).Selected = chk_상점체크
        Next
    End Sub
    ''해당 기사 거부 상점 전체 선택하기
    Private Sub Btn_해당기사거부_선택_Click(sender As Object, e As EventArgs) Handles RejectSelectedButton.Click
        If chk_해당기사거부상점 = False Then
            chk_해당기사거부상점 = True
        Else
            chk_해당기사거부상점 = False

        End If
        If RejectedShopGrid.RowCount < 1 Then
            Exit Sub
        Else
        End If
        For i As Integer = 0 To RejectedShopGrid.RowCount - 1
            RejectedShopGrid.Rows(i).Selected = chk_해당기사거부상점
        Next
    End Sub

    ''' <summary>
    ''' A double-click runs the same add path as the menu item.
    ''' </summary>
    Private Sub DBG_상점명단_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ShopListGrid.CellMouseDoubleClick
        거부추가_삭제_202003(1)
    End Sub

    Private Sub txt_기사검색_KeyUp(sender As Object, e As KeyEventArgs) Handles DriverSearchBox.KeyUp
        If ChangedText = True Then
            ChangedText = False
            Exit Sub
        End If

        ' Keys.ProcessKey is reported while an IME is still composing, so filtering waits until
        ' the input is final.
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If
        Searchstr = DriverSearchBox.Text

        If Searchstr.Length > 0 Then
            기사_검색시작하기(1)
        Else
            기사_검색시작하기(0)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds DriverListGrid from DriverSourceGrid. Mode 0 copies every row, and mode 1 keeps
    ''' rows whose name contains the trimmed search text. Each copy first sets RowCount to myidx +
    ''' 1: the first copy cuts the grid to one row and each later copy appends one. Example: 5
    ''' source rows with 2 matches give RowCount 1, then 2.
    ''' </summary>
    Public Sub 기사_검색시작하기(ByVal I_0전체1_검색 As Integer)
        Dim myidx As Integer
        Dim mystr As String = Searchstr.Trim
        Dim H1 As Integer

        If DriverSourceGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        myidx = 0
        For H1 = 0 To DriverSourceGrid.RowCount - 1
            If I_0전체1_검색 = 0 Then
                DriverListGrid.RowCount = myidx + 1
                ' Column 0 is the driver name and column 1 is 설정수, in the SELECT order of 기사읽기.
                DriverListGrid.Rows(myidx).Cells(0).Value = DriverSourceGrid.Rows(H1).Cells(0).Value.ToString
                DriverListGrid.Rows(myidx).Cells(1).Value = DriverSourceGrid.Rows(H1).Cells(1).Value.ToString
                myidx = myidx + 1
            Else
                If DriverSourceGrid.Rows(H1).Cells(0).Value.ToString.IndexOf(mystr) >= 0 Then
                    DriverListGrid.RowCount = myidx + 1
                    DriverListGrid.Rows(myidx).Cells(0).Value = DriverSourceGrid.Rows(H1).Cells(0).Value.ToString
                    DriverListGrid.Rows(myidx).Cells(1).Value = DriverSourceGrid.Rows(H1).Cells(1).Value.ToString
                    myidx = myidx + 1
                End If
            End If
        Next H1
        검색기사_컬럼조정_표시하기()

    End Sub
    ''' <summary>
    ''' Clears the selection after a rebuild so that no earlier selection is used by an add or
    ''' delete.
    ''' </summary>
    Public Sub 검색기사_컬럼조정_표시하기()
        DriverListGrid.ClearSelection()
    End Sub
    ''기사정보 읽어오기
    Public Sub 기사읽기()
        On Error Resume Next
        Dim Myidx As Integer
        Dim Str_Gosek As String = ""

        Str_Gosek &= " SELECT A.기사_성명"
        Str_Gosek &= ",(SELECT COUNT(*)"
        Str_Gosek &= " FROM lorneren_기사거부처리 B"
        Str_Gosek &= " WHERE"
        Str_Gosek &= " B.거부기사_성명=A.기사_성명"
        Str_Gosek &= " AND B.기사거부_상점명<>''"
        Str_Gosek &= " AND B.기사거부_기사소속='" & SqlEscape(Str_기사소속대리점) & "'"
        Str_Gosek &= ") AS 설정수"
        Str_Gosek &= " FROM lorneren_기사명단 A"
        Str_Gosek &= " WHERE A.기사_성명<>''"
        Str_Gosek &= " AND A.기사_소속대리점='" & SqlEscape(Str_기사소속대리점) & "'"
        Str_Gosek &= " ORDER BY A.기사_성명"
        If ServerRegistry.Database.GetDatatable(Str_Gosek, Da_원본기사자료, Dt_원본기사자료) = False Then
            MessageBox.Show("접속상태를 확인 하여 주시기 바람니다.")
            Exit Sub
        End If

        DriverSourceGrid.DataSource = Dt_원본기사자료
        Myidx = DriverSourceGrid.RowCount
        DriverListGrid.Rows.Clear()
        If Myidx < 1 Then
            Exit Sub
        Else
        End If
        기사_검색시작하기(0)
    End Sub

    Private Sub btn_기사전체보기_Click(sender As Object, e As EventArgs) Handles ShowAllDriversButton.Click
        기사_검색시작하기(0)
    End Sub

    ''' <summary>
    ''' Mirrors the driver combo: it reloads shops only for a new, non-empty agency.
    ''' </summary>
    Private Sub CMB_상점소속대리점_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ShopAgencyCombo.SelectedIndexChanged
        Str_상점소속대리점 = ShopAgencyCombo.Text
        If Str_상점소속대리점 = "" Then
            Exit Sub
        Else
            If Str_상점소속대리점 = Str_상점ID Then
                Exit Sub
            Else
                Str_상점ID = Str_상점소속대리점
                상점읽기()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads shop names from STORE whose AD_LICENSE equals the shop agency. GROUP BY lists each
    ''' name once and empty names are skipped.
    ''' </summary>
    Public Sub 상점읽기()
        On Error Resume Next
        Dim myidx As Integer
        Dim Str_Gosek As String = ""

        Str_Gosek &= " SELECT AD_NAME AS 상호명"
        Str_Gosek &= " FROM STORE"
        Str_Gosek &= " WHERE AD_LICENSE='" & SqlEscape(Str_상점소속대리점) & "'"
        Str_Gosek &= " AND AD_NAME<>''"
        Str_Gosek &= " GROUP BY AD_NAME"
        Str_Gosek &= " order by AD_NAME"
        If ServerRegistry.Database.GetDatatable(Str_Gosek, Da_원본상점자료, Dt_원본상점자료) = False Then
            MessageBox.Show("접속상태를 확인 하여 주시기 바람니다.")
            Exit Sub
        End If
        ShopSourceGrid.DataSource = Dt_원본상점자료
        myidx = ShopSourceGrid.RowCount
        ' The list is cleared before the early exit, so an agency without shops shows an empty
        ' list.
        ShopListGrid.Rows.Clear()
        If myidx < 1 Then
            Exit Sub
        Else
        End If
        상점_검색시작하기(0)
    End Sub

    Private Sub txt_상점검색_KeyUp(sender As Object, e As KeyEventArgs) Handles ShopSearchBox.KeyUp
        If ChangedText = True Then
            ChangedText = False
            Exit Sub
        End If

        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If
        Str_MyValue = ShopSearchBox.Text

        If Str_MyValue.Length > 0 Then
            상점_검색시작하기(1)
        Else
            상점_검색시작하기(0)
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as 기사_검색시작하기, with one column and the shop search text; mode 0 ignores the
    ''' text.
    ''' </summary>
    Public Sub 상점_검색시작하기(ByVal I_0전체1_검색 As Integer)
        Dim myidx As Integer
        Dim mystr As String = Str_MyValue.Trim
        Dim H1 As Integer

        If ShopSourceGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        myidx = 0
        For H1 = 0 To ShopSourceGrid.RowCount - 1
            If I_0전체1_검색 = 0 Then
                ShopListGrid.RowCount = myidx + 1
                ShopListGrid.Rows(myidx).Cells(0).Value = ShopSourceGrid.Rows(H1).Cells(0).Value.ToString
                myidx = myidx + 1
            Else
                If ShopSourceGrid.Rows(H1).Cells(0).Value.ToString.IndexOf(mystr) >= 0 Then
                    ShopListGrid.RowCount = myidx + 1
                    ShopListGrid.Rows(myidx).Cells(0).Value = ShopSourceGrid.Rows(H1).Cells(0).Value.ToString
                    myidx = myidx + 1
                End If
            End If
        Next H1
        검색상점_컬럼조정_표시하기()

    End Sub
    Public Sub 검색상점_컬럼조정_표시하기()
        ShopListGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' Shows every reject row of the current driver agency, not just one driver's.
    ''' </summary>
    Private Sub Brn_해당대리점_전체설정보기_Click(sender As Object, e As EventArgs) Handles ShowAgencySettingsButton.Click
        개인자료읽어오기_20240829(0)
    End Sub

    ''' <summary>
    ''' Mode 0 loads all rows of Str_기사소속대리점, and mode 1 narrows them to Str_기사성명. The column
    ''' indexes below follow the SELECT order: 0 관리코드, 1 기사_소속대리점, 2 거부기사_성명, 3 거부상호명, 4 거부기사소속.
    ''' </summary>
    Public Sub 개인자료읽어오기_20240829(ByVal I_0전체1개인기사 As Integer)
        On Error Resume Next
        Dim stSql As String = " SELECT 관리코드,기사_소속대리점,거부기사_성명,기사거부_상점명 AS 거부상호명,기사거부_기사소속 AS 거부기사소속,기사거부_상점소속 AS 거부상점소속,기사거부_입력자성명,기사거부_입력일"
        stSql = stSql & " FROM [lorneren_기사거부처리]"
        stSql = stSql & " WHERE 기사거부_기사소속='" & SqlEscape(Str_기사소속대리점) & "'"
        If I_0전체1개인기사 = 1 Then
            stSql = stSql & " AND 거부기사_성명='" & SqlEscape(Str_기사성명) & "'"
        Else
        End If

        stSql = stSql & ""
        If ServerRegistry.Database.GetDatatable(stSql, Da_해당기사거부자료, Dt_해당기사거부자료) = False Then
            MessageBox.Show("접속상태를 확인 하여 주시기 바랍니다.")
            Exit Sub
        Else

        End If
        RejectedShopGrid.DataSource = Dt_해당기사거부자료
        ' With no rows it stops before sizing columns, which are indexed by position.
        If RejectedShopGrid.RowCount < 1 Then
            Exit Sub
        End If
        RejectedShopGrid.Columns(0).Width = 110
        RejectedShopGrid.Columns(1).Width = 180
        RejectedShopGrid.Columns(2).Width = 100
        RejectedShopGrid.Columns(3).Width = 120

        RejectedShopGrid.Columns(4).Visible = False
        RejectedShopGrid.Columns("기사거부_입력자성명").Visible = False
        For i As Integer = 0 To RejectedShopGrid.RowCount - 1
            ' Rows for "전체" are tinted light green and the rest are set to white. This matches the
            ' rule the context menu uses for deleting such rows.
            If RejectedShopGrid.Rows(i).Cells("거부기사_성명").Value.ToString.Trim = "전체" Then
                For j As Integer = 0 To RejectedShopGrid.ColumnCount - 1
                    RejectedShopGrid.Rows(i).Cells(j).Style.BackColor = Color.FromArgb(245, 255, 245)
                Next j
            Else
                For j As Integer = 0 To RejectedShopGrid.ColumnCount - 1
                    RejectedShopGrid.Rows(i).Cells(j).Style.BackColor = Color.White
                Next j
            End If
        Next i
        RejectedShopGrid.ClearSelection()
    End Sub

    Private Sub txt_기사검색_TextChanged(sender As Object, e As EventArgs) Handles DriverSearchBox.TextChanged
    End Sub
End Class
End Namespace

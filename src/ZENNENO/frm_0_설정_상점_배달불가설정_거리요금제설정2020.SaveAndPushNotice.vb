' Manages the delivery-restriction screen for stores: it makes sure a store identity is
' registered, sizes the panels, saves checked unavailable dongs for checked stores, and calls
' 공지신규전송_배달불가 to announce the result. OnSaveClick is the main path: it reads the checks in
' GetExceptionGrid (stores), DataGridView1 (dongs to add) and GetFeeGrid (dongs to skip), writes
' rows through ServerRegistry.Server01, then notifies per store and redraws RegionGrid.
' 배달불가_PUSH및_공지전송 has two modes chosen by its integer argument: 1 for one store just saved, 0 for
' every store listed in RateGrid. The panel width follows the shared _isSurchargeDirty flag, which
' the toggle button flips before 상점개별설정_검사_화면조정 re-applies it. Every SQL string is built by
' concatenation, with SqlText escaping each value.
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports CefSharp
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by 배달불가동_설정_시작 just before the loaders run.
    ''' </summary>
    Dim Bln_Proc_Strat As Boolean

    ''' <summary>
    ''' Entry point: recovers the store identity if needed, then loads dongs, groups and stores
    ''' before fitting the layout.
    ''' </summary>
    Public Sub 배달불가동_설정_시작()
        ' Or evaluates both sides; if either value is empty, the identity is rebuilt from the
        ' login list.
        If GlobalState.My_Store_Code = "" Or GlobalState.My_UnityID = "" Then
            Dim StrLoginCode As String = Trim(GlobalState.My_StoreCode_Login_List)
            Dim strCode As String = ""
            Dim My_ID As String = ""
            Dim My_Code As String = ""

            Dim Str_Temp() As String
            ' Only the first comma-separated entry is used; for an empty list Split still returns
            ' one empty element, so index 0 exists.
            Str_Temp = StrLoginCode.Split(",")

            strCode = Str_Temp(0)
            RecordLoader.ParseResponseFields(My_ID, My_Code, strCode, 0)
            GlobalState.My_UnityID = My_ID
            GlobalState.My_Store_Code = My_Code
            ' Upsert keyed on baemin_id: a new id is inserted, an existing one gets its store_code
            ' and db_name updated, so one row per id is kept.
            GlobalState.SstrSql = "DECLARE @baemin_id VARCHAR(50), @store_code VARCHAR(50), @db_name VARCHAR(50) "
            GlobalState.SstrSql = GlobalState.SstrSql & " SET @baemin_id = '" & SqlText(GlobalState.My_UnityID) & "' "
            GlobalState.SstrSql = GlobalState.SstrSql & " SET @store_code = '" & SqlText(GlobalState.My_Store_Code) & "' "
            GlobalState.SstrSql = GlobalState.SstrSql & " SET @db_name = '" & SqlText(GlobalState.DatabaseName) & "' IF NOT EXISTS(SELECT baemin_id FROM tb_store_baemin_id where baemin_id = @baemin_id) INSERT INTO tb_store_baemin_id (baemin_id, store_code, db_name) Values(@baemin_id, @store_code, @db_name) ELSE UPDATE tb_store_baemin_id Set store_code = @store_code, db_name = @db_name where baemin_id = @baemin_id"
            ' A return of -1 is treated as failure; only a message is shown and loading continues.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SstrSql) = -1 Then
                MsgBox("상점 정보 저장 중 오류가 발생했습니다.", MsgBoxStyle.Critical)
            Else
            End If
        End If

        Bln_Proc_Strat = True
        배달가능동_읽어오기()
        상점그룹읽기()
        대리점_상점읽기()
        ' Lets the grids filled above repaint before the layout is adjusted.
        Application.DoEvents()
        _isGpsChanged = True
        상점개별설정_검사_화면조정()

    End Sub

    ''' <summary>
    ''' Width is 1217 when the flag is set and 528 otherwise, applied to both the host form's
    ''' SubFormPanel and ChartPanel so they stay matched.
    ''' </summary>
    Public Sub 상점개별설정_검사_화면조정()
        If _isSurchargeDirty Then
            frm_0_0대리점관리자용.SubFormPanel.Width = 1217
            ChartPanel.Width = 1217
            _isSurchargeDirty = True
        Else
            frm_0_0대리점관리자용.SubFormPanel.Width = 528
            ChartPanel.Width = 528
            _isSurchargeDirty = False
        End If
    End Sub

    ''' <summary>
    ''' Forces the narrow width without touching the flag: with the flag True, this click gives 528,
    ''' and the next toggle sets the flag False, so it stays 528.
    ''' </summary>
    Private Sub OnNarrowLayoutClick(sender As Object, e As EventArgs) Handles ResetButton2.Click
        frm_0_0대리점관리자용.SubFormPanel.Width = 528
        ChartPanel.Width = 528
    End Sub

    Private Sub OnWidthToggleClick(sender As Object, e As EventArgs) Handles CloseFormButton.Click
        If _isSurchargeDirty Then
            _isSurchargeDirty = False
        Else
            _isSurchargeDirty = True
        End If

        상점개별설정_검사_화면조정()

    End Sub

    ''' <summary>
    ''' Despite the comment, bln_CheckAll becomes True as soon as any single row is checked, not
    ''' only when all are.
    ''' </summary>
    Public Sub 설정_갯수_확인하기() 'chk 전체선택상태확인
        Dim i As Integer
        GlobalState.bln_CheckAll = False
        For i = 0 To GetFeeGrid.RowCount - 1 '선택
            If GetFeeGrid.Rows(i).Cells(0).Value = True Then
                GlobalState.bln_CheckAll = True
                Exit For
            End If
        Next
        If GlobalState.bln_CheckAll Then frm_0_0대리점관리자용.CheckBox1.Image = frm_버턴모음.Pic_CheckAll_T.Image Else frm_0_0대리점관리자용.CheckBox1.Image = frm_버턴모음.Pic_CheckAll_F.Image
    End Sub

    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles AddButton.Click
        Dim i, j, k As Integer
        Dim SSQL, SCNT As String
        Dim sstrDate As String
        Dim Query_Select As String
        Dim S_DongName As String
        Dim bln_Found, bln_Inserted As Boolean
        ' Needs at least one checked store in GetExceptionGrid; the wait cursor is reset on each
        ' early exit.
        If GetExceptionGrid.RowCount <= 0 Then Exit Sub
        Dim bln As Boolean = False
        Me.Cursor = Cursors.WaitCursor '<Waitcursor>
        For i = 0 To GetExceptionGrid.RowCount - 1 '선택
            If GetExceptionGrid.Rows(i).Cells(0).Value = True Then
                bln = True
                Exit For
            End If
        Next
        If bln = False Then
            Me.Cursor = Cursors.Default '<Waitcursor>
            MsgBox("선택된 상점이 없습니다. 체크하신후 다시 시도해 주세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim bln_2 As Boolean = False
        ' Scans every row; any checked dong sets bln_2.
        For i = 0 To DataGridView1.RowCount - 1 '선택
            If DataGridView1.Rows(i).Cells(0).Value = True Then bln_2 = True
        Next
        If bln_2 = False Then
            ' Answering Yes continues with no dongs checked, so only the option flag update runs
            ' and nothing is inserted.
            Dim bres As Boolean = MsgBox("선택된 불가동이 없습니다." & vbCrLf & vbCrLf & "이상황에서 배달제한지역을 저장하면, " & vbCrLf & "해당상점의 배달제한지역은 '전체지역'으로 변경됩니다. " & vbCrLf & vbCrLf & "지역해제후 저장을 진행하시겠습니까" & vbCrLf & vbCrLf & "[Yes]이대로 전체지역으로 해제   [No] 취소하고 다시 불가동선택", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If bres Then
            Else
                Me.Cursor = Cursors.Default '<Waitcursor>
                Exit Sub
            End If
        End If
        SCNT = ""

        For i = 0 To GetExceptionGrid.RowCount - 1 '선택
            If GetExceptionGrid.Rows(i).Cells(0).Value = True Then
                SCNT = GetExceptionGrid.Rows(i).Cells(1).Value.ToString
                SSQL = ""
                ' Taken once per store, so the option update and all of that store's inserts share
                ' the same timestamp.
                sstrDate = Format(Now, "yyyy-MM-dd HH:mm:ss")
                ' Marks yogiyo_disabled_areas as 'T' for this database and store pair.
                SSQL = "Update tb_store_baemin_option SET "    '배달불가지역
                SSQL &= " yogiyo_disabled_areas = 'T',"
                SSQL &= " last_update_id ='" & SqlText(GlobalState.My_Login_ID) & "', last_update_name ='" & SqlText(GlobalState.My_Login_Name) & "', last_update_time ='" & sstrDate & "'"
                SSQL = SSQL & " where db_name = '" & SqlText(GlobalState.DatabaseName) & "' AND store_code ='" & SqlText(SCNT) & "'"
                If Not ServerRegistry.Server01.ExecuteSQL(SSQL) = -1 Then
                Else
                    MsgBox("배달제한지역 초기화 중 오류가 발생했습니다.", MsgBoxStyle.Critical)
                End If

                ' Leaves mid-loop when RegionGrid is empty: later stores are not processed and the
                ' grid refresh and final message are skipped.
                If RegionGrid.RowCount <= 0 Then
                    Me.Cursor = Cursors.Default '<Waitcursor>
                    Exit Sub
                End If

                bln_Inserted = False
                For j = 0 To DataGridView1.RowCount - 1
                    Query_Select = ""
                    bln_Found = False
                    If DataGridView1.Rows(j).Cells(0).Value = True Then
                        S_DongName = DataGridView1.Rows(j).Cells(1).Value.ToString.Trim
                        ' A dong is skipped when a checked GetFeeGrid row has the same trimmed
                        ' name: with A and B checked here and A checked there, only B is inserted.
                        For k = 0 To GetFeeGrid.RowCount - 1
                            If GetFeeGrid.Rows(k).Cells(0).Value = True And GetFeeGrid.Rows(k).Cells(1).Value.ToString.Trim = S_DongName Then
                                bln_Found = True
                                Exit For
                            End If
                        Next
                        If bln_Found Then
                        Else
                            Query_Select = "INSERT INTO tb_store_disabled_dong "
                            Query_Select &= "(db_name, store_code, dong_name, use_yn, "
                            Query_Select &= "last_update_id, last_update_name, last_update_time) VALUES ("
                            Query_Select = Query_Select & "'" & SqlText(GlobalState.DatabaseName) & "',"
                            Query_Select = Query_Select & "'" & SqlText(SCNT) & "',"
                            Query_Select = Query_Select & "'" & SqlText(DataGridView1.Rows(j).Cells(1).Value.ToString.Trim) & "',"
                            Query_Select &= "'Y',"
                            Query_Select &= "'" & SqlText(GlobalState.My_Login_ID) & "','" & SqlText(GlobalState.My_Login_Name) & "','" & sstrDate & "'"
                            Query_Select &= ")"
                            Query_Select &= ";"
                            ' A store with new areas gets one notice after all of its inserts.
                            If Not ServerRegistry.Server01.ExecuteSQL(Query_Select) = -1 Then
                            Else
                                ' On failure the full SQL text is shown.
                                MsgBox(Query_Select)
                            End If

                            bln_Inserted = True
                        End If
                    End If
                Next
                ' Mode 1 reads the dong list from DataGridView1 again, not from the inserted rows.
                If bln_Inserted Then 배달불가_PUSH및_공지전송(SCNT, 1)
            End If
        Next

        For i = 0 To GetExceptionGrid.RowCount - 1 '선택 클리어.
            GetExceptionGrid.Rows(i).Cells(0).Value = False
        Next
        GetExceptionGrid.ClearSelection()
        ' Both grids are resized to DetailGrid's row count, then RegionGrid is refilled row by row
        ' from GetFeeGrid, which must not have more rows than DetailGrid.
        GetDistanceGrid.RowCount = DetailGrid.RowCount
        RegionGrid.RowCount = DetailGrid.RowCount

        For i = 0 To GetFeeGrid.RowCount - 1 '선택
            RegionGrid.Rows(i).Cells(0).Value = GetFeeGrid.Rows(i).Cells(0).Value
            RegionGrid.Rows(i).Cells(1).Value = GetFeeGrid.Rows(i).Cells(1).Value.ToString
        Next
        ' Checked rows are painted yellow across every column, unchecked rows white.
        For i = 0 To RegionGrid.RowCount - 1 '선택
            If RegionGrid.Rows(i).Cells(0).Value = True Then
                For j = 0 To RegionGrid.ColumnCount - 1
                    RegionGrid.Rows(i).Cells(j).Style.BackColor = Color.Yellow
                Next
            Else
                For j = 0 To RegionGrid.ColumnCount - 1
                    RegionGrid.Rows(i).Cells(j).Style.BackColor = Color.White
                Next
            End If
        Next
        배달불가_설정PUSH()
        RegionGrid.ClearSelection()

        Call 해당상점_추가_배달불가지역설정여부표시()

        ' The filter text is cleared before the dong selection is redrawn.
        ValueTextBox.Text = ""
        _gpsDisplayFilter = ""

        Call 상점_배달가능동_선택_표시하기()

        Me.Cursor = Cursors.Default '<Waitcursor>
        MsgBox("해당 상점에 배달제한지역을 저장했습니다. 즉시 반영 됩니다.", MsgBoxStyle.Critical)
    End Sub

    Private Sub OnConfirmSaveClick(sender As Object, e As EventArgs) Handles ResetButton.Click

        ' Yes proceeds; No leaves with nothing saved.
        If MsgBox("현재 진행사항을 무시하고 종료하시겠습니까.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If
        배달불가동_변경_저장하기()
        배달가능동_읽어오기()
        배달불가_PUSH및_공지전송(GlobalState.DatabaseName, 0)
        MsgBox("모든 배달불가동 변경 작업을 완료하였습니다.", MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Mode 1 announces the checked dongs in DataGridView1 for S_대상상점; mode 0 queries and announces
    ''' each RateGrid store in turn.
    ''' </summary>
    Public Sub 배달불가_PUSH및_공지전송(S_대상상점 As String, I_종류0대1상점 As Integer)

        Dim i_imsi As Integer
        If I_종류0대1상점 = 1 Then
            If DataGridView1.RowCount > 0 Then
                Dim S_DongNames As String = ""
                For i_imsi = 0 To DataGridView1.RowCount - 1 '선택
                    ' Each name gets a leading comma: checked A and B give ",A,B", which becomes
                    ' "[,A,B]".
                    If DataGridView1.Rows(i_imsi).Cells(0).Value = True Then S_DongNames = S_DongNames & "," & DataGridView1.Rows(i_imsi).Cells(1).Value.ToString.Trim
                Next
                S_DongNames = S_DongNames.Trim
                If S_DongNames = "" Then
                    ' Here the empty text has no brackets, while mode 0 sends "[없음]".
                    S_DongNames = "없음"
                Else
                    S_DongNames = "[" & S_DongNames & "]"
                End If

                공지신규전송_배달불가(S_대상상점, S_DongNames)
                ' Server time of the notice is recorded and passed to ExportCurrentItem.
                _lastPushTime = ServerRegistry.Server01.GetSqlDateTime
                RecordLoader.ExportCurrentItem(_lastPushTime)

            End If
        Else
            Dim S_DongNames As String = ""
            Dim S_CodeS As String
            Dim SSQL As String
            ' Column 0 of each RateGrid row holds the store code passed to the procedure.
            For i_imsi = 0 To RateGrid.RowCount - 1
                S_CodeS = RateGrid.Rows(i_imsi).Cells(0).Value.ToString.Trim
                SSQL = ""
                SSQL = "EXEC dbo.P_Fn_View_배달제한지역 "
                SSQL = SSQL & "'" & SqlText(GlobalState.DatabaseName) & "','" & SqlText(S_CodeS) & "'"
                SSQL &= ";"
                ' The procedure result replaces _dealerStoreTable and is shown in HistoryGrid;
                ' dong names are then read back from its first column.
                If Not ServerRegistry.Server01.GetDatatable(SSQL, _adapterSurchargeSource, _dealerStoreTable) Then
                End If
                HistoryGrid.DataSource = _dealerStoreTable
                S_DongNames = ""
                If HistoryGrid.RowCount > 0 Then
                    Dim S_DongName As String
                    Dim i As Integer
                    For i = 0 To HistoryGrid.RowCount - 1
                        S_DongName = HistoryGrid.Rows(i).Cells(0).Value.ToString
                        Dim j As Integer
                        ' Only returned dongs that match a checked GetDistanceGrid row are kept,
                        ' stopping at the first match.
                        For j = 0 To GetDistanceGrid.RowCount - 1
                            If GetDistanceGrid.Rows(j).Cells(0).Value = True Then
                                If S_DongName = GetDistanceGrid.Rows(j).Cells(1).Value.ToString.Trim Then
                                    S_DongNames = S_DongNames & "," & S_DongName
                                    Exit For
                                End If
                            End If
                        Next
                    Next
                Else
                End If
                If S_DongNames <> "" Then
                    S_DongNames = "[" & S_DongNames & "]"
                Else
                    S_DongNames = "[없음]"
                End If

                공지신규전송_배달불가(S_CodeS, S_DongNames)
                ' Overwritten per store, so the export after the loop uses the last notice's time.
                _lastPushTime = ServerRegistry.Server01.GetSqlDateTime
            Next
            RecordLoader.ExportCurrentItem(_lastPushTime)
        End If


    End Sub

    ''' <summary>
    ''' Concatenating with an empty string turns Nothing into an empty string; doubling apostrophes
    ''' lets the value sit inside a single-quoted SQL literal, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return Replace(CStr("" & value), "'", "''")
    End Function
End Class
End Namespace

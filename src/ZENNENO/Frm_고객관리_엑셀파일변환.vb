' Loads a spreadsheet into the dbg_변환자료 grid cell by cell, then walks the grid rows and inserts
' each one as a customer record. Reading goes through ScriptTools.Helpers: open the workbook, get
' its used size, read each cell, then close. Saving takes the phone from column 0, the 동이름 from
' column 2 and the 번지 from column 3, and fills the form-level fields with a formatted phone,
' coordinates and lookup results; 자료저장하기 then builds an INSERT from those fields. Because the row
' loop and its helpers share these fields, each row resets them before the helpers run. The 동이름
' split matches against CMB_동이름, which only 동이름받기 fills.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Office.Interop
Imports App.Configuration
Imports AppGlobals
Imports ContentLookup
Imports DataAccess2
Imports My

Namespace ZENNENO
Public Class Frm_고객관리_엑셀파일변환
    ''' <summary>
    ''' Per-row values written by the save loop and its helpers; 자료저장하기 reads them all when building
    ''' the INSERT.
    ''' </summary>
    Dim 고객전화번호 As String = ""
    Dim 고객전화번호2 As String = ""
    Dim 고객주소 As String = ""
    Dim 주소위도 As String = ""
    Dim 주소경도 As String = ""
    Dim 진행번호 As String = ""
    Dim 동이름 As String = ""
    Dim 고객상세주소 As String = ""
    Dim 고객주소번지 As String = ""

    ''' <summary>
    ''' After the grid is loaded, refills the three column-picker combos with the text of grid row
    ''' 0, one entry per column; with one row or none they stay empty.
    ''' </summary>
    Public Sub openFile자료읽기(ByVal S_filename As String)
        '그리드에 자료 읽기
        ExcelD_Open(S_filename, Me.dbg_변환자료)

        Cmb_전화번호라인1.Items.Clear()
        Cmb_전화번호라인2.Items.Clear()
        Cmb_주소라인1.Items.Clear()

        Dim v_문자 As String
        If Me.dbg_변환자료.RowCount > 1 Then
            For 열번호 = 0 To Me.dbg_변환자료.Columns.Count - 1
                v_문자 = Me.dbg_변환자료.Rows(0).Cells(열번호).Value.ToString
                Cmb_전화번호라인1.Items.Add(v_문자)

                Cmb_전화번호라인2.Items.Add(v_문자)

                Cmb_주소라인1.Items.Add(v_문자)
            Next
        End If


    End Sub


    ''' <summary>
    ''' Sizes the grid to the sheet's used rows and columns and copies each cell. Excel rows and
    ''' columns are 1-based, so cell (I, J) lands in grid row I-1, column J-1.
    ''' </summary>
    Private Sub ExcelD_Open(ByVal e_파일위치 As String, ByVal g_data As DataGridView)
        '대상파일 (e_파일위치)을 읽어서 그리드(g_data)에 결과를 보여주기
        Dim I As Integer
        Dim J As Integer
        ' If the workbook cannot be opened, the grid is left as it was.
        If Not ScriptTools.Helpers.OpenWorkbook(e_파일위치) Then
            MsgBox(e_파일위치 & " 파일이 없습니다.")
            Exit Sub
        End If

        ' Detaches any bound source and old rows before the grid is resized to the sheet.
        g_data.DataSource = Nothing
        g_data.RowCount = 1


        Dim v_행토탈 As Integer
        Dim v_열토탈 As Integer
        ScriptTools.Helpers.GetUsedDimensions(v_행토탈, v_열토탈)


        g_data.RowCount = v_행토탈
        g_data.ColumnCount = v_열토탈
        ' DoEvents inside the loop lets the form process clicks, so both buttons stay disabled
        ' during the copy, and Finally re-enables them even if a read throws.
        btn_파일선택.Enabled = False
        btn_저장하기.Enabled = False
        Try
            For I = 1 To v_행토탈
                ' The title bar shows the current row number as progress.
                Me.Text = CStr(I)

                Application.DoEvents()
                For J = 1 To v_열토탈

                    g_data.Rows(I - 1).Cells(J - 1).Value = ScriptTools.Helpers.ReadCell(I, J)
                Next
            Next
        Finally
            btn_파일선택.Enabled = True
            btn_저장하기.Enabled = True
        End Try
        ScriptTools.Helpers.CloseExcel()
        ScriptTools.Helpers.KillNamedProcesses()

    End Sub


    Private Sub btn_파일선택_Click(sender As Object, e As EventArgs) Handles btn_파일선택.Click

        ' The stream is opened only to check that the chosen file can be read and is closed at
        ' once; only the path goes on to openFile자료읽기.
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath

        openFileDialog1.Filter = "엑셀 파일(*.xls;*.xlsx;*.csv;*.txt)|*.xls;*.xlsx;*.csv;*.txt|모든파일(*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects the all-files filter.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    myStream.Close()

                    Dim v_filename As String
                    v_filename = openFileDialog1.FileName

                    ' Because the load runs inside this Try, errors from reading the workbook are
                    ' also reported by the Catch below.
                    Call openFile자료읽기(v_filename)
                End If
            Catch Ex As Exception
                MessageBox.Show("Can not read file from disk. Original error: " & Ex.Message)
            Finally
                ' 스트림 닫기
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

    End Sub


    Private Sub btn_저장하기_Click(sender As Object, e As EventArgs) Handles btn_저장하기.Click
        Dim 첫로우 As Integer = 0

        ' When checked, row 0 (the header shown in the combos) is not saved.
        If Me.chk_첫줄제외.Checked = True Then
            첫로우 = 1
        Else
            첫로우 = 0
        End If

        Dim 행번호 As Integer
        Dim 주소유형 As Integer

        Dim 전화번호1tx As String
        Dim 전화번호2tx As String
        Dim v_번지 As String
        Dim v문자列조합 As String

        For 행번호 = 첫로우 To Me.dbg_변환자료.RowCount - 1
            전화번호2tx = ""

            '전화번호 한곳 추출
            전화번호1tx = Me.dbg_변환자료.Rows(행번호).Cells(0).Value.ToString.Trim

            동이름 = Me.dbg_변환자료.Rows(행번호).Cells(2).Value.ToString.Trim
            ' The 동이름 column text also serves as the whole address used for coordinates and stored
            ' as 고객_주소.
            v문자列조합 = 동이름
            고객주소 = v문자列조합

            v_번지 = Me.dbg_변환자료.Rows(행번호).Cells(3).Value.ToString.Trim
            고객주소번지 = Me.dbg_변환자료.Rows(행번호).Cells(3).Value.ToString.Trim

            고객_직접입력_전화번호_정리하기(전화번호1tx)
            고객전화번호 = 전화번호1tx

            고객_직접입력_전화번호_정리하기(전화번호2tx)
            고객전화번호2 = 전화번호2tx

            주소경도 = ""
            주소위도 = ""
            진행번호 = ""
            고객상세주소 = ""

            Me.Text = CStr(행번호)

            주소유형 = 0
            ' 주소유형 records how the row matched: 0 skips it, 1 means column 2 held a 동이름, 2 means a
            ' 동이름 was found through the lookup.
            Dim 주소 As String = ""
            주소 = v문자列조합

            '동이름 받아오기
            If 동이름 = "" Then
                '주소앞에 읍/면 있나 확인하기
                Dim v_짜른자료 As String = ""

                ' Runs only when column 2 is empty. On success, v_짜른자료 is split against CMB_동이름,
                ' and the row counts only if a 동이름 is found.
                If ContentFetcher.TryLookupByMode(주소, ContentFetcher.LookupMode.Msg닫기, 진행번호, v_짜른자료) = True Then  ' 문자열 찾기

                    Call 동이름_주소_번지구분하기(v_짜른자료)

                    ' After a match, 진행번호 is overwritten with the address text.
                    If 동이름 <> "" Then
                        주소유형 = 2
                        진행번호 = v문자列조합
                        주소로_GPS좌표_구하기(주소)
                    End If
                End If
            Else
                '주소에서 GPS좌표 구하기
                주소로_GPS좌표_구하기(주소)
                주소유형 = 1

                Dim v_짜른자료 As String = ""

                ' Here the lookup result does not decide whether the row is saved; every row with
                ' a non-empty column 2 reaches 자료저장하기.
                If ContentFetcher.TryLookupByMode(주소, ContentFetcher.LookupMode.Msg닫기, 진행번호, v_짜른자료) = True Then  ' 문자열 찾기

                End If
            End If

            ' Rows matched by neither branch are not saved.
            If 주소유형 = 0 Then
                Continue For
            End If

            자료저장하기()
        Next

        MsgBox("구글 데이터 요청 과다에 따라 일부 처리 안되는 고객들이 있을 수 있으므로 확인하세요.", vbCritical)
        ' The grid is emptied before the form closes.
        Me.dbg_변환자료.RowCount = 0
        Me.Close()

    End Sub

    ''' <summary>
    ''' Strips hyphens and prefixes 0 to numbers over 7 digits that lack one, then re-inserts
    ''' hyphens by length. For example, 1012345678 becomes 01012345678 and then 010-1234-5678, and
    ''' 0212345678 (10 digits, starting 02) becomes 02-1234-5678. Other lengths are left without
    ''' hyphens.
    ''' </summary>
    Sub 고객_직접입력_전화번호_정리하기(ByRef S입력전화번호 As String)

        S입력전화번호 = Trim(Replace(S입력전화번호, "-", ""))
        If Len(S입력전화번호) > 7 And Mid(S입력전화번호, 1, 1) <> "0" Then
            S입력전화번호 = "0" & S입력전화번호
        End If

        Select Case Len(S입력전화번호)
            ' For 9 digits the split is 2-3-4, for example 021234567 becomes 02-123-4567.
            Case 9
                S입력전화번호 = Mid(S입력전화번호, 1, 2) & "-" & Mid(S입력전화번호, 3, 3) & "-" & Mid(S입력전화번호, 6, 4)
            Case 10
                If Mid(S입력전화번호, 1, 2) = "02" Then
                    S입력전화번호 = Mid(S입력전화번호, 1, 2) & "-" & Mid(S입력전화번호, 3, 4) & "-" & Mid(S입력전화번호, 7, 4)
                Else
                    S입력전화번호 = Mid(S입력전화번호, 1, 3) & "-" & Mid(S입력전화번호, 4, 3) & "-" & Mid(S입력전화번호, 7, 4)
                End If
            Case 11
                S입력전화번호 = Mid(S입력전화번호, 1, 3) & "-" & Mid(S입력전화번호, 4, 4) & "-" & Mid(S입력전화번호, 8, 4)
        End Select
    End Sub

    ''' <summary>
    ''' Rows with neither phone are skipped. Single quotes in each value are doubled so the value
    ''' stays inside its SQL literal, and a return of -1 shows the full statement.
    ''' </summary>
    Sub 자료저장하기()
        If Me.고객전화번호.Trim = "" And Me.고객전화번호2.Trim = "" Then
            Exit Sub
        End If

        Dim v_insert_sql As String
        v_insert_sql = ""

        GlobalState.sql_str = ""

        v_insert_sql = "엑셀파일변환"
        ' Column order matches the value order below: 진행번호 goes to 고객_진행지정 and 고객상세주소 to 고객_기타설명.
        GlobalState.sql_str = "INSERT INTO 고객정보 (고객_구분, 입력_일자, 입력_DB, 고객_전화번호, 고객_전화번호2, 고객_주소, 고객_주소위도, 고객_주소경도, 고객_진행지정, 고객_주소동이름, 고객_주소번지, 고객_기타설명) VALUES "
        GlobalState.sql_str = GlobalState.sql_str & "('" & v_insert_sql & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & GlobalState.SlipDate & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & GlobalState.DatabaseName & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(고객전화번호, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(고객전화번호2, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(고객주소, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(주소위도, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(주소경도, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(진행번호, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(동이름, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(고객주소번지, "'", "''") & "', "
        GlobalState.sql_str = GlobalState.sql_str & "'" & Replace(고객상세주소, "'", "''") & "')"

        If ServerRegistry.Database.ExecuteSQL(GlobalState.sql_str) = -1 Then
            MsgBox(GlobalState.sql_str & " <---- 이문장 실패", vbCritical)
            Exit Sub
        End If
    End Sub

    Sub 주소로_GPS좌표_구하기(ByVal s_주소 As String)
        Dim S_위도 As String = ""
        Dim S_경도 As String = ""

        Call RecordLoader.ParseResponseFields(S_위도, S_경도, s_주소, 0)

        ' Coordinates are stored only when both parts come back non-empty; otherwise both are
        ' cleared, so a row never saves a single coordinate.
        If S_위도 <> "" And S_경도 <> "" Then
            주소위도 = CStr(ScriptTools.Helpers.ShortenAroundMarker(S_위도))
            주소경도 = CStr(ScriptTools.Helpers.ShortenAroundMarker(S_경도))
        Else
            주소위도 = ""
            주소경도 = ""
        End If

    End Sub


    ''' <summary>
    ''' Replaces CMB_동이름's items with the caller's combo items; this list is what 동이름_주소_번지구분하기
    ''' searches.
    ''' </summary>
    Public Sub 동이름받기(ByVal S_동이름 As ComboBox)
        CMB_동이름.Items.Clear()

        For I = 0 To S_동이름.Items.Count - 1
            Me.CMB_동이름.Items.Add(S_동이름.Items(I))
        Next
    End Sub

    ''' <summary>
    ''' Starts with an empty grid and empty column pickers until a file is chosen.
    ''' </summary>
    Private Sub 고객관리_엑셀파일변환_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.dbg_변환자료.RowCount = 0
        Me.Cmb_전화번호라인1.Items.Clear()
        Me.Cmb_전화번호라인2.Items.Clear()
        Me.Cmb_주소라인1.Items.Clear()

        Me.Cmb_전화번호라인1.Text = ""
        Me.Cmb_전화번호라인2.Text = ""
        Me.Cmb_주소라인1.Text = ""
    End Sub

    ''' <summary>
    ''' Takes the first CMB_동이름 entry, in list order, found anywhere in the text. 고객상세주소 becomes the
    ''' text from that position to the end, with the name removed and trimmed. For example, "서울 역삼동
    ''' 123-4" with entry "역삼동" gives "123-4". With no match, 동이름 stays empty and 고객상세주소 is
    ''' unchanged.
    ''' </summary>
    Sub 동이름_주소_번지구분하기(ByVal S_주소 As String)

        Dim V_I As Integer
        Dim v_문자 As Integer
        동이름 = ""

        For V_I = 0 To Me.CMB_동이름.Items.Count - 1
            v_문자 = InStr(S_주소, CStr(Me.CMB_동이름.Items(V_I)))
            If v_문자 > 0 Then
                동이름 = CStr(Me.CMB_동이름.Items(V_I))
                Dim v_문자1 As String = ""
                고객상세주소 = Trim(Replace(Mid(S_주소, v_문자, Len(S_주소) - v_문자 + 1), 동이름, ""))
                Exit For
            End If
        Next
    End Sub


End Class
End Namespace

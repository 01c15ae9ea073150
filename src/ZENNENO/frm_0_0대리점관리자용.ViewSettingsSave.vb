' Saves the agency view selection and, in one case, pushes it to the database and MQTT. It walks
' the customer grid, writes each checked row's code to file channel 1, and builds bracketed column
' lists and a where clause into shared fields and GlobalState for later report queries. Only when
' ReportBuilder reports one item or one failure, and the filter is 개별출력, does it go on. It then
' reloads the data grid, updates three flag columns per serial, inserts a record per row and,
' after the initial load, publishes a schedule message over MQTT.
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by GetDatatable and bound to the data grid, so the table outlives this call.
    ''' </summary>
    Private _dataTable As DataTable
    ''' <summary>
    ''' Adapter passed with _dataTable to GetDatatable.
    ''' </summary>
    Private _dataAdapter As System.Data.SqlClient.SqlDataAdapter

    Public Sub 대리점_보기설정_저장()
        Dim ix As Integer

        Dim Check_Pc As String

        ' Closing channel 1 first keeps a handle left open by an earlier call from making FileOpen
        ' fail.
        FileClose(1)
        FileOpen(1, My.Application.Info.DirectoryPath & "", OpenMode.Output, OpenAccess.Default, OpenShare.Default)

        ' Shared selection state is reset so each save rebuilds it from the grid alone.
        _selectedCodes = ""
        _branchCode2 = ""
        _selectedCount = 0

        For ix = 0 To GetCustomerGrid().RowCount - 1
            ' Column 1 holds the check state; column 0 holds the code that is written and
            ' bracketed.
            If GetCustomerGrid.Rows(ix).Cells(1).Value = True Then

                Write(1, GetCustomerGrid.Rows(ix).Cells(0).Value.ToString.Trim)
                _selectedCount = _selectedCount + 1
                Check_Pc = GetCustomerGrid.Rows(ix).Cells(0).Value.ToString.Trim

                ' Blank codes are still written and counted but add nothing to the lists.
                If (Check_Pc <> "") Then
                    ' The separator is appended only between entries, so codes P1 and P2 give
                    ' _selectedCodes ",[P1]',',[P2]".
                    If (_selectedCodes <> "") Then
                        _selectedCodes = _selectedCodes & "','"
                        _branchCode2 = _branchCode2 & "' ,'"
                    End If

                    ' Closing brackets are doubled so a code keeps to one bracketed name; A]B
                    ' becomes ",[A]]B]".
                    _selectedCodes = _selectedCodes & ",[" & Check_Pc.Replace("]", "]]") & "]"
                    _branchCode2 = _branchCode2 & " [" & Check_Pc.Replace("]", "]]") & "]=''"
                End If
            End If
        Next

        If (_selectedCodes <> "") Then

            ' 전체출력 with nothing selected besides [관리자] sets the Record_Way condition unless
            ' ItemTotal is 1.
            If (GetFilterCombo().Text = "전체출력") And (_selectedCodes.Replace(",[관리자]", "").Trim = "") Then

                If (ReportBuilder.ItemTotal = 1) Then
                Else
                    _extraCondition = "where [Record_Way]='" & GlobalState.RecordWay & "'"
                End If

            ElseIf (GetFilterCombo().Text = "개별출력") Then
                _extraCondition = "where ( Operation_Mode ='실행中' OR Operation_Mode ='대기中' ) AND " & _selectedCodes & "" & _selectedCodes & ""
                GlobalState.GroupByClause = "" & _selectedCodes & ""
            Else
                ' Any other filter text is used as a Record_Way value, with its quotes doubled.
                _extraCondition = "where [Record_Way]='" & GetFilterCombo().Text.Replace("'", "''") & "" & GetFilterCombo().Text.Replace("'", "''") & "'"
                GlobalState.GroupByClause = "" & GetFilterCombo().Text.Replace("'", "''") & ""
            End If
            ' Set in every branch whenever at least one non-blank code was checked.
            GlobalState.SelectedColumns = _selectedCodes
        Else
        End If

        ' Unless ItemTotal or FailedCount equals 1, the method stops here after only writing the
        ' file.
        If ReportBuilder.ItemTotal = 1 Or ReportBuilder.FailedCount = 1 Then
        Else
            FileClose(1)
            Exit Sub
        End If

        If (GetCustomerGrid.RowCount > 0) Then

            If (GetFilterCombo().Text = "개별출력") Then

                ' From here on, a failing statement is skipped rather than raised, so the loop
                ' keeps going past a bad row.
                On Error Resume Next

                Dim Record_Str As String
                Record_Str = ""
                Record_Str = "select "

                Record_Str = Record_Str & " from " & GlobalState.RecordWay & ""

                ' If loading fails, the user is told, the file is closed, and no updates run.
                If Not ServerRegistry.Server01.GetDatatable(Record_Str, _dataAdapter, _dataTable) Then
                    MessageBox.Show("68 ★자료受信 過程에서 問題가 生緣습니다.")
                    FileClose(1)
                    Exit Sub
                End If

                GetDataGrid1().DataSource() = _dataTable

                Dim intRow As Integer
                intRow = GetCustomerGrid.RowCount
                If intRow < 1 Then
                    Exit Sub
                End If
                Dim Cell_Serial As String

                Dim idx As Integer
                Dim Run_Count As Integer
                Cell_Serial = ""
                Run_Count = 0

                For idx = 0 To intRow - 1

                    Dim v_000 As Integer
                    Dim v_001n As Integer
                    Dim v_002 As Integer

                    v_000 = 0
                    v_001n = 0
                    v_002 = 0
                    Cell_Serial = ""

                    Cell_Serial = GetCustomerGrid.Rows(idx).Cells("").Value.ToString.Trim

                    ' A row with a blank serial skips the update but still reaches the insert
                    ' below, with zero flags.
                    If Cell_Serial = "" Then
                    Else

                        ' Each flag is 0 when its cell is False and 1 otherwise.
                        If (GetCustomerGrid.Rows(idx).Cells("").Value = False) Then
                            v_001n = 0
                        Else
                            v_001n = 1
                        End If

                        If (GetCustomerGrid.Rows(idx).Cells("").Value = False) Then
                            v_000 = 0
                        Else
                            v_000 = 1
                        End If

                        If (GetCustomerGrid.Rows(idx).Cells("").Value = False) Then
                            v_002 = 0
                        Else
                            v_002 = 1
                        End If

                        Record_Str = ""
                        Record_Str = Record_Str & "update "
                        Record_Str = Record_Str & " set "
                        Record_Str = Record_Str & " [000]=" & v_000 & ""
                        Record_Str = Record_Str & ",[001]=" & v_001n & ""
                        Record_Str = Record_Str & ",[002]=" & v_002 & ""
                        Record_Str = Record_Str & " where Serial_Number = '" & Cell_Serial.Replace("'", "''") & "' "

                        ' ExecuteSQL returning -1 is treated as failure.
                        If Not ServerRegistry.Server01.ExecuteSQL(Record_Str) = -1 Then
                        Else
                            MsgBox("", MsgBoxStyle.Critical)
                        End If

                    End If

                    Dim MakeRecord As String
                    Dim SQL_Insert_Time As String

                    ' The timestamp comes from the server, not the local clock.
                    SQL_Insert_Time = ServerRegistry.Server01.GetSqlDateTime

                    MakeRecord = ""
                    MakeRecord = " Insert into "
                    MakeRecord = MakeRecord & "([Serial_Number],[입력일시],[Record_Way])"
                    MakeRecord = MakeRecord & " values(" & SQL_Insert_Time & ""
                    MakeRecord = MakeRecord & ""
                    MakeRecord = MakeRecord & "','" & Cell_Serial.Replace("'", "''") & ""
                    ' The flags are joined as digits; 1, 0, 1 gives "101".
                    MakeRecord = MakeRecord & "" & v_000 & v_001n & v_002 & ""
                    MakeRecord = MakeRecord & "','" & GlobalState.SendTab & "')"
                    MakeRecord = MakeRecord & "" & GlobalState.CurrentUser & ""
                    MakeRecord = MakeRecord & ""

                    If Not ServerRegistry.Server01.ExecuteSQL(MakeRecord) = -1 Then
                    Else
                        MsgBox("80 ★ DB 保存 過程 오류, 設定이 無效化 됩니다.", MsgBoxStyle.Critical)
                    End If

                    ' Runs only after the initial load flag is set and the serial is non-blank.
                    ' Record_Str still holds this row's update text, a serial filter is appended,
                    ' and GetOneValue's result becomes the schedule id.
                    If (_initialLoadDone = True) And (Cell_Serial <> "") Then

                        Record_Str = Record_Str & " and Serial_Number = '" & Cell_Serial.Replace("'", "''") & "' "
                        Dim Sche As String
                        Sche = ServerRegistry.Server01.GetOneValue(Record_Str)

                        Dim rxx As Integer
                        rxx = 0

                        ' Checks, sleeps one second and counts until rxx passes 5, so it blocks
                        ' the calling thread for up to six seconds. Publish follows whether or not
                        ' a connection came up.
                        Do

                            If MqttService.IsConnected() = True Then
                                Exit Do
                            End If

                            Threading.Thread.Sleep(1000)

                            rxx = rxx + 1
                        Loop Until rxx > 5

                        Dim Date_Time As String
                        Dim topic As String
                        Dim message As String

                        Date_Time = Format(Now, "")

                        ' A schedule id of 12 gives the topic NDSS/Sche/Set/12.
                        topic = "NDSS/Sche/Set/" & Sche
                        message = "" & Sche & "," & Date_Time & ""

                        MqttService.Publish(topic, message)

                    End If

                Next

            End If
        End If

        FileClose(1)
        ' Clearing the flag means later calls publish nothing until it is set true again.
        _initialLoadDone = False
    End Sub
End Class
End Namespace

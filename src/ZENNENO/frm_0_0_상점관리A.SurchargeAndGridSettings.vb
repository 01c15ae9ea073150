' Loads and saves store and branch settings through Server01 SQL calls. Surcharge settings from
' Tbl_mst_DaeriSet_Day_Add are turned into CommissionState values, delivery-hour limits from
' tbl_co_Jisa_Bae_time go into form fields, and single-column updates are written to Tbl_co_Jisa.
' The notice routine polls f_b지사마지막공지확인 and then publishes an insert statement over MQTT. Grid
' column widths are read from an ini file into _columnWidths and applied to GetStoreGrid. They are
' saved again on each resize, but only once the loader has set _gridSizeLoaded.
Imports System.Data.SqlClient
Imports App.Configuration
Imports AppGlobals
Imports AppSession
Imports DataAccess2
Imports DealerPanelImages
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

#Region "qci171121 변수들"

    ''' <summary>
    ''' Filled by 상점_대리점설정_배달시간_읽어오기_2017 and reset to 0 before each read, so a missing row leaves
    ''' 0.
    ''' </summary>
    Private q_대리점설정_배달시간_최대_평일 As Integer
    Private q_대리점설정_배달시간_최대_토요일 As Integer
#End Region

    Private Sub OnStoreFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub 공지확인하기()

        ' Errors are skipped silently here, so the message box appears only when ExecuteSQL
        ' returns -1.
        On Error Resume Next
        Dim s최근날짜 As String
        Dim n_SQL As Object
        s최근날짜 = Server01.GetSqlDateTime2()

        n_SQL = ""
        n_SQL = n_SQL & " Insert Into "
        n_SQL = n_SQL & "           (c_yogicheck3) "
        n_SQL = n_SQL & "     Values ('" & s최근날짜 & "') "
        n_SQL = n_SQL & " "
        n_SQL = n_SQL & " " & _elapsedTicks & " "

        If Server01.ExecuteSQL(n_SQL) = -1 Then
            MsgBox("Log 작성중 문제 발생!", MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub


    Public Sub 공유설정초기화()

        g_Sql = ""
        ' Clears c_daeri_gongyu_gubun on the row whose c_jisamyung matches StoreCode. Single
        ' quotes are doubled so the value stays inside the SQL literal.
        g_Sql = "update Tbl_co_Jisa " & vbCrLf & "Set c_daeri_gongyu_gubun = 0 "
        g_Sql = g_Sql & vbCrLf & "Where c_jisamyung = '" & Replace(StoreCode, "'", "''") & "' "

        If Server01.ExecuteSQL(g_Sql) = -1 Then
            MsgBox("업데이트 문제 발생!", MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    Private Sub OnStoreSettingsEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ApplySharedSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The flag is set before ShowMainForm runs, so code that reads it during that call sees
        ' True.
        m_b동기화실행여부 = True
        RecordLoader.ShowMainForm()
    End Sub

    Public Sub 대리점환경설정저장()

        ImageSwitcher.WriteDataFiles()
    End Sub
    Public Sub 상점메세지Push2019XX(ByVal s현재시간 As String)

        Dim Reader As SqlDataReader = Nothing
        Dim Con As New SqlConnection
        On Error Resume Next
        ' Str puts a leading space before non-negative numbers and Trim removes it. For example,
        ' 12 becomes " 12" and then "12", which is used in the topic and the payload.
        Dim s지사명 As String = Trim(Str(g_i지점ID))
        Dim icnt As Integer = 0
        ' Each failed check adds 1 to icnt and the loop exits once icnt passes 5. That means at
        ' most six checks and six one-second sleeps. Publishing happens whether or not a check
        ' succeeded.
        Do
            If f_b지사마지막공지확인() = True Then Exit Do
            System.Threading.Thread.Sleep(1000)
            icnt = icnt + 1
            If icnt > 5 Then
                Exit Do
            End If
        Loop

        Dim sMqtt_Topic As String = "TALMETRA_NOTICE_" & s지사명
        Dim n_SQLa1 As String
        n_SQLa1 = "Insert into Tbl_mst_gong_chuga_List ( c_location,  c_yyyymmddhhmmss ) values ('" & s지사명 & "', '" & Replace(s현재시간, "'", "''") & "')"
        ' The insert statement is not executed here; it is sent as the MQTT message text on
        ' TALMETRA_NOTICE_ followed by the branch id.
        f_publish(sMqtt_Topic, n_SQLa1)
        Server01.CloseReader(Con, Reader)
    End Sub

    Private Sub OnStoreMessageEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub 센터관리사용중기록하기(ByVal PI_사용중내용 As Integer)

        g_Sql = ""
        ' Matches on g_s지사명 rather than StoreCode, unlike the other Tbl_co_Jisa update in this
        ' class.
        g_Sql = "update Tbl_co_Jisa set c_sayongJung = " & CStr(PI_사용중내용) & " "
        g_Sql = g_Sql & "Where c_jisamyung = '" & Replace(g_s지사명, "'", "''") & "' "

        If Server01.ExecuteSQL(g_Sql) = -1 Then
            MsgBox("업데이트 문제 발생!", MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    Public Sub 상점할증설정내용읽어오기(ByVal ps할증내용() As String)

        Dim Reader As SqlDataReader = Nothing
        Dim Con As New SqlConnection
        Dim n_SQL As String
        Dim ni_할증사용 As Integer
        Dim ni_토요할증사용 As Integer
        Dim ni_휴무할증사용 As Integer
        Dim ni_시간할증시작 As Integer
        Dim ni_시간할증종료 As Integer
        Dim ni_토요시간할증시작 As Integer
        Dim ni_토요시간할증종료 As Integer
        Dim ni_평일할증금액 As Long
        Dim ni_토요할증금액 As Long
        Dim ni_휴무할증금액 As Long

        ' These are zeroed up front so that any early exit leaves 0 instead of values from a
        ' previous store.
        CommissionState.PeriodDays = 0
        CommissionState.SalesVolume = 0
        On Error Resume Next
        n_SQL = ""
        n_SQL = "  select * from Tbl_mst_DaeriSet_Day_Add  "
        n_SQL = n_SQL & " where c_daerijumyung = '" & Replace(StoreCode, "'", "''") & "' "
        Server01.GetReader(Con, n_SQL, Reader)

        ni_할증사용 = 0
        ni_토요할증사용 = 0
        ni_휴무할증사용 = 0
        ni_시간할증시작 = 0
        ni_시간할증종료 = 0
        ni_토요시간할증시작 = 0
        ni_토요시간할증종료 = 0
        ni_평일할증금액 = 0
        ni_토요할증금액 = 0
        ni_휴무할증금액 = 0

        ' When no row exists, only PeriodDays, SalesVolume and DelayLevel are reset. The other
        ' CommissionState fields keep their earlier values.
        If Reader.Read() = False Then
            CommissionState.PeriodDays = 0
            CommissionState.SalesVolume = 0
            GlobalState.DelayLevel = 0
            Server01.CloseReader(Con, Reader)
            Exit Sub
        End If

        CommissionState.PeriodDays = Reader("c_dating_yonggun_flag")
        ni_토요할증사용 = Reader("c_Toyo_up_flag")
        ni_휴무할증사용 = Reader("c_Weekend_up_flag")

        ni_시간할증시작 = Reader("c_pyongil_Start_hh")
        ni_시간할증종료 = Reader("c_pyongil_end_hh")
        ni_토요시간할증시작 = Reader("c_Toyo_start_hh")
        ni_토요시간할증종료 = Reader("c_Toyo_end_hh")
        ni_평일할증금액 = Reader("c_Completion_up_money")
        ni_토요할증금액 = Reader("c_Toyo_up_money")
        ni_휴무할증금액 = Reader("c_Weekend_up_money")

        ' Adding 100 and taking two characters zero-pads the hour. For example, start 9 and end 22
        ' give 109 and 122, which become "09시22". This only works for hours 0 to 99.
        CommissionState.LowerBoundCode = Mid(Trim(Str(100 + ni_시간할증시작)), 2, 2) & "시" & Mid(Trim(Str(100 + ni_시간할증종료)), 2, 2)
        CommissionState.PeriodStart = Mid(Trim(Str(100 + ni_토요시간할증시작)), 2, 2) & "시" & Mid(Trim(Str(100 + ni_토요시간할증종료)), 2, 2)
        ' Any positive Saturday or holiday flag sets SalesVolume to 1; otherwise it stays 0 from
        ' the reset above.
        If ni_토요할증사용 > 0 Or ni_휴무할증사용 > 0 Then
            CommissionState.SalesVolume = 1
        End If

        Server01.CloseReader(Con, Reader)
        CommissionState.MaxAmount = ni_평일할증금액
        CommissionState.ExportPath = ""

        ' Each later match overwrites the label, so order matters. With PeriodDays 1, Saturday 1
        ' and holiday 0 the result is "일,토"; with all three set it is "일,토,휴". These checks test
        ' the flags for exactly 1, whereas SalesVolume uses > 0, so a flag of 2 sets SalesVolume
        ' but no label.
        If CommissionState.PeriodDays >= 1 Then
            CommissionState.ExportPath = "없음"
        End If
        If ni_토요할증사용 = 1 Then
            CommissionState.ExportPath = "토요일만"
        End If
        If ni_휴무할증사용 = 1 Then
            CommissionState.ExportPath = "휴무일만"
        End If
        If CommissionState.PeriodDays >= 1 And ni_토요할증사용 = 1 Then
            CommissionState.ExportPath = "일,토"
        End If
        If CommissionState.PeriodDays >= 1 And ni_휴무할증사용 = 1 Then
            CommissionState.ExportPath = "일,휴"
        End If
        If ni_토요할증사용 = 1 And ni_휴무할증사용 = 1 Then
            CommissionState.ExportPath = "토,휴"
        End If
        If ni_토요할증사용 = 1 And ni_휴무할증사용 = 1 And CommissionState.PeriodDays >= 1 Then
            CommissionState.ExportPath = "일,토,휴"
        End If

        CommissionState.CurrencyCode = ""
        ' MultiplierBase starts from 0. If the Saturday flag is off, only the holiday amount is
        ' added to it.
        CommissionState.MultiplierBase = 0
        If ni_토요할증사용 > 0 Then
            CommissionState.MultiplierBase = ni_토요할증금액
        End If
        ' With both flags on, amounts of 2000 and 3000 give a MultiplierBase of 5000.
        If ni_휴무할증사용 > 0 Then
            CommissionState.MultiplierBase = CommissionState.MultiplierBase + ni_휴무할증금액
        End If

    End Sub

    Public Sub 상점_1_Activated()
        ' Only later activations call 상점_기본폼을초기화시키기 before reloading. Both paths end with NameBox
        ' disabled.
        If _isInitialized = False Then
            _isInitialized = True
            상점_기본자료읽기()
            상점_입력항목을clear하기(0)
            NameBox.Enabled = False
        Else

            상점_기본폼을초기화시키기()
            상점_기본자료읽기()
            상점_입력항목을clear하기(0)
            NameBox.Enabled = False
        End If
    End Sub

    Public Sub 상점_대리점설정_배달시간_읽어오기_2017()

        ' All five values are zeroed first, so a missing row or a failed read under On Error
        ' Resume Next leaves zeros.
        _cashDrawerCount = 0
        q_대리점설정_배달시간_최대_평일 = 0
        _checkCount = 0
        q_대리점설정_배달시간_최대_토요일 = 0
        _deliveryTimeFifth = 0

        Dim accessReader2 As SqlDataReader = Nothing
        Dim accessConn2 As New SqlConnection

        On Error Resume Next
        g_Sql = "select c_min_bae_hh, "
        g_Sql &= "c_max_bae_hh, "
        g_Sql &= "c_min_bae_hh_toyo, "
        g_Sql &= "c_max_bae_hh_toyo, "
        g_Sql &= "c_min_bae_hh_Weekend "
        g_Sql &= "from tbl_co_Jisa_Bae_time "
        g_Sql = g_Sql & " where c_jisamyung = '" & Replace(StoreCode, "'", "''") & "' "
        Server01.GetReader(accessConn2, g_Sql, accessReader2)

        If accessReader2.Read() Then

            ' The columns map in select order: minimum weekday, maximum weekday, minimum Saturday,
            ' maximum Saturday, then the minimum Weekend value.
            _cashDrawerCount = accessReader2("c_min_bae_hh")
            q_대리점설정_배달시간_최대_평일 = accessReader2("c_max_bae_hh")
            _checkCount = accessReader2("c_min_bae_hh_toyo")
            q_대리점설정_배달시간_최대_토요일 = accessReader2("c_max_bae_hh_toyo")
            _deliveryTimeFifth = accessReader2("c_min_bae_hh_Weekend")
        Else
            _cashDrawerCount = 0
        End If

        Server01.CloseReader(accessConn2, accessReader2)
    End Sub

    Private Sub OnSearchKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Pressing Enter in the search box reloads the store list.
        If e.KeyCode = Keys.Enter Then 상점_기본자료읽기()
    End Sub

    Private Sub OnStoreCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        상점_선택된_상점자료_읽어오기()
        상점_gicheck()
    End Sub

    Private Sub OnColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' Width changes before 상점_GridSize읽어오기 has run are not saved. This keeps widths set while
        ' the grid is being built from overwriting the stored file.
        If _gridSizeLoaded = False Then Exit Sub
        _columnWidths(e.Column.Index) = GetStoreGrid.Columns(e.Column.Index).Width

        ' grid 저장

        상점_GridSize저장하기()
    End Sub

    Public Sub 상점_dbg상점관리size조정()

        On Error Resume Next
        ' The loop includes ColumnCount itself, covering ColumnCount + 1 entries, and errors on
        ' any index are skipped. Widths under 50 are replaced by 100; for example, 30 becomes 100.
        For ii = 0 To ColumnCount
            If _columnWidths(ii) < 50 Then _columnWidths(ii) = 100
            GetStoreGrid.Columns(ii).Width = _columnWidths(ii)
        Next
    End Sub

    Public Sub 상점_GridSize읽어오기()
        ' 폴더에서 읽어오기
        On Error Resume Next
        ' File number 1 is fixed, and one width is read per column in order. If the file is
        ' missing, the errors are skipped and _gridSizeLoaded is still set to True.
        FileOpen(1, My.Application.Info.DirectoryPath & "\dbg지사관리_사이즈.ini", OpenMode.Input)
        For ii = 0 To ColumnCount
            Input(1, _columnWidths(ii))
            If _columnWidths(ii) < 50 Then _columnWidths(ii) = 100
        Next ii
        FileClose(1)
        _gridSizeLoaded = True
    End Sub

End Class
End Namespace

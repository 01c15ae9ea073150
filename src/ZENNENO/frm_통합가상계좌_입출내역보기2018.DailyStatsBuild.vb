Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    '---------------------
    '---------------------
    '----------------------------------------------------------------------------
    '---------------------



    Sub 가상계좌_통계_일별통계_한달일자_작성하기()

        Call 가상계좌_통계_일별통계_한달일자_기본세팅하기()

        Dim y_결제총건수, y_총금액, y_입금액, y_현금입금액 As Int64

        Dim s_일자, e_일자 As String

        s_일자 = Me.MonthCombo.Text + StringTable.StringTable.GetResourceString(974200)
        e_일자 = Format(DateAdd(StringTable.StringTable.GetResourceString(974210), 1, s_일자), StringTable.StringTable.GetResourceString(974216))


        Dim e_일자_month As String = Format(DateAdd(StringTable.StringTable.GetResourceString(974240), -1, e_일자), StringTable.StringTable.GetResourceString(974246))


        Dim s_query_한달치 As String

        s_query_한달치 = StringTable.StringTable.GetResourceString(974270)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(974394)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(974528)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(974670)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(974812)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(974956)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(975004) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(975042)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(975068) & s_일자 & StringTable.StringTable.GetResourceString(975146)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(975172) & e_일자_month & StringTable.StringTable.GetResourceString(975260)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(975286)
        s_query_한달치 = s_query_한달치 & StringTable.StringTable.GetResourceString(975396)



        If (DataAccess2.ServerRegistry.Database.GetDatatable(s_query_한달치, _dailyAdapter2, _dailyTable)) Then
            Me.FeeGrid.DataSource = _dailyTable
        End If


        '---------------------------------------------------
        ' 총계
        y_결제총건수 = 0 : y_총금액 = 0 : y_입금액 = 0 : y_현금입금액 = 0

        Dim x_row_count As Integer = 0

        x_row_count = Me.FeeGrid.RowCount


        If x_row_count > 0 Then

            Me.FeeGrid.ClearSelection()

            For i = 0 To Me.DailyStatsGrid.RowCount - 1
                For k = 0 To Me.FeeGrid.RowCount - 1
                    If Me.DailyStatsGrid.Rows(i).Cells(0).Value = Me.FeeGrid.Rows(k).Cells(0).Value Then

                        Me.DailyStatsGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(975442)).Value = Me.FeeGrid.Rows(k).Cells(1).Value
                        Me.DailyStatsGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(975468)).Value = Me.FeeGrid.Rows(k).Cells(2).Value
                        Me.DailyStatsGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(975494)).Value = Me.FeeGrid.Rows(k).Cells(3).Value
                        Me.DailyStatsGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(975520)).Value = Me.FeeGrid.Rows(k).Cells(4).Value

                        y_결제총건수 = y_결제총건수 + Me.FeeGrid.Rows(k).Cells(1).Value
                        y_총금액 = y_총금액 + Me.FeeGrid.Rows(k).Cells(2).Value
                        y_입금액 = y_입금액 + Me.FeeGrid.Rows(k).Cells(3).Value
                        y_현금입금액 = y_현금입금액 + Me.FeeGrid.Rows(k).Cells(4).Value

                        Me.DailyStatsGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(975544)).Value = Me.FeeGrid.Rows(k).Cells(2).Value + Me.FeeGrid.Rows(k).Cells(3).Value - Me.FeeGrid.Rows(k).Cells(1).Value - Me.FeeGrid.Rows(k).Cells(4).Value

                        Exit For
                    End If
                Next
            Next

        End If


        Me.DailyStatsGrid.Rows.Insert(0, 1)

        Me.DailyStatsGrid.Rows(0).Cells(0).Value = "총계"
        Me.DailyStatsGrid.Rows(0).Cells(StringTable.StringTable.GetResourceString(975578)).Value = y_결제총건수
        Me.DailyStatsGrid.Rows(0).Cells(StringTable.StringTable.GetResourceString(975604)).Value = y_총금액
        Me.DailyStatsGrid.Rows(0).Cells(StringTable.StringTable.GetResourceString(975630)).Value = y_입금액
        Me.DailyStatsGrid.Rows(0).Cells(StringTable.StringTable.GetResourceString(975656)).Value = y_현금입금액

        Me.DailyStatsGrid.Rows(0).Cells(StringTable.StringTable.GetResourceString(975680)).Value = y_총금액 + y_입금액 - y_결제총건수 - y_현금입금액


        '---------------------------------------------------------------------------------
        Me.DailyStatsGrid.Rows(0).Cells(0).Style.BackColor = Color.FromArgb(255, 230, 230)
        Me.DailyStatsGrid.Rows(0).Cells(1).Style.BackColor = Color.FromArgb(255, 230, 230)
        Me.DailyStatsGrid.Rows(0).Cells(2).Style.BackColor = Color.FromArgb(255, 230, 230)
        Me.DailyStatsGrid.Rows(0).Cells(3).Style.BackColor = Color.FromArgb(255, 230, 230)
        Me.DailyStatsGrid.Rows(0).Cells(4).Style.BackColor = Color.FromArgb(255, 230, 230)
        Me.DailyStatsGrid.Rows(0).Cells(5).Style.BackColor = Color.FromArgb(255, 230, 230)

        '---------------------------------------------------------------------------------

        Me.DailyStatsGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DailyStatsGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DailyStatsGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DailyStatsGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DailyStatsGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.DailyStatsGrid.Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(975706)
        Me.DailyStatsGrid.Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(975736)
        Me.DailyStatsGrid.Columns(3).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(975766)
        Me.DailyStatsGrid.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(975796)
        Me.DailyStatsGrid.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(975826)

        Me.DailyStatsGrid.ClearSelection()

    End Sub


    Sub 가상계좌_일자별_기사상점_상세내역보기_20181010(s_일자 As String)
        '
        '  기사 상점에 대한 주문별 건당 내역 출력..
        '
        On Error Resume Next

        Dim dt_start As Date = s_일자
        Dim dt_end As Date = s_일자

        Dim str_start As String = dt_start
        Dim str_end As String = dt_start

        Call App.Configuration.RecordLoader.BuildSuffixedPair(dt_start, dt_end, str_start, str_end)
        '
        '
        AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(975856)
        AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(976042)
        AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(976122) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(976162)
        AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(976188) & str_start & StringTable.StringTable.GetResourceString(976218) & str_end & StringTable.StringTable.GetResourceString(976256)
        AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(976268)

        If (DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.QueryText, _detailAdapter, _detailTable2)) Then
            Me.InterestGrid.DataSource = _detailTable2
        End If

        Me.InterestGrid.Columns(0).Width = 100
        Me.InterestGrid.Columns(1).Width = 70
        Me.InterestGrid.Columns(2).Width = 80
        Me.InterestGrid.Columns(3).Width = 80
        Me.InterestGrid.Columns(4).Width = 80
        Me.InterestGrid.Columns(5).Width = 80
        Me.InterestGrid.Columns(6).Width = 500

        Me.InterestGrid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.InterestGrid.Columns(0).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(976304)

        Me.InterestGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.InterestGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.InterestGrid.Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(976336)
        Me.InterestGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.InterestGrid.Columns(3).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(976366)
        Me.InterestGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.InterestGrid.Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(976396)
        Me.InterestGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.InterestGrid.Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(976426)

        Me.InterestGrid.ClearSelection()

    End Sub

    Private Sub HandleGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ' 엑셀파일 작성.....
    Private Sub ExportToFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelPictureBox.Click
        '
        Dim s_파일명 As String
        s_파일명 = Format(Now, StringTable.StringTable.GetResourceString(976456)) & StringTable.StringTable.GetResourceString(976476)
        '
        App.Configuration.RecordLoader.api_엑셀파일_내용만_만드는_서브펑션(Me.TotalGrid, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(976490) & s_파일명 & StringTable.StringTable.GetResourceString(976496), _
                   True)

    End Sub

    Private Sub HandleGridCellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Public Sub 검색항목_다시설정하기()

        Dim dt_start, dt_end As Date
        Dim str_start, str_end As String

        dt_start = Me.StartDateMaskBox.Text
        dt_end = Me.EndDateMaskBox.Text
        '
        Dim overDay As Integer = DateDiff(DateInterval.Day, dt_start, dt_end)
        '
        str_start = dt_start
        str_end = dt_end
        '

        If overDay > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(976508), MsgBoxStyle.Critical)

            dt_end = DateAdd(StringTable.StringTable.GetResourceString(976558), 1, dt_start) : Me.EndDateMaskBox.Text = dt_end
            str_end = dt_end

        End If


        Dim s_query As String

        s_query = StringTable.StringTable.GetResourceString(976564)
        s_query = s_query & StringTable.StringTable.GetResourceString(976602)
        s_query = s_query & StringTable.StringTable.GetResourceString(976650) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(976686)

        If (Me.AccountFilter <> "") Then
            s_query = s_query & StringTable.StringTable.GetResourceString(976706) & Me.AccountFilter & StringTable.StringTable.GetResourceString(976744) & Me.AccountFilter & StringTable.StringTable.GetResourceString(976782)
        End If

        '  지사 코드 relation_id
        s_query = s_query & StringTable.StringTable.GetResourceString(976794) & Me.DepositType & StringTable.StringTable.GetResourceString(976824)

        ' 대리점이 선택된경우는 대리점까지의 해당 자료만 출력하여야 한다..
        If (Me.StatusFilter <> "") Then
            s_query = s_query & StringTable.StringTable.GetResourceString(976834) & Me.StatusFilter & StringTable.StringTable.GetResourceString(976858)
        End If

        s_query = s_query & StringTable.StringTable.GetResourceString(976868) & str_start & StringTable.StringTable.GetResourceString(976904) & str_end & StringTable.StringTable.GetResourceString(976948)
        s_query = s_query & StringTable.StringTable.GetResourceString(976974)
        s_query = s_query & StringTable.StringTable.GetResourceString(977012)
        '
        If (DataAccess2.ServerRegistry.Database.GetDatatable(s_query, ItemSummaryAdapter, ItemSummaryTable)) Then
            Me.LogGrid.DataSource = ItemSummaryTable
        End If

        '  갯수정리
        If (Me.LogGrid.RowCount > 0) Then
            Me.StoreSelectGrid.RowCount = Me.LogGrid.RowCount
            For i = 0 To Me.LogGrid.RowCount - 1
                Me.StoreSelectGrid.Rows(i).Cells(0).Value = False
                Me.StoreSelectGrid.Rows(i).Cells(1).Value = Me.LogGrid.Rows(i).Cells(0).Value
            Next
        Else
            Me.StoreSelectGrid.Rows.Clear()
        End If

        Me.StoreSelectGrid.ClearSelection()
        '
        '   2. 관리자 테이블에서  TARGET 으로 하는 자료 추출....
        '
        Dim zc_query As String

        zc_query = StringTable.StringTable.GetResourceString(977050)
        zc_query = zc_query & StringTable.StringTable.GetResourceString(977088)
        zc_query = zc_query & StringTable.StringTable.GetResourceString(977136) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(977172)

        If (Me.AccountFilter <> "") Then
            zc_query = zc_query & StringTable.StringTable.GetResourceString(977192) & Me.AccountFilter & StringTable.StringTable.GetResourceString(977230) & Me.AccountFilter & StringTable.StringTable.GetResourceString(977268)
        End If

        '  지사 코드 relation_id
        zc_query = zc_query & StringTable.StringTable.GetResourceString(977280) & Me.DepositType & StringTable.StringTable.GetResourceString(977310)

        If (Me.StatusFilter <> "") Then
            '
            zc_query = zc_query & StringTable.StringTable.GetResourceString(977320) & Me.StatusFilter & StringTable.StringTable.GetResourceString(977344)
            '
        End If

        zc_query = zc_query & StringTable.StringTable.GetResourceString(977354) & str_start & StringTable.StringTable.GetResourceString(977390) & str_end & StringTable.StringTable.GetResourceString(977434)
        zc_query = zc_query & StringTable.StringTable.GetResourceString(977460)
        zc_query = zc_query & StringTable.StringTable.GetResourceString(977498)

        If (DataAccess2.ServerRegistry.Database.GetDatatable(zc_query, ItemSummaryAdapter, ItemSummaryTable)) Then
            Me.ReportGrid.DataSource = ItemSummaryTable
        End If
        '
        '
        '  갯수정리
        If (Me.ReportGrid.RowCount > 0) Then
            Me.DriverSelectGrid.RowCount = Me.ReportGrid.RowCount
            '
            For i As Integer = 0 To Me.ReportGrid.RowCount - 1
                Me.DriverSelectGrid.Rows(i).Cells(0).Value = False
                Me.DriverSelectGrid.Rows(i).Cells(1).Value = Me.ReportGrid.Rows(i).Cells(0).Value
            Next
            '
        Else
            Me.DriverSelectGrid.Rows.Clear()
        End If

        Me.DriverSelectGrid.ClearSelection()
    End Sub


End Class
End Namespace

' Works out the per-order fee kept in GlobalState and loads the agency's call counts. The fee
' method starts IP_MONTH_MANUAL from IP_MONTH_AUTO. It then calls a region lookup and, depending
' on the region cost and flag it yields, either uses the region amount outright or reads a manual
' amount for the selected dealer. The two counting methods build SQL from resource strings plus
' values whose single quotes are doubled. They read the first row through ServerRegistry.Database
' and store the count in a form field.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
    Partial Public Class frm_4_대리점주문_201803_통합
        Inherits Form


        Public Sub 요금제_대리점_지정요금제인경우_거리계산_요금표시()

            ' The label shows IP_MONTH formatted with the full-width form of the "0" pattern,
            ' before any fee value below changes.
            NameLabel.Text = Format(GlobalState.IP_MONTH, StrConv("0", VbStrConv.Wide))

            GlobalState.IP_MONTH_MANUAL = 0

            Dim in_km As Long = 0
            Dim iMonthCall As Long = 0
            Dim iRegionCost As Long '지도영역별 해당사항에 대한 금액
            Dim iDefaultkilocost As Integer

            ' The automatic amount is the default result; the branches below replace it or add to
            ' it.
            GlobalState.IP_MONTH_MANUAL = GlobalState.IP_MONTH_AUTO

            ' Both start at zero, so if the lookup leaves them unchanged the code takes the Else
            ' branch with no region cost added.
            iRegionCost = 0 '별도의 설정금액이 있는경우는 여기에 저장되어 있다.
            iDefaultkilocost = 0
            지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(iRegionCost, iDefaultkilocost)

            ' Example: kilocost 0 and region cost 5000 gives a fee of exactly 5000. Any other
            ' pair, including both zero, goes to the Else branch.
            If iDefaultkilocost = 0 And iRegionCost <> 0 Then
                ''이경우는 구간별 요금제가 아니면서 해당영역상에 별도로 설정된 금액이 존재하는경우이다.
                ''iRegionCost 이부분에 값을 읽어다 놓았다.
                GlobalState.IP_MONTH_MANUAL = iRegionCost

            Else
                ''구간별 요금제 인 경우이다.
                Dim iMonthCallManual As Long = 0
                Dim myData As SqlClient.SqlDataReader = Nothing
                Dim myConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection

                Dim sSel As String = ""

                sSel = StringTable.StringTable.GetResourceString(1124318)
                ' The dealer filter is the trimmed combo box text, so the selected dealer decides
                ' which manual amount is found.
                sSel = sSel & StringTable.StringTable.GetResourceString(1124432) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1124466) & Replace(_agencyCode, "'", "''") & StringTable.StringTable.GetResourceString(1124494) & Replace(GetDealerComboBox().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1124526)

                ' Concatenating with "" turns Nothing into an empty string, but Long.Parse still
                ' needs a numeric result.
                iMonthCallManual = Long.Parse("" & ServerRegistry.Database.GetOneValue(sSel))

                ' Example: manual 3000, base 1000 and region 500 give 4500. In this branch the
                ' region cost is added whatever the flag is.
                If iMonthCallManual > 0 Then
                    '수동설정금액인 경우의 관리처리
                    GlobalState.IP_MONTH_MANUAL = iMonthCallManual + GlobalState.IP_MONTH_BASE + iRegionCost

                Else
                    ' Reached only when no manual amount exists. Example: automatic 4000 plus
                    ' region 500 gives 4500; with any other flag the automatic amount stays.
                    If iRegionCost <> 0 And iDefaultkilocost = 1 Then
                        GlobalState.IP_MONTH_MANUAL = GlobalState.IP_MONTH_MANUAL + iRegionCost
                    End If
                End If

            End If

        End Sub

        Public Sub 이달_전일까지_누적콜수_계산하기()

            Dim strSearch As String = ""
            Dim sEndDate As String
            Dim sIndate As String

            sEndDate = Format(Now, "yyyy-MM") & "-" & "00 00:00:00"
            sIndate = Format(Now, "yyyy-MM")

            Dim myData As SqlClient.SqlDataReader = Nothing
            Dim myConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection

            strSearch = strSearch & StringTable.StringTable.GetResourceString(1124628)
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1124684)
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1124744) & Replace(_agencyCode, "'", "''") & StringTable.StringTable.GetResourceString(1124778) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1124818) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1124852)
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1124882) & sEndDate & StringTable.StringTable.GetResourceString(1124914) & sIndate & StringTable.StringTable.GetResourceString(1124952)

            Call ServerRegistry.Database.GetReader(myConnection, strSearch, myData)
            ' Only the first row is used. With no rows, _monthCallCount keeps its earlier value,
            ' and Val turns a null column into 0.
            Do Until myData.Read = False

                _monthCallCount = Val("" & myData("imonth_count"))
                Exit Do
            Loop

            ' The same helper that opened the connection and reader closes them.
            ServerRegistry.Database.CloseReader(myConnection, myData)

        End Sub


        Public Sub 당일_콜수_검사하기()

            Dim strSearch As String = ""
            Dim sEndDate As String
            Dim sIndate As String

            sEndDate = Format(Now, "yyyy-MM-dd") & "-" & "00 00:00:00"
            sIndate = Format(Now, "yyyy-MM-dd") & "-" & "23 59:59"

            Dim myData As SqlClient.SqlDataReader = Nothing
            Dim myConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection

            strSearch = StringTable.StringTable.GetResourceString(1125100)
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1125154)
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1125218) & Replace(_agencyCode, "'", "''") & StringTable.StringTable.GetResourceString(1125252) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1125292) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1125326)

            ' The upper date bound is added to the query.
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1125374) & sIndate & StringTable.StringTable.GetResourceString(1125406)
            ' This final fragment completes the statement started above.
            strSearch = strSearch & StringTable.StringTable.GetResourceString(1125432)

            Call ServerRegistry.Database.GetReader(myConnection, strSearch, myData)
            ' As in the monthly count, only the first row sets _todayCallCount, and no row leaves
            ' it unchanged.
            Do Until myData.Read = False

                _todayCallCount = Val("" & myData("day_count"))
                Exit Do
            Loop

            ServerRegistry.Database.CloseReader(myConnection, myData)

        End Sub
    End Class
End Namespace

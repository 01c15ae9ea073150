' The designated-rate map settings screen (frm_0_설정_지정요금제_지도_2015), opened as its
' default instance after a good login. Needs stubs/start-services running (the SQL Server replacement
' on 127.0.0.1:1433) and a display (xvfb-run). The shared pieces (ScreenKit) are in
' AccountsStatsTests.vb. Its maps (WebBrowser) never load here: opening waits on them as long as its
' own NavigateAndWait does (about 5 s each), and no longer.
Imports System.Windows.Forms

<Collection("Screens")>
Public Class RateMapFormTests

    ' Changing an agency (대리점내용변경) or a store (상점내용변경) writes the row of the chosen
    ' manager code and leaves the other rows as they were.
    <Fact>
    Public Sub ChangingAnAgencyOrAStoreWritesOnlyItsOwnRow()
        AfterLogin()
        Dim code As Long = New Random().Next(100000, 900000000)
        Exec("insert into 대리점_테이블 (대리점사업자명, 대리점분류코드, 관리담당자코드) values ('가', 1, @p0), ('나', 1, @p1)", code, code + 1)
        Exec("insert into 상점_테이블 (상점코드, 대리점분류코드, 관리담당자코드) values ('가', 1, @p0), ('나', 1, @p1)", code, code + 1)
        Try
            Using form As New ZENNENO.frm_0_설정_지정요금제_지도_2015
                Dim field = Function(name As String) GetType(ZENNENO.frm_0_설정_지정요금제_지도_2015).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                field("_agencyId").SetValue(form, 7L)
                field("_deleteId").SetValue(form, code)
                field("_editingRateId").SetValue(form, code)
                form.postalCodeTextBox.Text = "새대리점"
                form.nameBox.Text = "새상점"
                form.대리점내용변경()
                form.상점내용변경()
            End Using
            Assert.Equal({"새대리점|7", "나|1"}, ScreenKit.Rows("select 대리점사업자명 + '|' + cast(대리점분류코드 as varchar(10)) from 대리점_테이블 where 관리담당자코드 in (@p0, @p1) order by 관리담당자코드", code, code + 1).Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal({"새상점|7", "나|1"}, ScreenKit.Rows("select 상점코드 + '|' + cast(대리점분류코드 as varchar(10)) from 상점_테이블 where 관리담당자코드 in (@p0, @p1) order by 관리담당자코드", code, code + 1).Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Finally
            Exec("delete from 대리점_테이블 where 관리담당자코드 in (@p0, @p1)", code, code + 1)
            Exec("delete from 상점_테이블 where 관리담당자코드 in (@p0, @p1)", code, code + 1)
        End Try
    End Sub

    ' Picking a region in the region list reads the agencies' map addresses that contain it
    ' (대리점별지역읽기) into the agency region grid, ordered by address, the manager code hidden;
    ' switching the map mode saves it (지도설정_설정저장하기).
    <Fact>
    Public Sub PickingARegionListsTheAgencyAddressesInItByAddress()
        AfterLogin()
        Dim agency As String = Unique("대리점")
        Dim region As String = Unique("구")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into 상점지정_테이블 (상점직영코드, 대리점별칭, 대리점지도주소, 대리점UUID, 관리담당자코드) values ('S2', @p0, @p1, 'U2', '7')", agency, "서울 " & region & " 나동")
        Exec("insert into 상점지정_테이블 (상점직영코드, 대리점별칭, 대리점지도주소, 대리점UUID, 관리담당자코드) values ('S1', @p0, @p1, 'U1', '7')", agency, "서울 " & region & " 가동")
        Exec("insert into 상점지정_테이블 (상점직영코드, 대리점별칭, 대리점지도주소, 대리점UUID, 관리담당자코드) values ('S3', @p0, '부산 다동', 'U3', '7')", agency)
        Dim form As ZENNENO.frm_0_설정_지정요금제_지도_2015 = DefaultInstance(Of ZENNENO.frm_0_설정_지정요금제_지도_2015)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim index As Integer = form.regionComboBox.Items.Add(region)
            Answering(DialogResult.OK, Sub() form.regionComboBox.SelectedIndex = index)

            Dim rows As List(Of String()) = GridText(form.detailGrid)
            Assert.Equal({"S1", "S2"}, rows.Select(Function(r) r(0)).ToArray())
            Assert.Equal("서울 " & region & " 가동", rows(0)(2))
            Assert.False(form.detailGrid.Columns(4).Visible)

            ' Switching from the store maps back to the global map, answered Yes, stores the mode.
            AppGlobals.GlobalState.MapSettingMode = 1
            Assert.Equal(1, Answering(DialogResult.Yes, Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.manualCheckBox, New Object() {EventArgs.Empty})))
            Assert.Equal({"0"}, ScreenKit.Rows("select 전역지도보기 from 거리요금설정 where 거리요금제_2015보기 = '지도'").Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Finally
            form.Dispose()
            AppGlobals.GlobalState.MapSettingMode = 0
            Exec("delete from 거리요금설정 where 거리요금제_2015보기 = '지도'")
            Exec("delete from 상점지정_테이블 where 대리점별칭 = @p0", agency)
        End Try
    End Sub

End Class

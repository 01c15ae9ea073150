' Lets the user write four numeric input values onto every selected shop row of the surcharge
' grid, and shows one clicked shop's settings. On load, the form groups its numeric inputs into
' arrays, fills the caption table and takes _agencyCode from DatabaseName. It then loads the shop
' list through 상점자료읽기. Applying builds one SQL statement per selected, non-blank row and passes it
' to ExecuteSQL, then exports all rows and reloads the list. Clicking a cell copies that row's
' values into _surchargeValues and _groupNames, then calls the display routine.
Imports App.Configuration
Imports AppGlobals.GlobalState
Imports DataAccess2.ServerRegistry.Database

Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    '해당 폼에서 사용되는 변수는 여기서 선언하여 사용한다.

    '현재 작업하는 상점코드 순번 저장

    Private Sub HandleNoOpEvent1(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleNoOpEvent2(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleNoOpEvent3(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleNoOpEvent4(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleNoOpEvent5(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnCloseClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub


    ''' <summary>
    ''' A negative row index means a header was clicked, so nothing is done. With Ctrl or Shift
    ''' held, the handler returns early, which leaves multi-row selection to the grid.
    ''' </summary>
    Private Sub OnGridCellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        If e.RowIndex < 0 Then Exit Sub

        If (Control.ModifierKeys And Keys.Control) = Keys.Control Or (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Exit Sub
        End If

        ' Processes pending window messages before the handler returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Scans every grid row and acts only on selected rows with a non-blank key cell. Each
    ''' statement is assembled from resource fragments, the four input values, the row key and
    ''' _agencyCode.
    ''' </summary>
    Private Sub ApplySurchargeToSelectedRows(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim i1 As Integer

        Dim a1 As Integer

        Dim Vx As String


        i1 = 0

        Vx = ""

        ' a1 is the last row index, so an empty grid gives -1 and the method returns at once.
        a1 = GetSurchargeGrid().RowCount - 1

        If a1 < 0 Then Exit Sub

        For i1 = 0 To a1 Step 1
            Vx = GetSurchargeGrid().Rows(i1).Cells(StringTable.StringTable.GetResourceString(1468452)).Value.ToString
            If GetSurchargeGrid().Rows(i1).Selected = True Then

                Vx = GetSurchargeGrid().Rows(i1).Cells(StringTable.StringTable.GetResourceString(1468460)).Value.ToString

                ' From here to the end of the method, errors are skipped and execution continues
                ' with the next statement. A failing cell read or SQL call therefore does not stop
                ' the loop, the export or the reload.
                On Error Resume Next

                If Trim(Vx) = "" Then Continue For

                Dim eve_start As Integer
                Dim eve_endvalue As Integer
                Dim pet_start As Integer
                Dim pet_endvalue As Integer

                ' Each Decimal input value goes through Val and is then stored as an Integer.
                eve_start = Val(GetWeekdayNightStartHourInput().Value)
                eve_endvalue = Val(GetWeekdayNightStartMinuteInput().Value)
                pet_start = Val(GetWeekdayNightEndHourInput().Value)
                pet_endvalue = Val(GetWeekdayNightEndMinuteInput().Value)

                G_SQL = StringTable.StringTable.GetResourceString(1468468)

                G_SQL = G_SQL & StringTable.StringTable.GetResourceString(1468510) & eve_start & StringTable.StringTable.GetResourceString(1468538)
                G_SQL = G_SQL & StringTable.StringTable.GetResourceString(1468548) & eve_endvalue & StringTable.StringTable.GetResourceString(1468576)
                G_SQL = G_SQL & StringTable.StringTable.GetResourceString(1468586) & pet_start & StringTable.StringTable.GetResourceString(1468614)
                G_SQL = G_SQL & StringTable.StringTable.GetResourceString(1468626) & pet_endvalue & StringTable.StringTable.GetResourceString(1468656)

                ' Single quotes in the key are doubled so the key stays inside its SQL literal,
                ' e.g. O'Neil becomes O''Neil. _agencyCode is appended unchanged.
                G_SQL = G_SQL & StringTable.StringTable.GetResourceString(1468664) & Vx.Replace("'", "''") & StringTable.StringTable.GetResourceString(1468694) & _agencyCode & StringTable.StringTable.GetResourceString(1468730)

                ' A result of -1 counts as failure and shows one message for that row, but the
                ' remaining rows are still processed.
                If ExecuteSQL(G_SQL) = -1 Then
                    MsgBox("변경 실패", vbCritical)
                End If


            End If
        Next i1

        ' Runs after the loop even when no row was selected, passing the current SQL time to the
        ' export.
        Dim QQQ_CRR_TIME As String
        QQQ_CRR_TIME = GetSqlDateTime()
        RecordLoader.ExportAllRows(QQQ_CRR_TIME)

        ' Reloads the shop list so the grid shows the stored values.
        Call 상점자료읽기()


    End Sub


    Private Sub HandleNoOpEvent6(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub HandleNoOpEvent7(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        GetCancelButton().Text = "적용"

        ' The first elements of _endHourInputs, _afternoonRateBoxes, _nightRateBoxes and
        ' _lateNightRateBoxes are the same four controls that ApplySurchargeToSelectedRows reads.
        _hourInputs = {GetLimitInput2(), GetMultiplierInput(), GetNumericUpDown34()}
        _minuteInputs = {GetOffsetInput(), GetStepInput(), GetNumericUpDown35()}

        _startHourInputs = {NumericUpDown4(), NumericUpDown3(), GetNumericUpDown39()}
        _holidayRateBoxes = {NumericUpDown2(), NumericUpDown1(), GetNumericUpDown39()}

        _endHourInputs = {GetWeekdayNightStartHourInput(), GetEndHourInput2(), NumericUpDown8(), NumericUpDown7(), NumericUpDown6(), NumericUpDown5(), GetNumericUpDown21()}
        _afternoonRateBoxes = {GetWeekdayNightStartMinuteInput(), GetNumericUpDown19(), GetNumericUpDown18(), GetNumericUpDown16(), GetAfternoonRateInput5(), GetNumericUpDown13(), GetNumericUpDown29()}

        _nightRateBoxes = {GetWeekdayNightEndHourInput(), NumericUpDown14(), NumericUpDown13(), NumericUpDown12(), NumericUpDown11(), NumericUpDown10(), GetNumericUpDown23()}
        _lateNightRateBoxes = {GetWeekdayNightEndMinuteInput(), GetNumericUpDown02(), NumericUpDown18(), NumericUpDown17(), NumericUpDown16(), NumericUpDown15(), GetNumericUpDown25()}

        ' This value filters every statement built when applying surcharges.
        _agencyCode = DatabaseName

        ' Captions are filled for indexes 1 to 45; index 0 is not set here.
        _captions(1) = "상점코드"
        _captions(2) = "상점명칭"

        _captions(3) = "이벤트시작거리"
        _captions(4) = "이벤트단위거리"

        _captions(5) = "펫시작거리"
        _captions(6) = "펫단위거리"

        _captions(7) = "이벤트요금할증"

        _captions(8) = "이벤트맞배할증"

        _captions(9) = "이벤트보험할증"

        _captions(10) = "맞배할증개별요율"
        _captions(11) = "보험할증개별요율"


        _captions(12) = "소정빈시작거리"
        _captions(13) = "소정빈증가거리"
        _captions(14) = "대정빈시작거리"
        _captions(15) = "대정빈증가거리"




        _captions(16) = "심사용량"
        _captions(17) = "관리프로그램사용"
        _captions(18) = "모바일단말사용"
        _captions(19) = "자전거퀵사용"
        _captions(20) = "급송사용"
        _captions(21) = "손님입금코드사용"

        _captions(22) = "상차지변경"
        _captions(23) = "Within"
        _captions(24) = "사무실"
        _captions(25) = "마목업체"
        _captions(26) = "전화번호"
        _captions(27) = "핸드폰"
        _captions(28) = "메세지수신번호"
        _captions(29) = "전담기사"


        _captions(30) = "직통"
        _captions(31) = "직통전화"
        _captions(32) = "직통내선"

        _captions(33) = "출력부수"

        _captions(34) = "사무실전화"

        _captions(35) = "사무실방문객할인"


        _captions(36) = "사무실방문객가격"

        _captions(37) = "간격문자"


        _captions(38) = "손님문자사용"

        _captions(39) = "산업체명칭"

        _captions(40) = "배송주코드"

        _captions(41) = "배송부코드"


        _captions(42) = "톡메세지사용"

        _captions(43) = "광고지정"


        _captions(44) = "전금지"

        _captions(45) = "거리계산사용"

        _initialized = False

        GetSuffixLabel().Text = "20221118"

        ' Errors raised while loading the shop list are skipped, so the form still opens.
        On Error Resume Next

        상점자료읽기()

        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub HandleNoOpCellEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Clears _isChanged on every call, including header clicks. When the agency default box is
    ''' checked, no shop settings are loaded.
    ''' </summary>
    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        _isChanged = False

        Dim a1 As Integer


        a1 = e.RowIndex

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        If GetAgencyDefaultCheckBox().Checked = True Then Exit Sub


        해당상점_설정자료읽어오기(a1)
        상점_읽은내용을_화면에표시하기()


    End Sub


    ''' <summary>
    ''' Fills _surchargeValues and _groupNames from one grid row, and sets _selectedShopId and
    ''' _selectedShopCode.
    ''' </summary>
    Public Sub 해당상점_설정자료읽어오기(ByVal i_row As Integer)

        Dim k As Integer
        ' Rows below index 0 are ignored.
        If i_row < 0 Then Exit Sub

        ' Stops before any .ToString call when the key cell is empty, as a fresh new row can be.
        If GetSurchargeGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(1469830)).Value Is Nothing Then Exit Sub

        _selectedShopId = GetSurchargeGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(1469840)).Value '순번
        _selectedShopCode = GetSurchargeGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(1469850)).Value.ToString.Trim '상점코드


        ' Reads cells 1 through the last column and skips column 0. With 5 columns, k runs 0 to 3
        ' and reads cells 1 to 4 into slots 0 to 3 of both arrays.
        For k = 0 To GetSurchargeGrid().Columns.Count - 2

            _surchargeValues(k) = GetSurchargeGrid().Rows(i_row).Cells(k + 1).Value.ToString.Trim

            _groupNames(k) = _surchargeValues(k)

        Next k

    End Sub

End Class
End Namespace

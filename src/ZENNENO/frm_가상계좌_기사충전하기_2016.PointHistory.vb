Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    '기사 
    Public Sub 기사읽어오기3()
        On Error Resume Next
        Dim rw As Integer
        Dim ssql As String = ""
        ssql = ssql + " SELECT Cpno FROM TB_Admin  "
        ssql = ssql + ""
        ssql = ssql + ""
        ssql = ssql + ""
        ssql = ssql + ""
        ssql = ssql + " where CPNO like '%" & AppGlobals.GlobalState.DatabaseName & "%'"
        ssql = ssql + " Group BY Cpno "
        ssql = ssql + " order by Cpno "
        ssql = ssql + ""
        ssql = ssql + "" & AppGlobals.GlobalState.DatabaseName & ""
        If DataAccess2.ServerRegistry.Database.GetDatatable(ssql, _advanceAdapter2, _advanceTable2) = False Then
            MessageBox.Show("자료를 읽는데 문제가 발생했습니다.")
            Exit Sub
        End If
        GetHistoryGrid2.DataSource = _advanceTable2
        rw = GetHistoryGrid2.RowCount
        If rw < 1 Then
            Exit Sub
        End If
        GetHistoryGrid2.Columns.Item(0).Width = 100
        GetHistoryGrid2.Columns.Item(1).Width = 90
        GetHistoryGrid2.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetHistoryGrid2.Columns.Item(1).DefaultCellStyle.Format = "###,###"
    End Sub

    Public Sub 포인트내역보기()
        '********************************************************************************
        '기    능 : 상세보기
        '********************************************************************************
        '포인트 내역 조회 기기 정보를 읽어온다.
        Dim rw As Integer
        Dim conn As SqlConnection
        Dim myReader As SqlDataReader = Nothing

        conn = New SqlConnection

        On Error Resume Next
        '기기번호 입력 여부 확인
        If AppGlobals.GlobalState.DatabaseName = "" Then Exit Sub

        If Not IsDate(GetStartDateBox.Text) Or Not IsDate(GetEndDateBox.Text) Then
            MsgBox("조회 날짜를 확인하세요.", vbCritical)
            Exit Sub
        End If

        Dim new_date As Date = CDate(GetStartDateBox.Text) ''변경된 날짜를 날짜타입변환후 대입
        Dim new_date2 As Date = CDate(GetEndDateBox.Text)


        Dim LastDate As Integer = DateDiff(DateInterval.Day, new_date, new_date2)

        If LastDate > 31 Then
            MsgBox("최대 31일까지만 조회가 가능합니다.", vbCritical)
            new_date2 = DateAdd("d", +1, new_date)
            GetEndDateBox.Text = new_date2
        End If

        Dim s_Sdate As String = new_date & "0000"
        Dim s_Edate As String = DateAdd("d", +1, new_date2) & "0000"

        '이전잔액 읽기'

        Call 이전잔액보기()

        Dim Sel1 As String
        Dim Sel2 As String = ""

        Sel2 = "' and  (JobQend BETWEEN '" & s_Sdate & "' AND '" & s_Edate & "')"

        '잔액'기사별 포인트 잔액 확인'

        Sel1 = "SELECT  Sum(in_point) AS in_point, Sum(In_Selling) AS In_Selling, Sum(out_point) AS out_point, Sum(out_selling) AS out_selling from MG01 where CarNo ='"
        Sel1 = Sel1 + ""
        Sel1 = Sel1 + ""
        Sel1 = Sel1 + ""
        Sel1 = Sel1 + ""
        Sel1 = Sel1 & "" & AppGlobals.GlobalState.DatabaseName & "" & _searchDate & ""
        Sel1 = Sel1 & "" & Sel2

        Dim pa As Long = 0
        Dim In_Selling_I As Long = 0
        Dim Out_Point_I As Long = 0
        Dim Out_Selling_I As Long = 0

        DataAccess2.ServerRegistry.Database.GetReader(conn, Sel1, myReader)



        If myReader.Read Then

            pa = Val(myReader("in_point"))
            Out_Point_I = Val(myReader("out_point"))
            In_Selling_I = Val(myReader("In_Selling"))
            Out_Selling_I = Val(myReader("out_selling"))
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(conn, myReader)

        GetPointInLabel.Text = Format(pa, "#,##0")
        GetPointOutLabel.Text = Format(Out_Point_I, "#,##0")
        GetSellingInLabel.Text = Format(In_Selling_I, "#,##0")
        GetSellingOutLabel.Text = Format(Out_Selling_I, "#,##0")

        If GetCarNumberBox.Text = "" Then
        Else
            Sel2 = Sel2 + " and A.CarNo1='" & Replace(GetCarNumberBox.Text, "'", "''") & "' "
        End If

        Sel1 = ""
        Sel1 = "SELECT * FROM TB_Carinfo A WHERE CPNO like '%"
        If AppSettings.Defaults.RetryCount = 1 Then
            Sel1 = Sel1 + ""
        Else
            Sel1 = Sel1 + ""
        End If
        Sel1 = Sel1 & "" & AppGlobals.GlobalState.DatabaseName & "%' " & _searchDate & ""
        Sel1 = Sel1 & "" & Mid(Sel2, 2)
        Sel1 = Sel1 & "ORDER BY CarNo5"

        If DataAccess2.ServerRegistry.Database.GetDatatable(Sel1, _finalBalanceAdapter, _finalBalanceTable) = False Then Exit Sub

        GetDriverGrid.DataSource = _finalBalanceTable
        rw = GetDriverGrid.RowCount
        If rw < 1 Then
        End If

        GetDriverGrid.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDriverGrid.Columns.Item(4).DefaultCellStyle.Format = "###,###"
        GetDriverGrid.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDriverGrid.Columns.Item(5).DefaultCellStyle.Format = "###,###"
        GetDriverGrid.Columns.Item("기사이름").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


        '후불제 전용 다운받기 PDA REG NO LIST

        If AppSettings.Defaults.RetryCount = 1 Then
        Else
            Sel1 = ""
            Sel1 = "SELECT B.CarNo5 AS CarNo5, B.Name AS Name, B.Car_Company AS Car_Company, B.CarNo3 AS CarNo3 FROM TB_Driver B left join TB_Carinfo A on A.CarNo = B.CarNo where b.CPNO like '%"
            Sel1 = Sel1 & "" & AppGlobals.GlobalState.DatabaseName & "%' and b.LANID='3'" & _searchDate & ""

            Sel1 = Sel1 + " Group by B.Name, B.Car_Company, B.CarNo3, B.CarNo5"

            If DataAccess2.ServerRegistry.Database.GetDatatable(Sel1, _advanceFinalBalanceAdapter, _advanceFinalBalanceTable) = False Then
                Exit Sub
            End If

            _advanceHistoryGrid.DataSource = _advanceFinalBalanceTable
            _advanceHistoryGrid.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            _advanceHistoryGrid.Columns.Item(4).DefaultCellStyle.Format = "###,###"
            _advanceHistoryGrid.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            _advanceHistoryGrid.Columns.Item(5).DefaultCellStyle.Format = "###,###"
            _advanceHistoryGrid.Columns.Item("Name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End If
        dbg충전내역size조정()

    End Sub
    Public Sub 이전잔액보기()
        Dim ssql As String

        Dim conn As New SqlConnection
        Dim myReader As SqlDataReader = Nothing
        Dim WW_DAY As String


        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            WW_DAY = GetStartDateBox.Text + " 07:00:01"
        Else
            WW_DAY = GetStartDateBox.Text + " 07:00:00"
        End If

        ssql = "SELECT  max(JobQend) as jobQend   FROM MG01  Where JobQend < '" + Replace(WW_DAY, "'", "''") + "' "

        Dim SEL_Test As Integer = 0

        '조회되는 날짜를 기준으로 이전 마감날짜을 검색한다.

        Dim ssql2 As String = ""
        ssql2 = ""
        If AppSettings.Defaults.RetryCount = 1 Then
            ssql2 = ssql2 + ""
        Else
            ssql2 = ssql2 + ""
        End If
        ssql2 = ssql2 & "" & AppGlobals.GlobalState.DatabaseName & "" & _searchDate & "" & ssql
        ssql2 = ssql2 + ""

        GetPreviousClosingDateLabel.Text = ""
        GetDateLabel.Text = ""

        DataAccess2.ServerRegistry.Database.GetReader(conn, ssql2, myReader)

        If myReader.Read Then
            GetPreviousClosingDateLabel.Text = Format(myReader("JobQend"), "yyyy-MM-dd")
            GetDateLabel.Text = Format(myReader("JobQend"), "yyyy-MM-dd")
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(conn, myReader)

    End Sub

#Region " Windows Form Designer generated code "

    Friend WithEvents _sumCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _balanceTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _chargeTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _advanceCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _driverAdvancePointBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _finalBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _advanceFinalBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _driverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _advanceBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _selectedDriverNameLabel As System.Windows.Forms.Label

#End Region
    Private Sub HideOnClose(ByVal sender As Object, ByVal e As EventArgs)
        Me.Hide()

    End Sub

End Class
End Namespace

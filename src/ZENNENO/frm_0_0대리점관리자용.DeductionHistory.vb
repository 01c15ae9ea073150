Imports App.Configuration
Imports DataAccess2
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form


    Dim _mainTable As DataTable : Dim _mainAdapter As SqlClient.SqlDataAdapter


    Dim _deductionTable As DataTable : Dim _deductionAdapter As SqlClient.SqlDataAdapter



    Dim _summaryTable As DataTable : Dim _summaryAdapter As SqlClient.SqlDataAdapter


    Public Sub 원본자료읽기_통계일자_20160426()
        On Error Resume Next
        If Not IsDate(FirstMaskedTextBox().Text) OrElse Not IsDate(SecondMaskedTextBox().Text) Then
            MsgBox("날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        GetDealerGrid().SuspendLayout()

        Dim dtS As Date = FirstMaskedTextBox().Text
        Dim dtE As Date = SecondMaskedTextBox().Text

        Dim gap As Integer : gap = DateDiff(DateInterval.Day, dtS, dtE)
        If gap > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(632832), MsgBoxStyle.Critical)
            dtE = DateAdd("d", 1, dtS)
            SecondMaskedTextBox().Text = dtE
        Else
        End If
        Dim s시작 As String, s종료 As String, ss상점명 As String : ss상점명 = ""


        If GlobalState.g_limit대리점 Then
            ss상점명 = StringTable.StringTable.GetResourceString(632890) & Replace(GlobalState.g_업체명, "'", "''") & StringTable.StringTable.GetResourceString(632924) & Replace(GlobalState.g_업체명, "'", "''") & StringTable.StringTable.GetResourceString(632958)
        Else
        End If

        s시작 = dtS : s종료 = dtS


        RecordLoader.BuildSuffixedPair(dtS, dtE, s시작, s종료)


        If _agentFilterName.Trim <> "" Then
            s시작 = Replace(_agentFilterName, "'", "''")
            s종료 = Replace(_agentFilterCode, "'", "''")
        Else
        End If

        Dim sWhere As String = StringTable.StringTable.GetResourceString(632974)
        Dim sWhere_0 As String = StringTable.StringTable.GetResourceString(633030)


        Dim sTmp As String = ""
        sTmp = sTmp & StringTable.StringTable.GetResourceString(633090) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(633128) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(633160)
        sTmp = sTmp & StringTable.StringTable.GetResourceString(633186) & s시작 & StringTable.StringTable.GetResourceString(633216) & s종료 & StringTable.StringTable.GetResourceString(633254)

        If pnl검색_통계많이늦게팝업().Checked Then
            sTmp = sTmp & StringTable.StringTable.GetResourceString(633266)
        End If

        sTmp = sTmp & ss상점명

        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(633312)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633522)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633606)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633644)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633732)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633796)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(633944)
        GlobalState.SqlQuery = GlobalState.SqlQuery & sWhere & sTmp
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634098)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634124)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634332)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634416)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634454)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634542)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634606)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(634754)
        GlobalState.SqlQuery = GlobalState.SqlQuery & sWhere_0 & sTmp


        If Not ServerRegistry.Database.GetDatatable(GlobalState.SqlQuery, _mainAdapter, _mainTable) Then
            GetDealerGrid().ResumeLayout() : Exit Sub
        End If

        GetDealerGrid().DataSource = _mainTable
        GetDealerGrid().ResumeLayout()

        '통계 -----------------------------------------------------------------------

        GetSummaryGrid().SuspendLayout()

        Dim sSelect통계 As String = ""

        sSelect통계 = StringTable.StringTable.GetResourceString(634910)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635076)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635206)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635380)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635422) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(635462)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635490) & s시작 & StringTable.StringTable.GetResourceString(635520) & s종료 & StringTable.StringTable.GetResourceString(635558)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635570)
        sSelect통계 = sSelect통계 & StringTable.StringTable.GetResourceString(635604)

        If Not ServerRegistry.Database.GetDatatable(sSelect통계, _summaryAdapter, _summaryTable) Then
            GetSummaryGrid().ResumeLayout() : Exit Sub
        End If

        GetSummaryGrid().DataSource = _summaryTable

        GetSummaryGrid().ResumeLayout()

    End Sub
    Public Sub 일차감_월차감_콜당차감내역보기(S_상점명 As String)
        On Error Resume Next

        If GlobalState.DatabaseName = "" Then Exit Sub
        Dim s시작 As String, s종료 As String

        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            s종료 = Replace(FirstMaskedTextBox().Text, "'", "''") & " 23:59:59"
        Else
            s종료 = Replace(FirstMaskedTextBox().Text, "'", "''") & " 23:59:59"
        End If

        s시작 = DateAdd("d", 1, SecondMaskedTextBox().Text) & StringTable.StringTable.GetResourceString(635690)


        '---------------------------------
        GetDealerGrid2().SuspendLayout()

        Dim sTmp As String = ""
        sTmp = StringTable.StringTable.GetResourceString(635712) & s종료 & StringTable.StringTable.GetResourceString(635742) & s시작 & StringTable.StringTable.GetResourceString(635780)
        sTmp = sTmp & StringTable.StringTable.GetResourceString(635792)

        GlobalState.SqlQuery = ""
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(635936)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(636092) & Replace(S_상점명, "'", "''") & StringTable.StringTable.GetResourceString(636124) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(636158)
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(636166) & sTmp
        GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(636182)


        If Not ServerRegistry.Database.GetDatatable(GlobalState.SqlQuery, _deductionAdapter, _deductionTable) Then
            GetDealerGrid2().ResumeLayout()
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(636226) & GlobalState.SqlQuery)
            Exit Sub
        End If

        GetDealerGrid2().DataSource = _deductionTable

        GetDealerGrid2().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid2().Columns(4).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(636234)
        GetDealerGrid2().Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid2().Columns(5).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(636264)


        GetDealerGrid2().Columns(0).Width = 120
        GetDealerGrid2().Columns(1).Width = 150
        GetDealerGrid2().Columns(2).Width = 70
        GetDealerGrid2().Columns(3).Width = 70
        GetDealerGrid2().Columns(4).Width = 70
        GetDealerGrid2().Columns(5).Width = 70
        GetDealerGrid2().Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GetDealerGrid2().Columns(6).Width = 900
        GetDealerGrid2().ClearSelection()

        GetDealerGrid2().ResumeLayout()

    End Sub



End Class
End Namespace

Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private _balanceAmount3 As Long
    Private CallCount As Long
    Private _secondaryAmount As Long
    Private _secondaryCount As Long

    Public Sub 충전금액환불20181221(ByVal i현재상태 As Integer)
        If AppSettings.Defaults.RetryCount = 1 Then Exit Sub
        Dim s대리점코드 As Long = 0
        Dim s대리점명칭 As String = ""

        If i현재상태 > 1 Then
            App.DataAccess.ReportBuilder.LoadCounters(_agencyBalance, AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.사용자코드, _callBalance)
            대리점_잔액표시_20240923(1)
            s대리점코드 = _commissionAmount
            App.DataAccess.ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _commissionAmount, CallCount, _secondaryAmount, _secondaryCount, s대리점명칭, AppGlobals.GlobalState.branchName, AppGlobals.GlobalState.currentSlipNo, PaymentType)
            _commissionAmount = s대리점코드

            Dim MyQuery As String
            If AppGlobals.GlobalState.multiplier * RowLongCopy * RowIntValueFive <> 0 And i현재상태 = 4 Then
                MyQuery = StringTable.StringTable.GetResourceString(613806)
                App.DataAccess.ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(613830), _slipNumber, MyQuery, AppGlobals.GlobalState.currentSlipNo, AppGlobals.GlobalState.branchName)
                MyQuery = StringTable.StringTable.GetResourceString(613836)
                App.DataAccess.ReportBuilder.LogMessageStub(RowLongCopy, StringTable.StringTable.GetResourceString(613886), _slipNumber, MyQuery, AppGlobals.GlobalState.currentSlipNo, AppGlobals.GlobalState.branchName)
            Else
                MyQuery = StringTable.StringTable.GetResourceString(613892)
                App.DataAccess.ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(613914), _slipNumber, MyQuery, AppGlobals.GlobalState.currentSlipNo, AppGlobals.GlobalState.branchName)
            End If

            If _balanceUpdatePending Or AppGlobals.GlobalState.logQueries Then
                Dim myReader As SqlDataReader = Nothing
                Dim myConnection As New SqlConnection()
                Dim 운영회사코드 As Long = 0
                Dim 보험조회쿼리 As String = ""
                보험조회쿼리 = StringTable.StringTable.GetResourceString(613920)
                보험조회쿼리 = 보험조회쿼리 & StringTable.StringTable.GetResourceString(614034) & _dealerId & StringTable.StringTable.GetResourceString(614066)
                DataAccess2.ServerRegistry.Database.GetReader(myConnection, 보험조회쿼리, myReader)
                If myReader.Read() = True Then
                    운영회사코드 = CLng(myReader(StringTable.StringTable.GetResourceString(614074)))
                Else
                    운영회사코드 = 0
                End If
                DataAccess2.ServerRegistry.Database.CloseReader(myConnection, myReader)
                App.Configuration.RecordLoader.SaveRecordWithCode(운영회사코드, AppGlobals.GlobalState.currentSlipNo, _slipNumber, AppGlobals.GlobalState.branchName, StringTable.StringTable.GetResourceString(614086), MyQuery, AppGlobals.GlobalState.사용자코드, AppGlobals.GlobalState.사용자명)
                대리점잔액검사하기20150331()
            Else
                App.Configuration.RecordLoader.SaveRecordWithCode(AppGlobals.GlobalState.기본운영회사코드, AppGlobals.GlobalState.currentSlipNo, _slipNumber, AppGlobals.GlobalState.branchName, StringTable.StringTable.GetResourceString(614092), MyQuery, AppGlobals.GlobalState.사용자코드, AppGlobals.GlobalState.사용자명)
                대리점잔액검사하기20150331()
            End If
        End If

        If RowLongValue <> 0 Then
            상점충전금환불하기()
            If _balanceAmount > 0 Then
                Dim MyComment As String
                MyComment = StringTable.StringTable.GetResourceString(614098)
                App.DataAccess.ReportBuilder.SaveRecord(_balanceAmount, StringTable.StringTable.GetResourceString(614130), _slipNumber, MyComment, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.originalSlipNo, StringTable.StringTable.GetResourceString(614136))
            End If

            If RowIntValueTwo = 1 Then
                If RowIntValueOne > 0 Then
                    상점선불콜차감환불하기()
                End If
            End If

            Dim myReader_CD As SqlDataReader = Nothing
            Dim myConnection_CD As New SqlConnection()
            Dim MyQuery_CD As String
            MyQuery_CD = StringTable.StringTable.GetResourceString(614144)
            MyQuery_CD = MyQuery_CD & StringTable.StringTable.GetResourceString(614188)
            MyQuery_CD = MyQuery_CD & StringTable.StringTable.GetResourceString(614294)
            MyQuery_CD = MyQuery_CD & StringTable.StringTable.GetResourceString(614332) & AppGlobals.GlobalState.originalSlipNo & StringTable.StringTable.GetResourceString(614368) & AppGlobals.GlobalState.SlipDate & StringTable.StringTable.GetResourceString(614394)
            DataAccess2.ServerRegistry.Database.GetReader(myConnection_CD, MyQuery_CD, myReader_CD)
            If myReader_CD.Read() = True Then
                AppGlobals.GlobalState.선불콜운영방식 = CInt(Val(StringTable.StringTable.GetResourceString(614400) & myReader_CD(StringTable.StringTable.GetResourceString(614406))))
                If AppGlobals.GlobalState.선불콜운영방식 = 4 Then
                    AppGlobals.GlobalState.선불콜시작콜수 = CInt(Val(StringTable.StringTable.GetResourceString(614426) & myReader_CD(StringTable.StringTable.GetResourceString(614432))))
                    AppGlobals.GlobalState.선불콜차감금액 = CInt(Val(StringTable.StringTable.GetResourceString(614460) & myReader_CD(StringTable.StringTable.GetResourceString(614466))))
                    AppGlobals.GlobalState.선불콜종료콜수 = CInt(Val(StringTable.StringTable.GetResourceString(614498) & myReader_CD(StringTable.StringTable.GetResourceString(614504))))
                Else
                    AppGlobals.GlobalState.선불콜시작콜수 = 0
                    AppGlobals.GlobalState.선불콜차감금액 = 0
                End If
            Else
                AppGlobals.GlobalState.선불콜운영방식 = 0
                AppGlobals.GlobalState.선불콜시작콜수 = 0
                AppGlobals.GlobalState.선불콜차감금액 = 0
            End If
            DataAccess2.ServerRegistry.Database.CloseReader(myConnection_CD, myReader_CD)

            If AppGlobals.GlobalState.선불콜운영방식 = 4 Then
                이달_전일까지_누적콜수_계산하기()
                당일_콜수_검사하기()
                If MonthlyCallsBeforeToday + TodayCallCount + 1 >= AppGlobals.GlobalState.선불콜시작콜수 And MonthlyCallsBeforeToday + TodayCallCount + 1 <= AppGlobals.GlobalState.선불콜종료콜수 Then
                    Dim STR_후불제 As String
                    STR_후불제 = StringTable.StringTable.GetResourceString(614534) & AppGlobals.GlobalState.선불콜시작콜수 & StringTable.StringTable.GetResourceString(614544) & AppGlobals.GlobalState.선불콜종료콜수 & StringTable.StringTable.GetResourceString(614550) & MonthlyCallsBeforeToday + TodayCallCount + 1 & StringTable.StringTable.GetResourceString(614562)
                    App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.선불콜차감금액, StringTable.StringTable.GetResourceString(614580), 0, STR_후불제, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.originalSlipNo, StringTable.StringTable.GetResourceString(614586))
                End If
            End If
        End If

    End Sub
    Public Sub 상점충전금환불하기()
        Dim MyComment As String
        MyComment = StringTable.StringTable.GetResourceString(614594)
        App.DataAccess.ReportBuilder.SaveRecord(RowLongValue, StringTable.StringTable.GetResourceString(614616), _slipNumber, MyComment, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.originalSlipNo, StringTable.StringTable.GetResourceString(614622))
    End Sub
    Public Sub 상점선불콜차감환불하기()
        Dim MyComment As String
        MyComment = StringTable.StringTable.GetResourceString(614630)
        App.DataAccess.ReportBuilder.SaveRecord(RowIntValueOne, StringTable.StringTable.GetResourceString(614656), _slipNumber, MyComment, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.originalSlipNo, StringTable.StringTable.GetResourceString(614662))
    End Sub
    Public Sub 전표가들어왔을경우_2023()
        On Error Resume Next
        대리점잔액검사하기20150331()
        If _isReadingSlips Then
            _dataChanged = True
        Else
            If AppGlobals.GlobalState.전표리셋대기 Then
                _isInitialDataLoaded = True
                AppGlobals.GlobalState.전표리셋대기 = False
                전표전체다시읽기()
            Else
                If Not OptionBoxD().Checked And Not OptionBoxC().Checked And Not ActiveCheck().Checked And Not OptionBoxE().Checked And Not GetShowInactiveCheckBox().Checked And Not OptionBoxB().Checked Then
                    _isReadingSlips = True
                    GetDateLabel7().Text = StringTable.StringTable.GetResourceString(614676) & CStr(_isReadingSlips)
                    _useDateRange = False

                    If AppGlobals.GlobalState.그룹전표표시 Then
                        그룹_전표부분읽기SQL만들기_읽기2014_11_28_201811()
                    Else
                        전표_부분읽기SQL만들기_읽기2014_11_28_201811()
                    End If

                    통계_BACKGround_읽기20141120(_backgroundStatsKey)
                    DB자료_BackGround_읽기20141120(_dataQuery)
                Else
                    전표전체다시읽기()
                End If
            End If
            대리점잔액검사하기20150331()
        End If
        '관제용 묶음콜 처리 문서는 전표제어에서 별도로 진행한다 

        If AppGlobals.GlobalState.전표묶음콜문서 Then Frm_0_0_설정_관제묶음콜_대기콜_설정하기.전표읽기_타이머시작()
        AppGlobals.GlobalState.리스트값확인여부 = False

    End Sub

    Private Sub OnShowPanelClick2(sender As Object, e As EventArgs)
        센터대리점읽기_20181128_1()
        GetDetailPanel7().Visible = True
        GetPanelThree().Visible = False
        GetDetailPanel7().BringToFront()
    End Sub

    Private Sub OnHidePanelClick(sender As Object, e As EventArgs)
        GetDetailPanel7().Visible = False
    End Sub


    Public Sub 해당_가상계좌번호_사용_삭제하기()

        AppGlobals.GlobalState.ST_쿼리문 = ""
        AppGlobals.GlobalState.ST_쿼리문 = StringTable.StringTable.GetResourceString(614702)
        AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614766)
        AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614812)
        Select Case AppSettings.Defaults.ServerPort
            Case 1
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614852) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(614890)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614898)
            Case 2
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614946) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(614984)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(614992)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615038) & _regionCode & StringTable.StringTable.GetResourceString(615074)
            Case 3
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615084) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(615122)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615130)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615176) & _driverCode & StringTable.StringTable.GetResourceString(615212)
            Case Else
                Exit Sub
        End Select
        App.DataAccess.ReportBuilder.ConfigureSecondaryServer()
        If DataAccess2.ServerRegistry.DatabaseGateway.ExecuteSQL(AppGlobals.GlobalState.ST_쿼리문) <> -1 Then
        Else
            MessageBox.Show(StringTable.StringTable.GetResourceString(615222) & AppGlobals.GlobalState.ST_쿼리문)
            Exit Sub
        End If
        AppGlobals.GlobalState.ST_쿼리문 = StringTable.StringTable.GetResourceString(615238)
        Select Case AppSettings.Defaults.ServerPort
            Case 1
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615306) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(615336)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615344)
            Case 2
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615382) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(615412)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615420)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615456) & _regionCode & StringTable.StringTable.GetResourceString(615484)
            Case 3
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615494) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(615524)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615532)
                AppGlobals.GlobalState.ST_쿼리문 = AppGlobals.GlobalState.ST_쿼리문 & StringTable.StringTable.GetResourceString(615568) & _driverCode & StringTable.StringTable.GetResourceString(615596)
            Case Else
                Exit Sub
        End Select

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.ST_쿼리문) = -1 Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(615222) & AppGlobals.GlobalState.ST_쿼리문)
            Exit Sub
        End If
    End Sub
End Class
End Namespace

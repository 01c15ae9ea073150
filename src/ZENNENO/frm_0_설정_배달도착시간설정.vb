' Shows the active stores' delivery arrival times from StoreDeliverCtrl in a grid and lets the
' user set a new time for the selected stores. On load, 등록업체읽기 binds the grid. The time button
' then updates each selected store, exports rows stamped with the server time, and rereads the
' grid so it shows the stored values.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
Public Class frm_0_설정_배달도착시간설정

    Private mDt等錄商號 As DataTable
    Private mDa_dagahead等錄商號 As SqlDataAdapter

    Private mStarted As Long
    Const mMaxIcon As Integer = 4
    Private miCount As Integer

    Private mReloadTime As Long
    Private mLoadedDeliv As Long

    Private mWatchingStoreID As String
    Private mWatchingStoreNm As String
    Private mWatchingDeliyv As Long
    Private mDeliveryTime As String

    Private Sub frm_0_CCTV업체등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DescriptionLabel.Text =
"기간 
 - 기간동안 설정된 날짜변경 시점에 선택된 배달시작 시간관련 주문형태 변경이됩니다.
1.암묵적 정산 :  배달시작 시간에 해당시간 이전에 주문된 결재건에 대해서는 모두 배달 예약건에서 PC가 받아서 처리하며 배달시작시간의 O X 배달시간 이후에 들어온 건은 즉시배달로 PC가 가져갑니다.
2.단순배달생성 : 배달시작시간의 O X 배달시간 을 1시간전에 들어온건도 즉시배달건과 함께 출력시킵니다.    배달시작 시간에 들어온 건은 예약배달로 처리됩니다. 도착시간이 경과한 영수증만 출력되며 도착시간 전의 영수증은 배달시작시간으로 설정되어 출력됩니다.
주의사항)
  배달도착시간을 변경하실 때에는 배달도착시간 10분전에 작업하시는 것을 권장합니다."

        Call 등록업체읽기()
        Me.Text = GlobalState.DatabaseName & "   배달도착시간 설정"

    End Sub
    Public Sub 등록업체읽기()

        Dim str_where As String
        Dim strOwnerCode As String

        str_where = ""
        strOwnerCode = ""
        ' In multi-store mode the head-office store's active rows are OR-ed onto the current
        ' store's condition; the current store ID is taken from GlobalState.DatabaseName.
        If GlobalState.멀티점포 Then
            strOwnerCode = " OR (d.UseYn = 1 AND d.StoreID = " & GlobalState.본점번호 & ")"
        End If
        str_where = " WHERE (d.UseYn = 1 AND d.StoreID = " & GlobalState.DatabaseName & ")"
        str_where += strOwnerCode


        Dim ssql As String
        ssql = " SELECT  d.StoreID, d.StoreNm AS '가맹점명', d.Deliver  as '배달도착시간' "
        ssql += " FROM dbo.StoreDeliverCtrl d"
        ' GROUP BY folds any repeated rows for each store.
        ssql = ssql & str_where & "  GROUP BY d.StoreID, d.StoreNm, d.Deliver Order BY DELIVER"

        ' GetDatatable fills both form fields; on failure the grid is not rebound and keeps
        ' whatever it showed before.
        If Not ServerRegistry.Database.GetDatatable(ssql, mDa_dagahead等錄商號, mDt等錄商號) Then
            System.Windows.Forms.MessageBox.Show("Error")
        Else
            StoreGrid.DataSource = mDt等錄商號
            StoreGrid.Columns("가맹점명").Width = 250
            StoreGrid.Columns("배달도착시간").Width = 100
            ' StoreID stays in the bound table, only hidden, because the time button reads it from
            ' each selected row.
            StoreGrid.Columns("StoreID").Visible = False
        End If

    End Sub

    Private Sub btn나가기_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub btn시간설정_Click(sender As Object, e As EventArgs) Handles TimeButton.Click
        If MsgBox("배달도착시간을 설정하시겠습니까?", vbYesNo) = vbYes Then
            Dim mTime As Integer
            Dim mStoreID As Long

            ' Empty text maps to 0, "default" to 1, and anything else to Val's leading number, so
            ' "30분" becomes 30 and text with no leading digits becomes 0.
            If TimeComboBox.Text = "" Then
                mTime = 0
            ElseIf TimeComboBox.Text = "default" Then
                mTime = 1
            Else
                mTime = CInt(Val(TimeComboBox.Text))
            End If

            Dim i As Integer = 0

            ' Each selected row gets its own UPDATE; one failure shows a message and the loop goes
            ' on to the next row.
            For i = 0 To StoreGrid.RowCount - 1
                If StoreGrid.Rows(i).Selected Then
                    mStoreID = CLng(StoreGrid.Rows(i).Cells("StoreID").Value)
                    GlobalState.CmnSQL = ""

                    Dim ssql As String = "UPDATE StoreDeliverCtrl"
                    ssql = ssql & " SET Deliver = " & mTime & " "
                    ssql = ssql & " WHERE StoreID  = " & mStoreID
                    GlobalState.CmnSQL = ssql
                    ' Only a return of -1 counts as failure; any other count, including 0 rows, is
                    ' taken as success.
                    If Not (ServerRegistry.Database.ExecuteSQL(GlobalState.CmnSQL) = -1) Then

                    Else
                        MsgBox("배달도착시간 업데이트에 실패하였습니다. 잘못된 값이 입력되어 있습니다.", vbCritical)
                    End If
                End If
            Next
        End If

        ' The export and grid reload run even when the user answers No.
        Dim now_rm As String = ""
        now_rm = ServerRegistry.Database.GetSqlDateTime()
        RecordLoader.ExportAllRows(now_rm)

        Call 등록업체읽기()

    End Sub


End Class
End Namespace

' Shows a day-by-day count of records for the person named s기사명 in 소속대리점 S_기사소속대리점, split into
' 정규콜, 굴림콜, 무료콜 and 전체콜. 기사콜통계내역보기 shows the form, builds a grouped SQL query, fills mDt콜정보취소
' through DataAccess2, binds it to dbg기사통계 and formats the columns.
Option Explicit On
Imports System.Data.SqlClient
Namespace ZENNENO
Public Class frm_0_통계_기사콜통계정산
    Dim mDt콜정보취소 As DataTable
    Dim da콜정보취소 As SqlDataAdapter
    Public Sub 기사콜통계내역보기(ByVal 시작일자 As String, ByVal 종료일자 As String, ByVal s기사명 As String, ByVal S_기사소속대리점 As String)
        ' Any runtime error, such as a missing grid column, is skipped and the next statement
        ' runs.
        On Error Resume Next
        Me.Show()

        Dim mSql As String


        Me.lab기사명.Text = s기사명 & " 콜수통계내역"


        ' Times are shifted back 30 minutes before taking the date, so a record at 00:20 on the
        ' 2nd counts toward the 1st.
        mSql = " SELECT DATE(DATE_SUB(j_접수시각,interval 30 minute)) AS 기준일,"

        mSql = mSql & " COUNT(CASE WHEN LEFT(j_접수자번호,1) != 'M'"
        mSql = mSql & " AND  i_기사코드!='0000' THEN j_제휴사코드"
        mSql = mSql & " ELSE NULL"
        mSql = mSql & " END) AS '정규콜',"

        mSql = mSql & " COUNT(CASE WHEN LEFT(j_접수자번호,1) != 'M' "
        mSql = mSql & " AND  i_기사코드='0000' THEN j_제휴사코드"
        mSql = mSql & " ELSE NULL"
        mSql = mSql & " END) AS '굴림콜',"


        ' A row whose 접수자번호 starts with 'M' but whose code is not '0000' is counted only in 전체콜.
        mSql = mSql & " COUNT(CASE WHEN LEFT(j_접수자번호,1)='M'"
        mSql = mSql & " AND i_기사코드='0000' THEN j_제휴사코드"
        mSql = mSql & " ELSE NULL"
        mSql = mSql & " END) AS '무료콜',"

        mSql = mSql & "  COUNT(j_제휴사코드) AS 전체콜"

        mSql = mSql & "  FROM tbl_기사정보, tbl_접수내역"
        mSql = mSql & " WHERE j_기사코드 = i_기사코드"

        mSql = mSql & " AND  i_현재상태 != '99'"

        ' Single quotes are doubled so the value stays inside its SQL literal.
        mSql = mSql & " AND  i_소속대리점 = '" & Replace(S_기사소속대리점, "'", "''") & "'"
        mSql = mSql & " AND  i_이름 = '" & Replace(s기사명, "'", "''") & "'"
        ' BETWEEN is inclusive and compares against the shifted time, not the raw one.
        mSql = mSql & " AND  DATE_SUB(j_접수시각,interval 30 minute) "
        mSql = mSql & " BETWEEN '" & Replace(시작일자, "'", "''") & "'"
        mSql = mSql & " AND '" & Replace(종료일자, "'", "''") & "'"


        mSql = mSql & " GROUP BY DATE(DATE_SUB(j_접수시각,interval 30 minute))"

        ' On failure the form stays open with no new data bound.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(mSql, da콜정보취소, mDt콜정보취소) Then Exit Sub

        Me.dbg기사통계.DataSource = mDt콜정보취소


        Me.dbg기사통계.Columns("정규콜").DefaultCellStyle.Format = "n0"
        Me.dbg기사통계.Columns("굴림콜").DefaultCellStyle.Format = "n0"
        Me.dbg기사통계.Columns("무료콜").DefaultCellStyle.Format = "n0"
        Me.dbg기사통계.Columns("전체콜").DefaultCellStyle.Format = "n0"

        Me.dbg기사통계.Columns("기준일").Width = 180
        Me.dbg기사통계.Columns("정규콜").Width = 80
        Me.dbg기사통계.Columns("굴림콜").Width = 80
        Me.dbg기사통계.Columns("전체콜").Width = 80


        Me.dbg기사통계.ClearSelection()
    End Sub

    Private Sub frm_0_통계_기사콜통계정산_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace

' Reads the loaded distance-band fare setting, a comma-separated string of values taken three at a
' time, and shows it read-only in a grid of from-distance, to-distance and fare rows. Load blanks
' both surcharge labels, then fills the grid and labels.
Imports System.Data.SqlClient
Namespace ZENNENO
Class frm_0_통계_구간요금설정보기

    Private Sub frm_0_통계_구간요금설정보기_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LAB추가할증.Text = "" : lab대리점할증.Text = ""
        내용보기()
    End Sub
    Public Sub 내용보기()
        Dim mystr As String = Trim(AppGlobals.GlobalState.sLoadedDistanceItemPay)
        Dim distance1 As Long, distance2 As Long, pay As Long
        Dim I As Integer, str1 As String, cols() As String
        Dim iPoint As Integer, tCount As Integer

        iPoint = 0 : str1 = ""
        ' Any runtime error from here on is skipped, so the remaining steps still run.
        On Error Resume Next
        I = 0

        cols = mystr.Split(",")
        tCount = cols.Length
        ' An empty or short setting splits into fewer than three fields, so the grid is reset to a
        ' single blank row.
        If tCount < 3 Then
            dbg구간별거리요금설정.Rows.Clear()
            dbg구간별거리요금설정.RowCount = 1
            Exit Sub
        Else
            ' For example, 7 fields give 7 \ 3 = 2 rows, plus one when the grid keeps its new-row
            ' line.
            dbg구간별거리요금설정.RowCount = Int(tCount \ 3) + If(dbg구간별거리요금설정.AllowUserToAddRows, 1, 0)
        End If
        I = 0

        ' 3개가 1세트
        For iPoint = 0 To tCount - 1 Step 3
            distance1 = 0 : distance2 = 0 : pay = 0
            distance1 = Val(cols(iPoint))
            distance2 = Val(cols(iPoint + 1))
            pay = Val(cols(iPoint + 2))
            dbg구간별거리요금설정.Columns.Item(0).DefaultCellStyle.Format = "###,###,###"
            dbg구간별거리요금설정.Columns.Item(1).DefaultCellStyle.Format = "###,###,###"
            dbg구간별거리요금설정.Columns.Item(2).DefaultCellStyle.Format = "###,###,###"
            dbg구간별거리요금설정.Rows(I).Cells(0).Value = distance1
            dbg구간별거리요금설정.Rows(I).Cells(1).Value = distance2
            dbg구간별거리요금설정.Rows(I).Cells(2).Value = pay
            ' Rows are filled in order, one per triple.
            I += 1
        Next iPoint

        dbg구간별거리요금설정.ClearSelection()
        If AppGlobals.GlobalState.isAdditional Then
            LAB추가할증.Text = Format(AppGlobals.GlobalState.fLoadedAdditional, "###,###,###.#")
        End If
        ' For example, a round of 3 and a limit of 1000 show "3,000".
        lab대리점할증.Text = Format(AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit, "###,###")
    End Sub
    Private Sub btn확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn확인.Click
        Me.Close()
    End Sub

    Private Sub lab대리점할증_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab대리점할증.Click
    End Sub


End Class
End Namespace

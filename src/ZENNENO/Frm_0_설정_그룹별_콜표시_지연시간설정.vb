' Lets a user set call and callback display delays for each group, and move stores between groups.
' All of it is scoped to the franchise key held in GlobalState.DatabaseName. On load, group names
' are read into GroupNameGrid and copied row by row into GroupSettingGrid with zero delays. Store
' rows are read into StoreSourceGrid, and stored delay rows are then laid over GroupSettingGrid by
' group name. Saving appends new rows rather than updating existing ones, and every successful
' change reloads the grids in that same order.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class Frm_0_설정_그룹별_콜표시_지연시간설정
    ''' <summary>
    ''' Each DataTable and adapter pair is passed to GetDatatable along with its query, and the
    ''' table is then bound to a grid; the same pair is reused on every reload.
    ''' </summary>
    Dim DT_그룹설정 As System.Data.DataTable
    Dim DA_그룹설정 As System.Data.SqlClient.SqlDataAdapter

    Dim DT_상점명 As System.Data.DataTable
    Dim DA_상점명 As System.Data.SqlClient.SqlDataAdapter

    Dim DT_지연시간설정 As System.Data.DataTable
    Dim DA_지연시간설정 As System.Data.SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Toggle flags for the two select-all buttons; they flip on each click whatever the checkboxes
    ''' currently show, so the first click checks every row.
    ''' </summary>
    Dim Sel_그룹콜 As Boolean = False
    Dim Sel_상점명 As Boolean = False
    Private Sub Frm_0_설정_그룹별_콜표시_지연시간설정_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With Me

            ' Order matters: the delay overlay writes into GroupSettingGrid rows, so the group
            ' list must be built first.
            Call 그룹설정_읽어오기()
            Call 상점_읽어오기()
            Call 지연시간_설정_읽어오기()

        End With
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example, O'Neil
    ''' becomes O''Neil. Nothing is returned unchanged.
    ''' </summary>
    Private Function SQL값(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    Public Overloads Sub 그룹설정_읽어오기()
        ' Uses the shared GlobalState.S_SQL string, so any query text left there by other code is
        ' overwritten. DISTINCT collapses the repeated group rows that each save inserts.
        GlobalState.S_SQL = "SELECT DISTINCT 그룹명 "
        GlobalState.S_SQL = GlobalState.S_SQL & " from 그룹콜환경설정 "
        GlobalState.S_SQL = GlobalState.S_SQL & " Where 가맹점키 = '" & SQL값(GlobalState.DatabaseName) & "'"
        GlobalState.S_SQL = GlobalState.S_SQL & " ;"

        ' On a failed read the method exits before touching the grids, so they keep their previous
        ' contents.
        If ServerRegistry.Server01.GetDatatable(GlobalState.S_SQL, DA_그룹설정, DT_그룹설정) = False Then
            Exit Sub
        End If
        GroupNameGrid.DataSource = DT_그룹설정

        If GroupNameGrid.RowCount < 1 Then
            Exit Sub
        End If
        ' GroupSettingGrid is sized to match GroupNameGrid, and later loops rely on this: they
        ' index GroupSettingGrid with GroupNameGrid's row count and row numbers.
        GroupSettingGrid.RowCount = GroupNameGrid.RowCount
        For I = 0 To GroupNameGrid.RowCount - 1

            ' Column 0 is the selection checkbox, column 1 the group name, and columns 2 and 3 the
            ' call and callback delays. Every group starts unchecked with zero delays until the
            ' overlay fills in stored values.
            GroupSettingGrid.Rows(I).Cells(0).Value = False
            GroupSettingGrid.Rows(I).Cells(1).Value = GroupNameGrid.Rows(I).Cells(0).Value.ToString.Trim
            GroupSettingGrid.Rows(I).Cells(2).Value = 0
            GroupSettingGrid.Rows(I).Cells("콜백표시지연시간").Value = 0

        Next
        GroupSettingGrid.ClearSelection()
    End Sub
    Public Overloads Sub 지연시간_설정_읽어오기()
        Dim S_SQL As String = ""
        S_SQL = "SELECT 그룹명칭,콜표시지연시간, 콜백표시지연시간,RECNO    "
        S_SQL = S_SQL & " FROM 그룹지연시간설정 "
        S_SQL = S_SQL & " Where 가맹점키 = '" & SQL값(GlobalState.DatabaseName) & "'"
        S_SQL = S_SQL & " ORDER BY RECNO "
        S_SQL = S_SQL & " ;"
        ' Uses a local query string, unlike the other two loaders.
        If ServerRegistry.Server01.GetDatatable(S_SQL, DA_지연시간설정, DT_지연시간설정) = False Then
            Exit Sub
        End If
        DelaySettingGrid.DataSource = DT_지연시간설정

        If DelaySettingGrid.RowCount < 1 Then
            Exit Sub
        End If
        ' Every stored row is applied in RECNO order, so a group with several rows ends with
        ' its most recently saved one.
        For I = 0 To DelaySettingGrid.RowCount - 1
            Dim Find_groupName As String = ""
            Dim Disp_Delay_time As Integer = 0
            Dim Disp_Delay_Callback_time As Integer = 0
            Dim RECNO As Long = 0
            Find_groupName = DelaySettingGrid.Rows(I).Cells(0).Value.ToString.Trim
            Disp_Delay_time = DelaySettingGrid.Rows(I).Cells(1).Value
            Disp_Delay_Callback_time = DelaySettingGrid.Rows(I).Cells(2).Value
            RECNO = DelaySettingGrid.Rows(I).Cells("RECNO").Value

            ' Matches only on the exact trimmed name. A stored row whose group no longer appears
            ' in the group list is skipped, and only the first matching group row is updated.
            For II = 0 To GroupNameGrid.RowCount - 1

                If GroupSettingGrid.Rows(II).Cells(1).Value.ToString = Find_groupName Then

                    GroupSettingGrid.Rows(II).Cells(1).Value = DelaySettingGrid.Rows(I).Cells(0).Value.ToString.Trim
                    GroupSettingGrid.Rows(II).Cells(2).Value = DelaySettingGrid.Rows(I).Cells(1).Value         '-- 콜지연시간
                    GroupSettingGrid.Rows(II).Cells(3).Value = DelaySettingGrid.Rows(I).Cells(2).Value       '-- 콜백지연시간
                    GroupSettingGrid.Rows(II).Cells("RECNO").Value = DelaySettingGrid.Rows(I).Cells("RECNO").Value
                    Exit For
                End If
            Next

        Next

        ' When run on its own, as from the hidden button, groups with no stored row keep whatever
        ' values GroupSettingGrid already holds.
        GroupSettingGrid.ClearSelection()
    End Sub
    Private Sub ChangeButton_Click(sender As System.Object, e As System.EventArgs) Handles ChangeButton.Click
        변경_기록하기()
    End Sub
    Public Overloads Sub 변경_기록하기()
        Dim UPDATE_OK_NO As Boolean = False

        ' Only checked rows whose call or callback delay differs from the inputs are saved. For
        ' example, a row at 5 and 10 with inputs 5 and 12 is saved, while inputs of 5 and 10 skip
        ' it.
        For I = 0 To GroupNameGrid.RowCount - 1
            Dim S_그룹명 As String

            If GroupSettingGrid.Rows(I).Cells(0).Value = True Then

                S_그룹명 = GroupSettingGrid.Rows(I).Cells(1).Value.ToString.Trim
                If GroupSettingGrid.Rows(I).Cells(2).Value <> Val(GroupCallDelayInput.TextNoComma) Or GroupSettingGrid.Rows(I).Cells(3).Value <> Val(GroupCallbackDelayInput.TextNoComma) Then

                    Dim RECNO As Long = GroupSettingGrid.Rows(I).Cells("콜백표시지연시간").Value
                    ' Val reads blank input as 0, and CInt rounds halves to even, so an input of
                    ' 2.5 is stored as 2 and 3.5 as 4.
                    Dim S_콜표시지연시간 As Integer = CInt(Val(GroupCallDelayInput.TextNoComma))
                    Dim S_콜백표시지연시간 As Integer = CInt(Val(GroupCallbackDelayInput.TextNoComma))

                    Dim Save_SQL As String = ""

                    ' A group row is inserted on every save; repeats are hidden by the DISTINCT in
                    ' the group query.
                    Save_SQL = "Insert INTO 그룹콜환경설정"
                    Save_SQL = Save_SQL & "(가맹점키, 그룹명) "
                    Save_SQL = Save_SQL & " values(" & "'" & SQL값(GlobalState.DatabaseName) & "'" & "," & "'" & SQL값(S_그룹명) & "'" & ")"
                    If ServerRegistry.Server01.ExecuteSQL(Save_SQL) <> -1 Then
                        UPDATE_OK_NO = True
                    Else
                        MsgBox("Data Reader Save DataBase Error", MsgBoxStyle.Critical)
                    End If
                    Save_SQL = ""
                    ' A new delay row is appended rather than the old one updated. It takes effect
                    ' because the reader applies rows in RECNO order, so the last one wins.
                    Save_SQL = "INSERT INTO 그룹지연시간설정(가맹점키,그룹명칭,콜표시지연시간, 콜백표시지연시간 ) "
                    Save_SQL = Save_SQL & "Values('" & SQL값(GlobalState.DatabaseName) & "', "
                    Save_SQL = Save_SQL & "'" & SQL값(S_그룹명) & "', "
                    Save_SQL = Save_SQL & " " & S_콜표시지연시간 & ", "
                    Save_SQL = Save_SQL & " " & S_콜백표시지연시간 & " "
                    Save_SQL = Save_SQL & ")"
                    ' The success flag is set if any statement succeeds, and each failure shows
                    ' its own error box without stopping the loop.
                    If ServerRegistry.Server01.ExecuteSQL(Save_SQL) <> -1 Then
                        UPDATE_OK_NO = True
                    Else
                        MsgBox("Data Reader Save DataBase Error", MsgBoxStyle.Critical)
                    End If
                End If


            End If
        Next

        ' Reloading rebuilds GroupSettingGrid, so all checkboxes are cleared and the inputs are
        ' emptied after a successful save.
        If UPDATE_OK_NO = True Then
            Call 그룹설정_읽어오기()
            Call 상점_읽어오기()
            Call 지연시간_설정_읽어오기()
            GroupCallDelayInput.Text = ""
            GroupCallbackDelayInput.Text = ""
            MsgBox("변경 O.K")
        End If
    End Sub
    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub GroupSettingGrid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GroupSettingGrid.CellContentClick

    End Sub

    Private Sub GroupSettingGrid_CellMouseUp(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GroupSettingGrid.CellMouseUp
        ' Header clicks report an index of -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' The group name is read from GroupNameGrid at the clicked GroupSettingGrid row, which
        ' works only because the two grids are index-aligned.
        Dim S_그룹명 As String = GroupNameGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim
        Call 해당_그룹_상점표시하기(S_그룹명)

    End Sub
    Public Overloads Sub 상점_읽어오기()

        GlobalState.S_SQL = "SELECT 상호,전화번호,지연시간,상점그룹,RECNO    "
        GlobalState.S_SQL = GlobalState.S_SQL & " FROM 상점명_전화번호_테이블 "
        GlobalState.S_SQL = GlobalState.S_SQL & " Where 가맹점키 = '" & SQL값(GlobalState.DatabaseName) & "'"
        GlobalState.S_SQL = GlobalState.S_SQL & " ;"


        Dim temp As Integer
        If ServerRegistry.Server01.GetDatatable(GlobalState.S_SQL, DA_상점명, DT_상점명) = False Then
            Exit Sub
        End If
        StoreSourceGrid.DataSource = DT_상점명

        temp = StoreSourceGrid.RowCount
        If temp < 1 Then
            Exit Sub
        End If

    End Sub
    Public Overloads Sub 해당_그룹_상점표시하기(S_그룹명 As String)
        ' If StoreSourceGrid is empty the loop does not run, and StoreGrid is simply left cleared.
        Dim DBG_ROW As Integer = StoreSourceGrid.RowCount - 1
        Dim EXC_ROW As Integer = 0
        StoreGrid.Rows.Clear()
        For I = 0 To DBG_ROW
            ' The comparison is exact and untrimmed, unlike the trimmed group names.
            If StoreSourceGrid.Rows(I).Cells("상점그룹").Value.ToString = S_그룹명 Then
                ' StoreGrid grows by one row per match, so its rows pack together in source order.
                ' The REC column keeps each store's RECNO for later updates.
                StoreGrid.RowCount = EXC_ROW + 1
                StoreGrid.Rows(EXC_ROW).Cells("전화번호").Value = StoreSourceGrid.Rows(I).Cells("전화번호").Value.ToString
                StoreGrid.Rows(EXC_ROW).Cells("상호").Value = StoreSourceGrid.Rows(I).Cells("상호").Value.ToString
                StoreGrid.Rows(EXC_ROW).Cells("상점지연시간").Value = StoreSourceGrid.Rows(I).Cells("지연시간").Value
                StoreGrid.Rows(EXC_ROW).Cells("상점그룹").Value = StoreSourceGrid.Rows(I).Cells("상점그룹").Value
                StoreGrid.Rows(EXC_ROW).Cells("REC").Value = StoreSourceGrid.Rows(I).Cells("RECNO").Value.ToString
                EXC_ROW = EXC_ROW + 1
            End If
        Next

    End Sub
    Private Sub SelectAllButton_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllButton.Click
        If Sel_그룹콜 = True Then
            Sel_그룹콜 = False
        Else
            Sel_그룹콜 = True
        End If
        For I = 0 To GroupNameGrid.RowCount - 1
            GroupSettingGrid.Rows(I).Cells(0).Value = Sel_그룹콜
        Next
    End Sub

    Private Sub SelectAllStoresButton_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllStoresButton.Click
        If Sel_상점명 = True Then
            Sel_상점명 = False
        Else
            Sel_상점명 = True
        End If
        For I = 0 To StoreGrid.RowCount - 1
            StoreGrid.Rows(I).Cells(0).Value = Sel_상점명
        Next
    End Sub

    Private Sub HiddenActionButton_Click(sender As Object, e As EventArgs) Handles HiddenActionButton.Click
        Call 지연시간_설정_읽어오기()
    End Sub
    Private Sub StoreGroupChangeButton_Click(sender As System.Object, e As System.EventArgs) Handles StoreGroupChangeButton.Click
        Dim UPDATE_OK_NO As Boolean
        Dim S_그룹명칭 As String = GroupNameTextBox.Text
        ' The target group is whatever is typed in GroupNameTextBox; the name is not checked
        ' against the group list.
        If MsgBox("선택한 상점을 " + S_그룹명칭 + " 그룹으로 변경하시겠습니까 ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If
        If StoreGrid.RowCount < 1 Then
            Exit Sub
        End If
        UPDATE_OK_NO = False
        For I = 0 To StoreGrid.RowCount - 1
            If StoreGrid.Rows(I).Cells(0).Value = True Then
                ' Checked stores already in the target group are skipped, so they generate no
                ' update.
                If StoreGrid.Rows(I).Cells("상점그룹").Value.ToString <> S_그룹명칭 Then
                    Dim REC As Long = StoreGrid.Rows(I).Cells("REC").Value
                    Dim Save_SQL As String = ""

                    Save_SQL = "UPDATE 상점명_전화번호_테이블 "
                    Save_SQL = Save_SQL & "set 상점그룹= '" & SQL값(S_그룹명칭) & "'"
                    ' Each store is updated by its own RECNO, one statement per store.
                    Save_SQL = Save_SQL & " where recno = " & REC & ";"
                    If ServerRegistry.Server01.ExecuteSQL(Save_SQL) <> -1 Then
                        UPDATE_OK_NO = True
                    Else
                        MsgBox("Data Reader Save DataBase Error", MsgBoxStyle.Critical)
                    End If
                End If
            End If
        Next

        If UPDATE_OK_NO = True Then
            ' Stores are reloaded before the target group is shown, because the display reads
            ' StoreSourceGrid. Groups are rebuilt before delays are overlaid, as on load.
            Call 그룹설정_읽어오기()
            Call 상점_읽어오기()
            Call 해당_그룹_상점표시하기(S_그룹명칭)
            Call 지연시간_설정_읽어오기()
            GroupNameTextBox.Text = ""
            MsgBox("그룹명 변경 O.K")
        End If
        ' Runs whether or not any update succeeded.
        GroupSettingGrid.ClearSelection()
    End Sub
End Class
End Namespace

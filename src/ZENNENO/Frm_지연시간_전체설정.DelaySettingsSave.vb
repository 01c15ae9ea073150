' Code for a form that sets delivery delay times for the selected store. Picture controls show a
' selected or unselected image based on GlobalState.DelayLevel. The delay is written to
' BASE.dbo.NOT_TB_지연시간설정마스터 as SQL built in the shared GlobalState.gs_Sql, and stamped with the
' time read from Server01. A select-all toggle checks or unchecks the first column of the agency
' grid.
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores a delay picture's image when the pointer leaves it. The control's Name picks the
    ''' option, and matching DelayLevel picks the selected image. For example, with DelayLevel 10,
    ''' PIC_지연시간10 gets PIC_지연선택3's image and every other option gets its unselected image. The 40이상
    ''' option counts as selected only above 90, so a DelayLevel of 45 shows GetPictureBox28's image
    ''' there. Names not listed leave the image unchanged.
    ''' </summary>
    Public Sub P_메뉴_PIC_Leave(Pic_Leave As PictureBox)
        Select Case Pic_Leave.Name
            Case "PIC_지연시간1"
                If GlobalState.DelayLevel = 1 Then
                    Pic_Leave.Image = GetPictureBox23.Image
                Else
                    Pic_Leave.Image = GetPictureBox24.Image
                End If
            Case "PIC_지연시간5"
                If GlobalState.DelayLevel = 5 Then
                    Pic_Leave.Image = GetPictureBoxDelay05Selected.Image
                Else
                    Pic_Leave.Image = GetPictureBoxDelay05Unselected.Image
                End If
            Case "PIC_지연시간10"
                If GlobalState.DelayLevel = 10 Then
                    Pic_Leave.Image = PIC_지연선택3.Image
                Else
                    Pic_Leave.Image = GetPictureBoxDelay10Unselected.Image
                End If
            Case "PIC_지연시간15"
                If GlobalState.DelayLevel = 15 Then
                    Pic_Leave.Image = GetPictureBoxDelay15Selected.Image
                Else
                    Pic_Leave.Image = GetPictureBoxDelay15Unselected.Image
                End If
            Case "PIC_지연시간20"
                If GlobalState.DelayLevel = 20 Then
                    Pic_Leave.Image = GetPictureBoxDelay20Selected.Image
                Else
                    Pic_Leave.Image = GetPictureBoxDelay20Unselected.Image
                End If
            Case "PIC_지연시간30"
                If GlobalState.DelayLevel = 30 Then
                    Pic_Leave.Image = GetPictureBox35.Image
                Else
                    Pic_Leave.Image = GetPictureBoxDelay30Unselected.Image
                End If
            Case "PIC_지연시간40"
                If GlobalState.DelayLevel = 40 Then
                    Pic_Leave.Image = GetPictureBox19.Image
                Else
                    Pic_Leave.Image = GetPictureBox20.Image
                End If
            Case "PIC_지연시간40이상"
                If GlobalState.DelayLevel > 90 Then
                    Pic_Leave.Image = PIC_지연선택8.Image
                Else
                    Pic_Leave.Image = GetPictureBox28.Image
                End If
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' gn_전체지연_설정 sets the images of the two hover pictures. 1 pairs PictureBox14 with 17, 2 pairs
    ''' 18 with 13, 3 pairs 14 with 13, and any other value pairs 18 with 17.
    ''' </summary>
    Public Sub P_기본버턴_설정_초기화()
        Select Case GlobalState.gn_전체지연_설정
            Case 1
                GetHoverPicture05.Image = GetPictureBox14.Image
                GetHoverPicture04.Image = GetPictureBox17.Image
            Case 2
                GetHoverPicture05.Image = GetPictureBox18.Image
                GetHoverPicture04.Image = GetPictureBox13.Image
            Case 3
                GetHoverPicture05.Image = GetPictureBox14.Image
                GetHoverPicture04.Image = GetPictureBox13.Image
            Case Else
                GetHoverPicture05.Image = GetPictureBox18.Image
                GetHoverPicture04.Image = GetPictureBox17.Image
        End Select
    End Sub
    Public Sub P_배달지연버턴설정()
    End Sub
    Public Sub P_배달지연시간저장()
        ' A store that already has a 지연단계 2 row goes to SaveSessionStart, and one with none goes
        ' to SaveDailySummary. The export below runs in both cases.
        If ServerRegistry.Server01.GetOneValue("SELECT COUNT(*) FROM BASE.dbo.NOT_TB_지연시간설정마스터 WHERE 기본매장코드 = '" & GlobalState.gn_선택매장코드 & "' And 지연단계 = 2") > "0" Then
            Call ImageSwitcher.SaveSessionStart()
        Else
            Call ImageSwitcher.SaveDailySummary()
        End If

        Dim vs_sedate As String = ""
        ' The timestamp read from Server01 is the one passed to ExportAllRows.
        vs_sedate = ServerRegistry.Server01.GetSqlDateTime2

        Call RecordLoader.ExportAllRows(vs_sedate)
    End Sub
    Public Sub P_할증설정내용변경()
        Dim vs_Earlydate As String
        Dim vn_rowCnt As Integer

        ' The WHERE filters only on 기본매장코드, so every row of the store gets the new 지연시간 whatever
        ' its 지연단계.
        vs_Earlydate = ServerRegistry.Server01.GetSqlDateTime2
        vn_rowCnt = 0
        ' gs_Sql is shared global state, so it is reset here before the statement is built.
        GlobalState.gs_Sql = ""

        GlobalState.gs_Sql = "Update BASE.dbo.NOT_TB_지연시간설정마스터" & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "Set 지연시간 = " & GlobalState.DelayLevel & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & ",조작자ID = " & GlobalState.CurrentUser & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & ",수정일자 = '" & vs_Earlydate & "'" & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "Where 기본매장코드 = '" & GlobalState.gn_선택매장코드 & "'" & vbCrLf

        ' Only a -1 result counts as failure and raises the error box. Any other result passes
        ' silently.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gs_Sql) <> -1 Then
        Else
            MsgBox("설정 시간 변경 중 오류 발생.!", MsgBoxStyle.Critical)
        End If


    End Sub
    Public Sub P_할증설정내용저장()
        Dim vs_sqlDate As String
        Dim vs_EndDate As String

        vs_sqlDate = ServerRegistry.Server01.GetSqlDateTime2
        ' The first ten characters of the server timestamp are used as both 시작일자 and 종료일자. The
        ' full timestamp goes into 수정일자.
        vs_EndDate = Mid(vs_sqlDate, 1, 10)
        Dim gs_sql2 As String

        GlobalState.gs_Sql = "INSERT INTO BASE.DBO.NOT_TB_지연시간설정마스터    " & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "(             " & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "기본매장코드, 매장설정여부, 지연단계," & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "시작일자, 종료일자," & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & "지연시간, 조작자ID, 수정일자" & vbCrLf
        GlobalState.gs_Sql = GlobalState.gs_Sql & ")" & vbCrLf
        ' INSERT … SELECT with literal values in column order: store code, 매장설정여부 1, 지연단계 2, start
        ' date, end date, DelayLevel, CurrentUser, and the timestamp.
        gs_sql2 = "SELECT '" & GlobalState.gn_선택매장코드 & "'       ," & vbCrLf
        gs_sql2 = gs_sql2 & "1              ," & vbCrLf
        gs_sql2 = gs_sql2 & "2              ," & vbCrLf ' 할증용은 2로. 
        gs_sql2 = gs_sql2 & "'" & vs_EndDate & "'         ," & vbCrLf
        gs_sql2 = gs_sql2 & "'" & vs_EndDate & "'         ," & vbCrLf
        ' These two lines add only blank lines to the statement.
        gs_sql2 = gs_sql2 & vbCrLf
        gs_sql2 = gs_sql2 & vbCrLf
        gs_sql2 = gs_sql2 & " " & GlobalState.DelayLevel & "          ," & vbCrLf
        gs_sql2 = gs_sql2 & " " & GlobalState.CurrentUser & "          ," & vbCrLf
        gs_sql2 = gs_sql2 & "'" & vs_sqlDate & "'" & vbCrLf

        GlobalState.gs_Sql = GlobalState.gs_Sql & gs_sql2

        ' As in the update, only -1 is reported, here as an INSERT failure.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gs_Sql) <> -1 Then
        Else
            MsgBox("배달지연알림마스터 오류 발생.  INSERT 실패!!", MsgBoxStyle.Critical)
        End If


    End Sub


    ''' <summary>
    ''' Only clicks on column 0 in a data row go on. Header clicks give RowIndex -1 and exit.
    ''' </summary>
    Private Sub ToggleCheckBoxCell(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
        Else
            Exit Sub
        End If

        Dim ls_cbox_status As DataGridViewCheckBoxCell
        Dim ls_dgv_ma03 As DataGridView
        '체크박스가 있을 경우 체크되어 있으면 해제, 해제되어있으면 체크하게 구현
        ls_dgv_ma03 = DirectCast(sender, DataGridView)

        ' DirectCast requires the column 0 cell to be a DataGridViewCheckBoxCell. Any other cell
        ' type throws.
        ls_cbox_status = DirectCast(ls_dgv_ma03.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)

        ' A checked cell becomes unchecked, and any other value becomes checked.
        If ls_cbox_status.Value = True Then
            ls_cbox_status.Value = False
        Else
            ls_cbox_status.Value = True
        End If
    End Sub
    Private Sub OnCellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
    End Sub
    Private Sub 전체선택_Click(sender As System.Object, e As System.EventArgs)
        전체선택여부_확인하기()
    End Sub
    ''' <summary>
    ''' Each call flips _allSelected, so successive calls alternate between checking all rows and
    ''' unchecking all rows.
    ''' </summary>
    Public Sub 전체선택여부_확인하기()
        Dim vn_당월전체선택 As Integer

        If _allSelected = True Then
            _allSelected = False
        Else
            _allSelected = True
        End If

        ' Clearing first means that afterwards only column 0 cells can be selected.
        GetDataGridViewAgencyList.ClearSelection()
        If GetDataGridViewAgencyList.RowCount > 0 Then

            For vn_당월전체선택 = 0 To GetDataGridViewAgencyList.RowCount - 1
                GetDataGridViewAgencyList.Rows(vn_당월전체선택).Cells(0).Selected = _allSelected
                ' Pending window messages are handled between rows, so the grid repaints during
                ' long loops.
                System.Windows.Forms.Application.DoEvents()
                GetDataGridViewAgencyList.Rows(vn_당월전체선택).Cells(0).Value = _allSelected
            Next
        Else
            ' With an empty grid the flag has still been flipped, so the next call with rows
            ' applies the opposite state.
            Exit Sub
        End If

    End Sub


    Private Sub OnCloseClicked(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub OnLoadEvent(sender As Object, e As EventArgs)

    End Sub

End Class
End Namespace

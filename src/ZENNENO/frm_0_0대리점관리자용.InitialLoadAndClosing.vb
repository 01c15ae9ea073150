' Loads the form's starting data, shows the SMS balance and shared-data state, and closes the
' whole application when the form closes. It also keeps 35 grid column widths in
' _gridColumnWidths, saved to and read from DgvSize1.dat in the startup folder. GridSize1읽어오기
' fills that array and dbg전표보기1size조정 applies it to the content grid once _isReady is true, so
' reading should come first.
#Region "Imports및Namespace"
Imports System.Data.SqlClient
#End Region

Namespace ZENNENO

Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_상점충전 As System.Windows.Forms.Button
    Friend WithEvents Btn_기사충전 As System.Windows.Forms.Button
    Friend WithEvents Btn_이동정산등록 As System.Windows.Forms.Button
    Friend WithEvents Btn_사용자관리 As System.Windows.Forms.Button
    Friend WithEvents Btn_부가세_일괄설정 As System.Windows.Forms.Button
    Friend WithEvents Btn_기사거부콜설정_2025 As System.Windows.Forms.Button
    Friend WithEvents Btn_도착시간설정_2025 As System.Windows.Forms.Button
    Friend WithEvents Btn_배달지역설정_2025 As System.Windows.Forms.Button
    Friend WithEvents Btn_거리요금설정_2025 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점관리2025 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점_광고배너설정_2025 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점설정복사 As System.Windows.Forms.Button
    Friend WithEvents Btn_페널티설정 As System.Windows.Forms.Button
    Friend WithEvents Btn_기사콜거부설정 As System.Windows.Forms.Button
    Friend WithEvents Btn_기사관리_2025 As System.Windows.Forms.Button
    Friend WithEvents dbg_대리점_읽어두기_2025 As System.Windows.Forms.DataGridView

    Private Sub OnFormLoad7(sender As Object, e As System.EventArgs)
    End Sub


    '// 2025년 폼종료하기
    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs)
        '' 중지하기
        Me.WindowState = FormWindowState.Minimized
        ' The End statement after this call stops the process at once, so no code runs after this
        ' handler.
        ScriptTools.Helpers.ExitApplication()
        End
    End Sub

#Region "기사내용읽어오기"
    Public Sub 초기내용읽어오기()

        배달원읽기A()

        배달원상태읽기20210107()

    End Sub

    '// sms잔액읽어오기
    Public Sub sms잔액읽어오기()
        Dim mycn As New SqlConnection
        Dim mydr As SqlDataReader = Nothing
        Dim k As Integer = 0


        Dim SQLstr As String
        SQLstr = ""
        SQLstr = "Select  T1.대리점1 from tSmsJan as T1"
        SQLstr = SQLstr & " WHERE  T1.대리점1=" & AppGlobals.GlobalState.DatabaseName & ""
        SQLstr = SQLstr & ""

        Me.GetCodeLabel6.Text = ""
        ' Starts at 0, so when no row matches, the label shows "0".
        Dim myJanAck As Long = 0
        DataAccess2.ServerRegistry.Server01.GetReader(mycn, SQLstr, mydr)

        ' Only the first returned row is used.
        If mydr.Read Then
            myJanAck = CLng(mydr.Item("대리점1"))
        End If

        ' A negative balance turns the label red and adds a suffix: -1500 is shown as "-1,500 음수".
        If myJanAck < 0 Then
            Me.GetCodeLabel6.BackColor = Color.Red
            Me.GetCodeLabel6.Text = Format(myJanAck, "#,0 음수")
        Else
            Me.GetCodeLabel6.Text = Format(myJanAck, "#,0")
        End If

        ' Closes the connection and reader that GetReader opened.
        DataAccess2.ServerRegistry.Server01.CloseReader(mycn, mydr)

    End Sub

#End Region

    Public Sub 공유상태표시()

        ' A flag of 1 checks the box with red text on white. Any other value clears it and uses
        ' light blue. The state is then saved through 공유결정저장하기.
        If AppGlobals.GlobalState.배달의민족_데이타 = 1 Then
            Me.GetCheckBoxOne.Checked = True
            Me.GetCheckBoxOne.BackColor = Color.White
            Me.GetCheckBoxOne.ForeColor = Color.Red
        Else
            Me.GetCheckBoxOne.Checked = False
            Me.GetCheckBoxOne.BackColor = Color.FromArgb(160, 192, 246)
            Me.GetCheckBoxOne.ForeColor = Color.Black
        End If
        공유결정저장하기()

    End Sub
    Public Sub 첫화면사이즈표시하기()

        If Me.GetCheckBoxOne.Checked = True Then
            Me.CountLabel.Visible = True
        Else
            Me.CountLabel.Visible = False
        End If

    End Sub

    Public Sub 초기항목읽어오기()


        ' Fills slots 1 to 26. Slot 0 is never set here, and the slot between 22 and 24 is set
        ' through LastLabelIndex.
        _fieldLabels(1) = "업소전화번호"
        _fieldLabels(2) = "업소이름"
        _fieldLabels(3) = "업소지역동"
        _fieldLabels(4) = "업소지역동건물명"
        _fieldLabels(5) = "콜정보위치X값"
        _fieldLabels(6) = "콜정보위치Y값"
        _fieldLabels(7) = "기사등급"
        _fieldLabels(8) = "광고주문"
        _fieldLabels(9) = "ID"
        _fieldLabels(10) = "배송완료"
        _fieldLabels(11) = "grade"
        _fieldLabels(12) = "연번"
        _fieldLabels(13) = "도로명"
        _fieldLabels(14) = "업소명"
        _fieldLabels(15) = "도로명key"
        _fieldLabels(16) = "접수시간"
        _fieldLabels(17) = "종료시간"
        _fieldLabels(18) = "출발시간"
        _fieldLabels(19) = "너비20"
        _fieldLabels(20) = "높이20"
        _fieldLabels(21) = "길이20"
        _fieldLabels(22) = "개수20"
        _fieldLabels(LastLabelIndex) = "무게20"
        _fieldLabels(24) = "부가세20"
        _fieldLabels(25) = "송금"
        _fieldLabels(26) = "출금"

    End Sub

    Public Sub dbg전표보기1size조정()
        ' Does nothing until _isReady is true, so calling it before the grid is ready has no
        ' effect.
        If _isReady = False Then Exit Sub

        Dim myJ As Integer

        ' Touches columns 0 to 34, so the grid must have at least 35 columns.
        For myJ = 0 To 34

            ' Any width below 20, including 0 from an unread file, becomes 100. For example, 15
            ' becomes 100 and is stored back, so the next save writes 100.
            If _gridColumnWidths(myJ) < 20 Then
                _gridColumnWidths(myJ) = 100
            End If

            Me.GetContentGrid.Columns(myJ).Width = _gridColumnWidths(myJ)
        Next


    End Sub


    Public Sub GridSize1읽어오기()

        ' If the file is missing or short, the error is skipped and the widths stay as they were.
        On Error Resume Next


        FileOpen(1, Application.StartupPath & "\DgvSize1.dat", OpenMode.Input)


        Dim myi As Integer
        For myi = 0 To 34
            Input(1, _gridColumnWidths(myi))
        Next

        FileClose(1)

    End Sub

    Public Sub GridSize1저장하기()

        On Error Resume Next

        ' File number 1 is shared with the reading method. The file is overwritten each time.
        FileOpen(1, Application.StartupPath & "\DgvSize1.dat", OpenMode.Output)


        Dim myi As Integer

        For myi = 0 To 34
            ' Write stores each value in a form that Input reads back, one value per pass of the
            ' loop.
            Write(1, _gridColumnWidths(myi))
        Next

        FileClose(1)


    End Sub

    Public Sub 변수내용을text로옮기기()

        ' Copies slots 1 to 8 and 13 of _rowValues into the controls. Slot 1 goes to
        ' StatusComboBox.
        TotalLabel2.Text = _rowValues(2)
        DateLabel.Text = _rowValues(3)
        ValueLabel.Text = _rowValues(4)
        TypeComboBox2.Text = _rowValues(5)
        GradeComboBox.Text = _rowValues(6)
        RegionComboBox3.Text = _rowValues(7)
        콜정보기사등급_배송정보_혹은보여주기.Text = _rowValues(8)

        StatusComboBox.Text = _rowValues(1)
        CodeTextBox3.Text = _rowValues(13)

    End Sub

End Class
End Namespace

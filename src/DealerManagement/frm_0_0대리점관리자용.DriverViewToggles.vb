Imports System.Reflection
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


    Private Sub OnCellMouseDown(e As Object, g As DataGridViewCellMouseEventArgs)

        ' 우클릭 메뉴 
        Me.Cursor = Cursors.Default

        If g.RowIndex < 0 Then Exit Sub

        If g.ColumnIndex >= 0 Then dealerGrid3.CurrentCell = dealerGrid3.Rows(g.RowIndex).Cells(g.ColumnIndex)

        _selectedRowIndex3 = g.RowIndex
        If g.Button = MouseButtons.Right Then
            totalLabel7.Text = StringTable.StringTable.GetResourceString(645118) & g.RowIndex & StringTable.StringTable.GetResourceString(645132) & g.ColumnIndex

            _targetRowIndex = g.RowIndex
            If (_targetRowIndex < 0) Or (_targetRowIndex > dealerGrid3.RowCount + 1) Then Exit Sub
            If _previousRowIndex = _targetRowIndex Then Exit Sub
            dealerGrid3.ClearSelection()

            Dim tmpsign As Integer = 1

            Dim i As Integer

            ' 드레그하여 이동 
            dealerGrid3.Rows(_previousRowIndex).Cells(StringTable.StringTable.GetResourceString(645156)).Value = _targetRowIndex

            If _previousRowIndex > _targetRowIndex Then
                tmpsign = 1
            Else
                tmpsign = -1
            End If

            For i = _targetRowIndex To _previousRowIndex Step tmpsign

                If Not i = _previousRowIndex Then
                    dealerGrid3.Rows(i).Cells(StringTable.StringTable.GetResourceString(645172)).Value = i + tmpsign
                End If

                '  기사배정정보와 리더 DB를 일치화
                If GlobalState.logQueries Then
                    GlobalState.gc_SqlQuery = StringTable.StringTable.GetResourceString(645188)
                    GlobalState.gc_SqlQuery &= StringTable.StringTable.GetResourceString(645230) & dealerGrid3.Rows(i).Cells(StringTable.StringTable.GetResourceString(645256)).Value & StringTable.StringTable.GetResourceString(645272) & dealerGrid3.Rows(i).Cells(StringTable.StringTable.GetResourceString(645302)).Value

                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.gc_SqlQuery) = -1 Then
                        MsgBox(StringTable.StringTable.GetResourceString(645316), MsgBoxStyle.Critical)
                    End If
                Else

                    GlobalState.gc_SqlQuery = StringTable.StringTable.GetResourceString(645356)
                    GlobalState.gc_SqlQuery &= StringTable.StringTable.GetResourceString(645398) & dealerGrid3.Rows(i).Cells(StringTable.StringTable.GetResourceString(645420)).Value & StringTable.StringTable.GetResourceString(645436) & dealerGrid3.Rows(i).Cells(StringTable.StringTable.GetResourceString(645466)).Value

                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.gc_SqlQuery) = -1 Then
                        ' 주문배차에서 배차를 실패한 경우..
                        MsgBox(StringTable.StringTable.GetResourceString(645480), MsgBoxStyle.Critical)
                    End If

                End If
            Next
            dealerGrid3.Sort(dealerGrid3.Columns(StringTable.StringTable.GetResourceString(645516)), System.ComponentModel.ListSortDirection.Ascending)
            dealerGrid3.Rows(_targetRowIndex).Selected = True
            기사배정읽어오기_갱신_20210109()

        End If
    End Sub

    Private Sub OnOwnCallToggleClicked(e As Object, g As EventArgs)

        If activeCheckBox3.Checked = True Then

            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(645532), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                activeCheckBox3.Checked = True
                GlobalState.ownCallSelected = 1
                기사_자사타사콜선택여부_저장하기(1)
            Else
                activeCheckBox3.Checked = False
                GlobalState.ownCallSelected = 0
            End If
        Else
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(645666), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                activeCheckBox3.Checked = False
                GlobalState.ownCallSelected = 0
                기사_자사타사콜선택여부_저장하기(0)
            Else
                activeCheckBox3.Checked = True
                GlobalState.ownCallSelected = 1
            End If
        End If
    End Sub

    Private Sub OnBalloonToggleClicked(e As Object, g As EventArgs)


        If enableCheckBox.Checked = True Then
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(645804), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                enableCheckBox.Checked = True
                GlobalState.hideBalloons = 1
                기사_상세주소_볼이지않기설정(1)
            Else
                GlobalState.hideBalloons = 0
                enableCheckBox.Checked = False
            End If
        Else
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(645938), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                enableCheckBox.Checked = False
                GlobalState.hideBalloons = 0
                기사_상세주소_볼이지않기설정(0)
            Else
                enableCheckBox.Checked = True
                GlobalState.hideBalloons = 1
            End If

        End If


    End Sub

    Private Sub EnableDoubleBuffering(e As DataGridView)
        Dim dgvType As Type = e.GetType()
        Dim pi As PropertyInfo = dgvType.GetProperty("DoubleBuffered",
            BindingFlags.Instance Or BindingFlags.NonPublic)
        pi.SetValue(e, True, Nothing)
    End Sub

    Private Sub OnPastCallsFirstToggled(e As Object, g As EventArgs)
        If CheckBox1.Checked Then  ' 체크되어 있으면
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(646122), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                CheckBox1.Checked = True
                GlobalState.pastCallsFirst = 1
                기사_콜과거순서로만보기(1)
            Else
                CheckBox1.Checked = False
                GlobalState.pastCallsFirst = 0
            End If
        Else
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(646232), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                CheckBox1.Checked = False
                GlobalState.pastCallsFirst = 0
                기사_콜과거순서로만보기(0)
            Else
                CheckBox1.Checked = True
                GlobalState.pastCallsFirst = 1
            End If
        End If
    End Sub

    Private Sub OnRemainingTimeSortToggled(e As Object, g As EventArgs)
        If defaultCheckBox.Checked Then
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(646348), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                defaultCheckBox.Checked = True
                GlobalState.remainingTimeSort = 1
                기사_콜_남은시간순서로만보기(1)
                _hasPromotion = True
                _sortColumnName = StringTable.StringTable.GetResourceString(646462)
            Else
                defaultCheckBox.Checked = False
                GlobalState.remainingTimeSort = 0
                _hasPromotion = False
                _sortColumnName = ""
            End If
        Else
            Dim Rintvalue As Boolean = MsgBox(StringTable.StringTable.GetResourceString(646472), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Rintvalue Then '  예 
                defaultCheckBox.Checked = False
                GlobalState.remainingTimeSort = 0
                기사_콜_남은시간순서로만보기(0)
                _hasPromotion = False
                _sortColumnName = ""
            Else
                defaultCheckBox.Checked = True
                GlobalState.remainingTimeSort = 1
                _hasPromotion = True
                _sortColumnName = StringTable.StringTable.GetResourceString(646608)
            End If
        End If

    End Sub

    Private Sub OnClearSelectionClicked(e As Object, g As EventArgs)
        accountGrid.ClearSelection()
    End Sub

    Private Sub OnGridCellClick7(e As Object, g As DataGridViewCellEventArgs)

    End Sub

    Public Sub 통합가상계좌_삭제후_다시기록한다_20210405()

        GlobalState.gc_SqlQuery = StringTable.StringTable.GetResourceString(646618) & _driverCode & StringTable.StringTable.GetResourceString(646730)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(646738) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(646774) & _driverCode & StringTable.StringTable.GetResourceString(646806)
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.gc_SqlQuery) = -1 Then
            MsgBox("통합가상계좌 삭제에 실패했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If amountInput3.Text = "" Then amountInput3.TextNoComma = "0"

        ResponseCode = fifthTextBox.Text
        ErrorCode = secondComboBox.Text
        ResponseDetail = fourthTextBox.Text
        TransactionId = amountInput3.TextNoComma

        GlobalState.gc_SqlQuery = StringTable.StringTable.GetResourceString(646856)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(646940)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(646996)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647054)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647178)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647204)

        If Defaults.ServerRegion.Trim = "" And _customerNameFilter.Trim <> "" Then
            Defaults.ServerRegion = _customerNameFilter.Trim
        End If

        If Defaults.ServerVersion.Trim = "" And _customerAddressFilter.Trim <> "" Then
            Defaults.ServerVersion = _customerAddressFilter.Trim
        End If

        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647224) & Defaults.ServerRegion & StringTable.StringTable.GetResourceString(647230)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647244) & Defaults.ServerVersion & StringTable.StringTable.GetResourceString(647250)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647264) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(647270)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647284)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647300) & _driverCode & StringTable.StringTable.GetResourceString(647306)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647320)

        Dim flagValue As Integer
        flagValue = 0
        If fifthCheckBox.Checked Then
            If sixthCheckBox.Checked Then
                flagValue = 2
            Else
                flagValue = 1
            End If
        Else
            sixthCheckBox.Checked = False
            flagValue = 0
        End If

        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647340) & flagValue & StringTable.StringTable.GetResourceString(647350)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647364) & secondComboBox.Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(647374)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647386) & fifthTextBox.Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(647396)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647408) & fourthTextBox.Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(647418)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647430) & amountInput3.TextNoComma & StringTable.StringTable.GetResourceString(647440)
        GlobalState.gc_SqlQuery = GlobalState.gc_SqlQuery & StringTable.StringTable.GetResourceString(647452)

        If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.gc_SqlQuery) = -1 Then
            Exit Sub
        End If
        MsgBox("통합가상계좌 저장에 실패했습니다.", MsgBoxStyle.Critical)

    End Sub


    Private Sub OnSaveDepositBalanceClicked(e As Object, g As EventArgs)
        If MsgBox("대리점 금액유지 잔액을 수정하시겠습니까?" + vbNewLine, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            GlobalState.depositBalance = quantityInput.TextNoComma
            대리점금액유지잔액저장(GlobalState.depositBalance)
        End If
    End Sub
End Class
End Namespace

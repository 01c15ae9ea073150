' Loads agency rows into RateGrid and turns the neighbourhood grid and the section-fee grid into
' pipe-separated strings kept in form fields. A trailing ")" on a neighbourhood name marks it as
' selected. 동이름표시정리하기 adds or strips that mark in the grid, and PS_배달가능동_만들기_20220411 rebuilds it
' while joining the names into _deliverableDongs. 구간거리요금설정읽어오기 encodes the fee rows into
' _currentAreaKey. Each routine except the sort uses On Error Resume Next, so a failing statement
' is skipped and the routine keeps going.
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits Form


    Public Sub 대리점읽어오기()
        On Error Resume Next
        ' Unbinding first means a failed query leaves the grid empty rather than still showing the
        ' previous table.
        RateGrid.DataSource = Nothing

        Dim Rc As Integer
        Dim vSql As String = ""

        ' The query is two constant fragments joined together; GetDatatable fills _agencyTable
        ' through _agencyAdapter and returns False on failure.
        vSql = m_const.strSql01
        vSql += m_const.strSql02

        If Not DataLayer.DataAccess3.SqlHelper.GetDatatable(vSql, _agencyAdapter, _agencyTable) Then
            MessageBox.Show("대리점 등록된 데이타를 읽어오는 도중에 문제가 발생되었습니다.")
            Exit Sub
        End If

        RateGrid.DataSource = _agencyTable

        Rc = RateGrid.RowCount
        ' The column width is set only when the bound table has at least one row.
        If Rc < 1 Then Exit Sub

        RateGrid.Columns(0).Width = 200

    End Sub

    Public Sub 동이름표시정리하기()

        Dim Row_Cnt As Integer = 0
        Dim Str14 As String = ""

        On Error Resume Next

        ' The loop runs from 0 to RowCount - 2, so the last grid row is never processed, and a
        ' grid with a single row is left unchanged.
        Row_Cnt = DongGrid.RowCount - 1

        If Row_Cnt > 0 Then

            For Row_Index As Integer = 0 To Row_Cnt - 1

                Dim len_ As Integer = 0

                Str14 = Trim("" & DongGrid.Rows(Row_Index).Cells("배달가능/지역").Value.ToString)

                len_ = Len(Str14)

                If Str14 <> "" And Str14.Replace(" ", "").Trim <> "" Then

                    If DongGrid.Rows(Row_Index).Cells("선택").Value > 0 Then

                        If len_ > 1 Then

                            ' A name that ends in "(" or ")" is left as it is. Any other selected name
                            ' gets ")" appended.
                            If Mid(Str14, len_, 1) = "(" Or Mid(Str14, len_, 1) = ")" Then

                            Else
                                If len_ > 1 Then DongGrid.Rows(Row_Index).Cells("배달가능/지역").Value = Str14 & ")"

                            End If

                        End If
                    Else

                        ' Unselected rows lose one trailing ")", so "AB)" becomes "AB", while a
                        ' trailing "(" stays.
                        If Mid(Str14, len_, 1) = ")" Then

                            DongGrid.Rows(Row_Index).Cells("배달가능/지역").Value = Mid(Str14, 1, len_ - 1)
                        Else

                        End If

                    End If
                End If
            Next
        End If
    End Sub

    Public Sub 그리드정렬()
        ' Rows are reordered in place, so row indexes change for the routines that walk DongGrid
        ' afterwards.
        DongGrid.Sort(DongGrid.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Public Sub PS_배달가능동_만들기_20220411()
        On Error Resume Next

        Dim Rc As Integer = 0
        Dim For_Index As Integer
        Dim Str14 As String
        Dim Int64_Val As Int64
        Dim Int32_Val As Integer

        Rc = DongGrid.RowCount
        _deliverableDongs = ""

        If Rc > 0 Then

            For For_Index = 0 To Rc - 1
                Str14 = ""
                Int64_Val = 0
                If Len(Trim("" & DongGrid.Rows(For_Index).Cells("배달가능/지역").Value.ToString)) > 0 Then

                    ' Every "(" is removed, and ")" is appended when 선택 is nonzero. For example, a
                    ' selected "A" and an unselected "B" give "A)|B". A name that already ends in
                    ' ")" keeps that mark.
                    Str14 = Trim("" & DongGrid.Rows(For_Index).Cells("배달가능/지역").Value.ToString.Replace("(", ""))
                    Int64_Val = DongGrid.Rows(For_Index).Cells("선택").Value

                    If Int64_Val <> 0 Then

                        Str14 = Str14 & ")"

                    Else
                    End If

                    Int32_Val = 0
                    Int32_Val = Len(Str14)

                    If Int32_Val > 0 Then
                        If Len(_deliverableDongs) > 0 Then

                            _deliverableDongs = _deliverableDongs & "|" & Str14
                        Else

                            _deliverableDongs = Str14
                        End If
                    End If
                End If
            Next
        End If

    End Sub

    Public Sub 구간거리요금설정읽어오기()
        On Error Resume Next

        Dim Rc As Integer = 0
        Dim For_Index As Integer
        Dim Str14 As String
        Dim 거리 As Integer
        Dim 순서 As Integer
        Dim 금액 As Integer

        Rc = SectionFeeGrid.RowCount
        _currentAreaKey = ""

        If Rc > 0 Then

            For For_Index = 0 To Rc - 1
                Str14 = ""
                거리 = 0
                순서 = 0
                금액 = 0
                거리 = SectionFeeGrid.Rows(For_Index).Cells(0).Value
                순서 = SectionFeeGrid.Rows(For_Index).Cells(1).Value
                금액 = SectionFeeGrid.Rows(For_Index).Cells(2).Value

                ' Rows whose order or amount is zero or less are dropped. A cell that fails to
                ' convert leaves its variable at the 0 set just above. For example, rows
                ' (500,1,3000) and (1000,2,4000) give "500_1_3000|1000_2_4000".
                If 순서 > 0 And 금액 > 0 Then
                    If Len(_currentAreaKey) = 0 Then
                        _currentAreaKey = 거리 & "_" & 순서 & "_" & 금액
                    Else
                        _currentAreaKey = _currentAreaKey & "|" & 거리 & "_" & 순서 & "_" & 금액
                    End If
                Else
                End If
            Next
        End If

    End Sub

End Class
End Namespace

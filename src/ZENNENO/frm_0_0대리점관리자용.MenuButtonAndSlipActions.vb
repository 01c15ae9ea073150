' Routes clicks on the form's menu buttons to modal sub-forms, and runs the action chosen for one
' row of the slip grid. OnMenuButtonClick first, for UserType 1 with EmployeeRecordId 0, calls
' 대리점권한설정_사용자입력하기 and gives up if the id is still 0. It then clears _dispatchActive, hides
' ContentPanel5 and branches on the sender's Name. The two slip handlers check the cell against
' GetAccountGrid, make it current, call 선택전표내용접수내용자료전달하기20141112 and then dispatch on S_할일 to
' payment, driver, fee or cancel routines. Each slip handler sets SlipRefreshEnabled to True after
' its Try block, and 자료읽기일시중지 sets _isMonitoring before calling 감시상태변경.
Option Explicit On

Imports System.Data.SqlClient

Imports Microsoft.Office
Imports Microsoft.Office.Interop

Imports CefSharp

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every menu button shares this handler, and the button's Name picks the action, so renaming a
    ''' button changes which branch runs or sends it to Case Else.
    ''' </summary>
    Private Sub OnMenuButtonClick(sender As Object, e As EventArgs)
        If AppGlobals.GlobalState.UserType = 1 Then
            '대리점의 경우에만 체크하면 됩니다.

            '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
            If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                대리점권한설정_사용자입력하기()

                ' The id is checked a second time because the input routine may still leave it at
                ' 0. In that case the click ends here, before _dispatchActive or any panel is
                ' touched.
                If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                    MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                    Exit Sub
                End If
            End If
        End If

        '뭔가를 클릭했으면 전표갱신 일시 중지.
        _dispatchActive = False

        ' ContentPanel5 is hidden on every click that passes the login check, even one whose name
        ' matches no Case.
        ContentPanel5().Visible = False


        ' sender is read late-bound, so a sender with no Name property raises an error at run
        ' time. For example, a button named "메뉴_조회하기" takes the slip-view branch.
        Dim s_할일 As String = sender.Name

        Select Case s_할일
            Case "메뉴_입력하기"
                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If
                End If

                '양식을 숨김...
                SecondPanel2().Visible = False
                ' The second and third panels are hidden before the modal form opens and are not
                ' shown again in this method.
                ThirdPanel2().Visible = False

                ' Moves to the first tab, sets the screen name from the string table and copies
                ' images from frm_버턴모음. GetIconPictureBox is assigned twice, so it ends up showing
                ' ButtonPictureBox6's image.
                MainTabControl().SelectedIndex = 0
                AppGlobals.GlobalState.CurrentScreenName = StringTable.StringTable.GetResourceString(805042)
                GetIconPictureBox().Image = frm_버턴모음.ButtonPictureBox1().Image
                LogoPictureBox2().Image = frm_버턴모음.ButtonPictureBox2().Image
                GetPhotoPictureBox().Image = frm_버턴모음.ButtonPictureBox3().Image
                GetBannerPictureBox().Image = frm_버턴모음.ButtonPictureBox4().Image
                GetLogoPictureBox().Image = frm_버턴모음.ButtonPictureBox5().Image
                GetIconPictureBox().Image = frm_버턴모음.ButtonPictureBox6().Image
                _dispatchActive = False

                ' ShowDialog blocks until 상점관리A closes, so nothing after this Case runs until
                ' then.
                frm_0_0_상점관리A.ShowDialog()
            Case "메뉴_무선접수자자료_전달_접수내용작성하기_20191120"
                _dispatchActive = False


                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If
                End If

                ' ShowDialog blocks. The old area names are saved before the form appears, and the
                ' fee-area check runs after the form is closed.
                frm_0_A_무선접수_자료전달_위탁대리점용_20191120.WindowState = FormWindowState.Maximized
                변경전동이름저장하기_20170217()
                frm_0_A_무선접수_자료전달_위탁대리점용_20191120.ShowDialog()
                거리요금제설정_배달가능지역_변경확인_20170217()

            Case "메뉴_조회하기"
                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

                '새로자료 폼 로드에서 처리함...

                If AppGlobals.GlobalState.UserType = 1 Then

                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If


                ' Only an AdminLevel equal to one of these two resource strings opens the slip
                ' view. Any other level gets the message and the method exits. Each branch below
                ' compares against its own pair of ids.
                If AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805262) Or AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805272) Then

                    ' ShowFirstInputScreen is cleared before the dialog opens, so the flag is
                    ' already set when the form loads.
                    AppGlobals.GlobalState.ShowFirstInputScreen = False


                    frm_9_전표조회_관리자용.ShowDialog()
                    ' Close runs only after ShowDialog has returned.
                    frm_9_전표조회_관리자용.Close()

                Else

                    MsgBox("대리점/지사 관리자 전용입니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            Case "메뉴_전화로입력하기"
                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False


                '새로자료 폼 로드에서 처리함...

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If


                ' The same two-string AdminLevel gate as the slip view, but with a different pair
                ' of resource ids.
                If AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805412) Or AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805422) Then

                    frm_0_설정_배달도착시간설정.ShowDialog()

                Else

                    MsgBox("대리점/지사 관리자 전용입니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            Case "메뉴_20191120_무선접수_계약점없음_입력하기"
                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If

                ' The condition reads AutoStart, ItemTotal and OfficeMode, and both outcomes open
                ' frm_E_기사거부_지사에서_등록_2019 modally.
                If (AppSettings.Defaults.AutoStart Or App.DataAccess.ReportBuilder.ItemTotal = 1 Or AppGlobals.GlobalState.OfficeMode = 1) Then

                    frm_E_기사거부_지사에서_등록_2019.ShowDialog()
                Else
                    frm_E_기사거부_지사에서_등록_2019.ShowDialog()

                End If

            Case "메뉴_E_계약점관리_일반상점"
                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If

                ' Same gate pattern, and it opens the banner form only for the two matching admin
                ' levels.
                If AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805670) Or AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805680) Then

                    frm_0_설정_E_상점_배너광고만들기_20240811.ShowDialog()

                Else

                    MsgBox("대리점/지사 관리자 전용입니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            Case "메뉴_20191120_무선접수_입력_전화_대리점_관리_자료_보조메뉴"
                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False


                '새로자료 폼 로드에서 처리함...

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If


                ' Same gate pattern, and it opens the area and distance-fee copy form only for the
                ' two matching admin levels.
                If AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805810) Or AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805820) Then

                    frm_0_0_C_상점설정_동명_거리요금제_복사하기.ShowDialog()

                Else

                    MsgBox("대리점/지사 관리자 전용입니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            Case "메뉴_20191120_대리점_지사_기사_관리_보조메뉴D"

                _dispatchActive = False

                '양식을 숨김...
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

                '새로자료 폼 로드에서 처리함...

                If AppGlobals.GlobalState.UserType = 1 Then
                    '대리점의 경우에만 체크하면 됩니다.

                    '제어판과 사원테이블 체크하여... 이번 d클릭 작업 취소
                    If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                        대리점권한설정_사용자입력하기()

                        If AppGlobals.GlobalState.EmployeeRecordId = 0 Then
                            MsgBox("동명이인으로 로그인 하는데 실패하여 접수내용을 입력할수 없습니다", MsgBoxStyle.Critical, "로그인 중 문제발생")
                            Exit Sub
                        End If
                    End If

                End If

                ' Same gate pattern, and it opens the driver form only for the two matching admin
                ' levels.
                If AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805956) Or AppGlobals.GlobalState.AdminLevel = StringTable.StringTable.GetResourceString(805966) Then

                    frm_0_0_기사관리_2025_01.ShowDialog()


                Else

                    MsgBox("대리점/지사 관리자 전용입니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            ' An unmatched name stops here. _dispatchActive is already False and ContentPanel5 is
            ' already hidden.
            Case Else
        End Select


    End Sub

    ''' <summary>
    ''' Has an empty body, so any event wired to it does nothing.
    ''' </summary>
    Private Sub OnPlaceholderClick9(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Runs one slip action on the cell at rowIndex and colIndex. Out-of-range indices return
    ''' quietly. For example, row 5 in a grid with RowCount 5 fails the check because 5 &gt;= 5.
    ''' </summary>
    Public Sub 전표보기_셀더블클릭_처리(rowIndex As Integer, colIndex As Integer, S_할일 As String)

        Dim e As DataGridViewCellEventArgs

        Try

            ' A missing grid ends the call before any index is checked.
            If GetAccountGrid() Is Nothing Then Exit Sub

            If rowIndex < 0 Or colIndex < 0 Then Exit Sub
            If rowIndex >= GetAccountGrid().RowCount Then Exit Sub
            If colIndex >= GetAccountGrid().ColumnCount Then Exit Sub

            ' The grid's current cell is moved to the target first, so the selection matches the
            ' row before any routine below runs.
            GetAccountGrid().CurrentCell = GetAccountGrid().Rows(rowIndex).Cells(colIndex)
            ' DataGridViewCellEventArgs takes the column first and the row second. The "기사배정" case
            ' hands this to OnGridCellClick6 as if that cell had been clicked.
            e = New DataGridViewCellEventArgs(colIndex, rowIndex)


            선택전표내용접수내용자료전달하기20141112()

            ' "선결" codes call 결제방식_현금으로변경, "외상" codes call 결제방식_카드로변경 and "카드" codes call
            ' 결제방식_선결로변경. Each gets the S_할일 value passed on unchanged. An S_할일 that matches no
            ' Case does nothing after the data-transfer call.
            Select Case S_할일

                Case "선결21", "선결22"
                    Dim S_기사명 As String = ""

                    결제방식_현금으로변경(S_할일)
                Case "외상21", "외상22"
                    Dim s_외상기사명 As String = ""

                    결제방식_카드로변경(S_할일)
                Case "카드21", "카드22"
                    Dim s_카드기사명 As String = ""

                    결제방식_선결로변경(S_할일)

                Case "기사배정"

                    OnGridCellClick6(GetAccountGrid(), e)
                Case "전표수정하기"

                    ' rowIndex is stored in _currentRow before the fee routine runs, and
                    ' "배달요금설정_대리점_20170217" and "취소" do the same.
                    _currentRow = rowIndex


                    '''******************************************************************
                    '''배달요금 추가
                    배달요금추가변경()


                Case "배달요금설정_대리점_20170217"
                    _currentRow = rowIndex


                    배달요금_대리점추가할증()


                ' Cancelling is offered only by this handler. 전표처리_클릭_처리 has no "취소" case.
                Case "취소"
                    _currentRow = rowIndex


                    해당_전표취소_선택()


            End Select

        Catch ex As Exception
            ' The exception is shown and not rethrown, so the caller never sees it.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' Any exception in the Try is shown to the user, and refresh is still turned back on. Exit
        ' Sub inside the Try skips this line, so a rejected row leaves SlipRefreshEnabled as it was.
        AppGlobals.GlobalState.SlipRefreshEnabled = True

    End Sub

    ''' <summary>
    ''' Uses the same validation and dispatch as 전표보기_셀더블클릭_처리, adds "기사재배정" and drops "취소". Its
    ''' SlipRefreshEnabled line is likewise skipped when Exit Sub leaves from inside the Try.
    ''' </summary>
    Public Sub 전표처리_클릭_처리(rowIndex As Integer, colIndex As Integer, S_할일 As String, s_기사명 As String, s_기사대리점명 As String, L_기사REC As Long)

        Dim e As DataGridViewCellEventArgs

        Try

            If GetAccountGrid() Is Nothing Then Exit Sub

            If rowIndex < 0 Or colIndex < 0 Then Exit Sub
            If rowIndex >= GetAccountGrid().RowCount Then Exit Sub
            If colIndex >= GetAccountGrid().ColumnCount Then Exit Sub

            GetAccountGrid().CurrentCell = GetAccountGrid().Rows(rowIndex).Cells(colIndex)
            e = New DataGridViewCellEventArgs(colIndex, rowIndex)


            선택전표내용접수내용자료전달하기20141112()

            Select Case S_할일

                ' Reassignment passes the literal 1 together with the driver name and the driver's
                ' agency name to 기사배정하기_20230626.
                Case "기사재배정"

                    기사배정하기_20230626(1, s_기사명, s_기사대리점명)

                Case "선결21", "선결22"
                    Dim s_선결기사명 As String = ""

                    결제방식_현금으로변경(S_할일)
                Case "외상21", "외상22"
                    Dim s_외상기사명 As String = ""

                    결제방식_카드로변경(S_할일)
                Case "카드21", "카드22"
                    Dim s_카드기사명 As String = ""

                    결제방식_선결로변경(S_할일)

                Case "기사배정"


                    OnGridCellClick6(GetAccountGrid(), e)
                Case "전표수정하기"

                    _currentRow = rowIndex


                    '''******************************************************************
                    '''배달요금 추가
                    배달요금추가변경()


                Case "배달요금설정_대리점_20170217"
                    _currentRow = rowIndex


                    배달요금_대리점추가할증()


            End Select

        Catch ex As Exception
            ' As in the other handler, the error is only shown, and SlipRefreshEnabled is still
            ' set after the Try.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        AppGlobals.GlobalState.SlipRefreshEnabled = True

    End Sub


    '전표갱신 일시정지 플래그
    ''' <summary>
    ''' The flag is set before 감시상태변경 is called. Calling this again keeps it True, because nothing
    ''' here sets it back to False.
    ''' </summary>
    Public Sub 자료읽기일시중지()
        _isMonitoring = True

        감시상태변경()
    End Sub


End Class
End Namespace

' Shows today's store delivery orders in a grid, reloads them in the background, and filters the
' shown rows by a typed store name. Loading builds one query for the current day in S_원본명령문.
' DataWorker fetches it into DT_상점주문; on completion the table is bound to StoreOrderSourceGrid and
' copied, with some columns reformatted, into StoreOrderGrid. OneMinuteTimer and the reload button
' start the same worker again, but not while it is still busy. The search boxes keep the last
' accepted text as a baseline, refuse paste-sized jumps, and rebuild StoreOrderGrid from the
' source grid through a phonetic match.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports PhoneticMatching

Namespace ZENNENO
Public Class Frm_0_통계_1_상점접수내역보기

    '-----------------------------------------------------------
    '내    용 :
    '   접수내역을 검색 처리한다. 실시간 주문 상점의 주문건을 출력한다.
    '-----------------------------------------------------------

    Dim S_상점주문_읽기명령문 As String
    Dim S_검색조건_시작 As String = ""   '시작 검색 조건 변수
    Dim S_추가쿼리 As String = ""
    Dim S_검색조건_끝 As String = ""

    Dim I_전체건_숫자 As Integer = 0       '출력 숫자 확인용

    Dim STR_PWG_명령문 As String() '프로모션 명령문

#Region " DB 인식변환용 변수 선언부 "

    '기사정보DB용 DataTable/DataAdapter 선언
    Dim DT_MEMBER As DataTable
    Dim ADT_MEMBER As SqlClient.SqlDataAdapter

    Dim B_IMsi_직원만보기 As Boolean = False

#End Region

#Region " 상점정보용 변수 선언부 "

    Dim S_상점읽기명령문 As String = ""

#End Region

#Region " 대행처리용 변수 선언부 "

    Dim S_원본명령문 As String = ""     '최초 명령부를 지속적으로 변경하면 혼동이 오기때문에 따로 둔다.

    ''' <summary>
    ''' Filled by ServerRegistry.Server01.GetDatatable on the worker thread. It is bound to
    ''' StoreOrderSourceGrid only in RunWorkerCompleted, so the background step touches fields and
    ''' not controls.
    ''' </summary>
    Dim DT_상점주문 As DataTable
    Dim ADT_상점주문 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Set when a load succeeds. The completion handler binds the table only when it is True, so a
    ''' failed first load leaves the source grid unbound.
    ''' </summary>
    Dim B_실행여부 As Boolean = False

#End Region

#Region " 점포주문조회용 변수 선언부 "

    Dim B_상점_새로운주문있음 As Boolean = False

#End Region

    ''' <summary>
    ''' Baseline of the last text accepted from StoreSearchBox. It is also the word searched for by
    ''' 단어검색시작하기, even when DriverGrid is the grid being filtered.
    ''' </summary>
    Dim S_상점_이전문자열 As String = ""
    ''' <summary>
    ''' Baseline for DriverSearchBox, used only to measure how much its text grew between key
    ''' presses.
    ''' </summary>
    Dim S_기사_이전문자열 As String = ""

    ''' <summary>
    ''' Shared by both search boxes. KeyDown sets it when it detects a paste, and the next KeyUp
    ''' consumes it, skipping the baseline update and the refilter once.
    ''' </summary>
    Dim B_긴문자열_붙여넣음 As Boolean = False
    ''' <summary>
    ''' Shared by both search boxes: set on right-button down, then checked and cleared on mouse up.
    ''' </summary>
    Dim B_우클릭 As Boolean = False

    Dim I_기존_상점접수 As Integer = 0

    Dim B_텍스트박스_최초눌러짐 As Boolean = False

#Region " 폼 로드/언로드 "

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Clears the shared open flag in GlobalState as the form closes, so code reading it sees the
    ''' form as closed.
    ''' </summary>
    Private Sub Frm_0_통계_1_상점접수내역보기_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        GlobalState.B_상점접수내역보기폼_열림 = False
    End Sub

    Private Sub Frm_0_통계_1_상점접수내역보기_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' In office view the driver panel is hidden, and the driver rows are not copied from
        ' frm_0_0대리점관리자용.
        If GlobalState.B_사무실에서보기 = True Then
            DriverPanel.Visible = False
        Else
            DriverPanel.Visible = True
        End If

        ' The title names the database; S_추가쿼리 stays empty, so only the date condition is used.
        Me.Text = "님 접수[" & GlobalState.DatabaseName & "]"

        If GlobalState.B_사무실에서보기 = True Then

        Else
            '기사위치 체크 및 표시
            기사_다시읽어오기()
        End If

        접수내역_다시보기()

    End Sub

    ''' <summary>
    ''' Applies the shared widths from GlobalState to the first three DriverGrid columns, so
    ''' DriverGrid needs at least three columns.
    ''' </summary>
    Public Sub 기사간격조정()
        DriverGrid.Columns(0).Width = GlobalState.건수너비
        DriverGrid.Columns(1).Width = GlobalState.기사너비
        DriverGrid.Columns(2).Width = GlobalState.전화너비
    End Sub

#End Region

    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click

        접수내역_다시보기()

    End Sub

    ''' <summary>
    ''' Copies cell values by index from the DriverGrid on the default instance of frm_0_0대리점관리자용.
    ''' That grid needs at least as many columns as this one. When it has no rows, nothing here
    ''' changes.
    ''' </summary>
    Public Sub 기사_다시읽어오기()

        '폼이 붙게 되면 그때 사용함
        If My.Forms.frm_0_0대리점관리자용.DriverGrid.RowCount > 0 Then
            ' The row count is matched first so every Rows(S) used below exists; for example, 12
            ' source rows give 12 rows here.
            DriverGrid.RowCount = My.Forms.frm_0_0대리점관리자용.DriverGrid.RowCount

            For S = 0 To DriverGrid.RowCount - 1
                For t = 0 To DriverGrid.ColumnCount - 1
                    DriverGrid.Rows(S).Cells(t).Value = My.Forms.frm_0_0대리점관리자용.DriverGrid.Rows(S).Cells(t).Value
                Next
            Next

            기사간격조정()
        Else
            '그냥 창을 열었을 떄
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the query text is rebuilt before the worker starts, because DoWork reads
    ''' S_원본명령문. If a load is already running, the new text is used by the next timer tick instead.
    ''' </summary>
    Public Sub 접수내역_다시보기()
        검색조건만들기()
        상점주문_검색하기()
        If Not DataWorker.IsBusy Then
            DataWorker.RunWorkerAsync()
        End If
    End Sub

    Public Sub 상점주문_검색하기()
        Dim Str_BeGin As String = " Select * From view_최근배달주문 where 주문번호 is not null "

        Str_BeGin &= S_상점주문_읽기명령문

    End Sub

    ''' <summary>
    ''' Builds the day range from the local clock. Run at any moment of a day D, the condition
    ''' becomes 주문일시 between 'D 00:00:00' and 'D+1 00:00:00'. BETWEEN includes both ends, so an
    ''' order stamped exactly at the next midnight also matches.
    ''' </summary>
    Public Sub 검색조건만들기()

        Dim S_MyDateS_1 As String   '해당날짜의 시작
        Dim S_MyDateS_2 As String   '다음날짜의 시작
        Dim S_오늘날짜 As String
        Dim S_검색조건 As String = ""

        ' Restarting the timer pushes the next automatic reload a full interval away from this
        ' manual one.
        OneMinuteTimer.Stop()
        OneMinuteTimer.Start()

        ' From here on, a runtime error does not stop the method; execution continues with the
        ' next statement.
        On Error Resume Next

        RecordLoader.SetGridInternalProperty(StoreOrderGrid, True)

        '날짜 설정은 시간 검색하기위해서 사용
        S_오늘날짜 = Format(Now, "yyyy-MM-dd")
        S_MyDateS_1 = S_오늘날짜 & " 00:00:00"
        S_MyDateS_2 = Format(DateAdd("d", 1, Now), "yyyy-MM-dd") & " 00:00:00"
        S_검색조건 = " and (주문일시 between '" & S_MyDateS_1 & "' and '" & S_MyDateS_2 & "') "
        S_검색조건 &= S_추가쿼리

        ' The timer reuses this text unchanged, so the day range stays the one computed at the
        ' last rebuild until 검색조건만들기 runs again.
        S_원본명령문 = " Select * From view_최근배달주문 where 주문번호 is not null " & S_검색조건 & " order by 주문번호 "

    End Sub


    ''' <summary>
    ''' Runs on the worker thread. When GlobalState.B_자료읽기중지 is set or the load returns False,
    ''' B_실행여부 is not set here, so RunWorkerCompleted keeps whatever source binding it had.
    ''' </summary>
    Private Sub DataWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles DataWorker.DoWork

        If GlobalState.B_자료읽기중지 Then Exit Sub

        If ServerRegistry.Server01.GetDatatable(S_원본명령문, ADT_상점주문, DT_상점주문) = False Then
            Exit Sub
        Else
            B_실행여부 = True
        End If

    End Sub

    ''' <summary>
    ''' Paste guard: Ctrl+V, or text that has grown by more than two characters since the baseline,
    ''' counts as a paste. For example, baseline "ab" and box text "abcde" give 5 - 2 = 3 &gt; 2, so
    ''' the hint is shown and the next KeyUp is skipped.
    ''' </summary>
    Private Sub StoreSearchBox_KeyDown(sender As Object, e As KeyEventArgs) Handles StoreSearchBox.KeyDown

        ' Keys.ProcessKey comes from the IME while a Hangul syllable is being composed. Those
        ' presses are ignored so a half-built syllable is not treated as input.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        '긴문자열 붙여넣기 차단
        If e.KeyCode = Keys.V And e.Control = True Then
            StoreSearchBox.Focus()
            StoreSearchBox.HintDetails.HintText = "긴문자열 붙여넣기 차단"
            B_긴문자열_붙여넣음 = True
        Else
            If StoreSearchBox.Text.Length - S_상점_이전문자열.Length > 2 Then
                StoreSearchBox.Focus()
                StoreSearchBox.HintDetails.HintText = "긴문자열 붙여넣기 차단"
                B_긴문자열_붙여넣음 = True
            Else
                'PASS
            End If
        End If
    End Sub

    Private Sub StoreSearchBox_KeyUp(sender As Object, e As KeyEventArgs) Handles StoreSearchBox.KeyUp

        ' Consumes the paste flag: for this key the baseline is not updated and the grid is not
        ' refiltered.
        If B_긴문자열_붙여넣음 Then
            B_긴문자열_붙여넣음 = False
            Exit Sub
        End If

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        S_상점_이전문자열 = StoreSearchBox.Text

        ' Both branches refilter. With an empty baseline, 읽은상점_표시하기_20240705 copies every source
        ' row.
        If S_상점_이전문자열 = "" Then

            StoreSearchBox.Text = ""
            읽은상점_표시하기_20240705()

        Else
            읽은상점_표시하기_20240705()
        End If

    End Sub

    ''' <summary>
    ''' Maps a single initial consonant from ㄱ to ㅎ to a sample word and a code from 101 to 114, and
    ''' anything else to 120. Both results stay in local variables.
    ''' </summary>
    Public Sub 초성_한자검색_인경우(ByVal S_버턴 As String)

        Dim S_비교한글 As String = S_버턴
        Dim I_초성숫자 As Integer = 0

        Select Case S_버턴

            Case "ㄱ"
                S_비교한글 = "기사"
                I_초성숫자 = 101
            Case "ㄴ"
                I_초성숫자 = 102
                S_비교한글 = "나주"
            Case "ㄷ"
                I_초성숫자 = 103
                S_비교한글 = "동서"
            Case "ㄹ"
                I_초성숫자 = 104
                S_비교한글 = "라일"
            Case "ㅁ"
                I_초성숫자 = 105
                S_비교한글 = "마주"
            Case "ㅂ"
                I_초성숫자 = 106
                S_비교한글 = "박동"
            Case "ㅅ"
                I_초성숫자 = 107
                S_비교한글 = "사수"
            Case "ㅇ"
                I_초성숫자 = 108
                S_비교한글 = "이주"
            Case "ㅈ"
                I_초성숫자 = 109
                S_비교한글 = "지우"
            Case "ㅊ"
                I_초성숫자 = 110
                S_비교한글 = "차동"
            Case "ㅋ"
                I_초성숫자 = 111
                S_비교한글 = "커피"
            Case "ㅌ"
                I_초성숫자 = 112
                S_비교한글 = "태양"
            Case "ㅍ"
                I_초성숫자 = 113
                S_비교한글 = "포동"
            Case "ㅎ"
                I_초성숫자 = 114
                S_비교한글 = "하루"
            Case Else
                I_초성숫자 = 120
        End Select

        If I_초성숫자 = 120 Then Exit Sub

    End Sub

    ''' <summary>
    ''' After a right-click the baseline is reset to the box's current text. Text changed during the
    ''' click is then not counted as growth by the next KeyDown.
    ''' </summary>
    Private Sub StoreSearchBox_MouseUp(sender As Object, e As MouseEventArgs) Handles StoreSearchBox.MouseUp

        If e.Button = MouseButtons.Right Then

            If B_우클릭 = True Then
                StoreSearchBox.Focus()
                StoreSearchBox.HintDetails.HintText = "마우스 우클릭 메모리 초기화"
            End If


            B_우클릭 = False

            S_상점_이전문자열 = StoreSearchBox.Text

            Exit Sub

        End If

        B_우클릭 = False

    End Sub

    ''' <summary>
    ''' Any click restarts the reload timer, delaying an automatic refresh while the box is in use.
    ''' </summary>
    Private Sub StoreSearchBox_MouseDown(sender As Object, e As MouseEventArgs) Handles StoreSearchBox.MouseDown

        OneMinuteTimer.Stop()
        OneMinuteTimer.Start()

        If e.Button = MouseButtons.Right Then
            B_우클릭 = True
        Else
            B_우클릭 = False
        End If

    End Sub

    ''' <summary>
    ''' Clearing both the text and the baseline makes the filter treat the search as empty, so every
    ''' source row is shown again.
    ''' </summary>
    Private Sub StoreSearchAllButton_Click(sender As Object, e As EventArgs) Handles StoreSearchAllButton.Click
        StoreSearchBox.Text = ""
        S_상점_이전문자열 = ""
        읽은상점_표시하기_20240705()
    End Sub

    ''' <summary>
    ''' Same paste guard as the store box, measured against S_기사_이전문자열.
    ''' </summary>
    Private Sub DriverSearchBox_KeyDown(sender As Object, e As KeyEventArgs) Handles DriverSearchBox.KeyDown

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        '긴문자열 붙여넣기 차단
        If e.KeyCode = Keys.V And e.Control = True Then
            DriverSearchBox.Focus()
            DriverSearchBox.HintDetails.HintText = "긴문자열 붙여넣기 차단"
            B_긴문자열_붙여넣음 = True
        Else
            If DriverSearchBox.Text.Length - S_기사_이전문자열.Length > 2 Then
                DriverSearchBox.Focus()
                DriverSearchBox.HintDetails.HintText = "긴문자열 붙여넣기 차단"
                B_긴문자열_붙여넣음 = True
            Else
                'PASS
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records the accepted text as the driver baseline; no grid is refiltered from this box.
    ''' </summary>
    Private Sub DriverSearchBox_KeyUp(sender As Object, e As KeyEventArgs) Handles DriverSearchBox.KeyUp

        If B_긴문자열_붙여넣음 Then
            B_긴문자열_붙여넣음 = False
            Exit Sub
        End If

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        S_기사_이전문자열 = DriverSearchBox.Text

    End Sub

    ''' <summary>
    ''' Mirrors the store box: a right-click resets the driver baseline to the current text.
    ''' </summary>
    Private Sub DriverSearchBox_MouseUp(sender As Object, e As MouseEventArgs) Handles DriverSearchBox.MouseUp

        If e.Button = MouseButtons.Right Then

            If B_우클릭 = True Then
                DriverSearchBox.Focus()
                DriverSearchBox.HintDetails.HintText = "마우스 우클릭 메모리 초기화"
            End If

            B_우클릭 = False

            S_기사_이전문자열 = DriverSearchBox.Text

            If S_기사_이전문자열.Length > 0 Then

            Else
            End If
        Else

            B_우클릭 = False

        End If

    End Sub

    Private Sub DriverSearchBox_MouseDown(sender As Object, e As MouseEventArgs) Handles DriverSearchBox.MouseDown
        If e.Button = MouseButtons.Right Then
            B_우클릭 = True
        Else
            B_우클릭 = False
        End If
    End Sub

    Private Sub DriverSearchAllButton_Click(sender As Object, e As EventArgs) Handles DriverSearchAllButton.Click

    End Sub

    ''' <summary>
    ''' Decides whether s_비교할내용 matches the store search text; the word searched for comes from
    ''' S_상점_이전문자열, not from a parameter. The word is trimmed, uppercased and stripped of
    ''' apostrophes. An empty word returns without touching B_검색결과, so callers set it first.
    ''' </summary>
    Public Sub 단어검색시작하기(ByVal s_비교할내용 As String, ByRef B_검색결과 As Boolean, ByVal S_종류 As String)

        Dim s_원문내용 As String
        Dim s_검색단어 As String
        Dim i_검색위치 As Integer

        Dim I_IMsi_0 As Integer '갯수 확인
        Dim I_IMsi_2 As Integer '갯수 확인

        Dim S_영문제거된문자열2 As String
        Dim S_영문제거된문자열3 As String
        Dim S_영문제거된문자열4 As String
        Dim S_영문제거된문자열5 As String

        s_검색단어 = S_상점_이전문자열.Trim()
        s_검색단어 = UCase(s_검색단어).Replace("'", "")

        If s_검색단어.Trim = "" Then Exit Sub    '검색단어가 없으면 아무것도 하지않고 빠져 나간다

        I_IMsi_2 = 0
        I_IMsi_0 = 0

        ' A lone ㄱ, ㄴ, ㄷ or ㄹ is replaced by a fixed word, which is written back to the baseline
        ' and to a box: 상점 chooses StoreSearchBox, and any other S_종류 chooses DriverSearchBox. For
        ' example, typing ㄴ in the store box turns both the box text and the search word into 나주.
        Select Case s_검색단어

            Case "ㄱ"
                s_검색단어 = "기사"

                S_상점_이전문자열 = s_검색단어

                If S_종류 = "상점" Then
                    StoreSearchBox.Text = s_검색단어
                Else
                    DriverSearchBox.Text = s_검색단어
                End If

                S_영문제거된문자열2 = ""

            Case "ㄴ"
                s_검색단어 = "나주"

                S_상점_이전문자열 = s_검색단어

                If S_종류 = "상점" Then
                    StoreSearchBox.Text = s_검색단어
                Else
                    DriverSearchBox.Text = s_검색단어
                End If

                S_영문제거된문자열3 = ""

            Case "ㄷ"
                s_검색단어 = "동서"

                S_상점_이전문자열 = s_검색단어

                S_영문제거된문자열4 = ""
                If S_종류 = "상점" Then
                    StoreSearchBox.Text = s_검색단어
                Else
                    DriverSearchBox.Text = s_검색단어
                End If

            Case "ㄹ"

                s_검색단어 = "라일"

                S_상점_이전문자열 = s_검색단어

                S_영문제거된문자열5 = ""
                If S_종류 = "상점" Then
                    StoreSearchBox.Text = s_검색단어
                Else
                    DriverSearchBox.Text = s_검색단어
                End If

        End Select

        ' The compared text gets the same uppercasing and apostrophe removal as the search word,
        ' so case and quotes do not block a match. The search starts at position 1.
        s_원문내용 = UCase(s_비교할내용.Replace("'", ""))
        '검색단어를찾는다
        i_검색위치 = 1

        If PhoneticMatcher.MatchesPhonetically(s_원문내용, s_검색단어, i_검색위치) = True Then
            B_검색결과 = True
        Else
            B_검색결과 = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds DriverGrid from the DriverInfoGrid rows of frm_0_0대리점관리자용. A row is kept when its
    ''' store name matches the store search text phonetically or its 동이름 contains that text; an
    ''' empty search keeps every row.
    ''' </summary>
    Public Sub 읽은기사_표시하기_20240705_보류()

        Dim i_합계1 As Integer = 0  '블럭
        Dim i_합계2 As Integer = 0  '건수
        Dim i_합계3 As Integer = 0  '라인호출금액
        Dim i_합계4 As Integer = 0  '라인호출계산금액
        Dim I_읽은합계 As Integer = 0
        Dim I_전체주문건수 As Integer = 0

        Dim I_계산호출금액 As Integer
        Dim I_총건수_CT189 As Integer
        Dim I_찾은주문건수 As Integer

        Dim S_현재시간 As String     '현재 시간
        Dim S_주문일시 As String = ""

        Dim S_점포명 As String
        Dim S_전화번호 As String
        Dim S_기사명 As String
        Dim S_동이름 As String
        Dim I_등급숫자 As Integer
        Dim S_전송내용 As String

        Dim B_검색결과 As Boolean

        S_현재시간 = ScriptTools.Helpers.FormatCurrentTimestamp()

        I_총건수_CT189 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.RowCount

        DriverGrid.SuspendLayout()
        RecordLoader.SetGridInternalProperty(DriverGrid, True)

        DriverGrid.RowCount = I_총건수_CT189
        I_찾은주문건수 = 0
        For i = 0 To I_총건수_CT189 - 1

            Dim I_주문상태 As Integer = 0

            S_점포명 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("점포명").Value.ToString
            S_전화번호 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells(0).Value.ToString()
            S_기사명 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("기사명").Value.ToString()
            S_동이름 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("동이름").Value.ToString()
            I_등급숫자 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("등급코드").Value
            S_전송내용 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells(5).Value
            I_주문상태 = My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("주문상태").Value

            S_주문일시 = Format(My.Forms.frm_0_0대리점관리자용.DriverInfoGrid.Rows(i).Cells("주문일시").Value, "yyyy/MM/dd")

            B_검색결과 = False
            ' Passing 기사성명 as the kind means a consonant shortcut is written into DriverSearchBox,
            ' not the store box.
            If S_상점_이전문자열.Trim <> "" Then
                단어검색시작하기(S_점포명, B_검색결과, "기사성명")
                If B_검색결과 = False Then
                    If S_동이름.IndexOf(S_상점_이전문자열.Trim) >= 0 Then
                        B_검색결과 = True
                    End If
                End If
            Else
                B_검색결과 = True
            End If


            If B_검색결과 Then

                ' Each match grows the grid to the matches so far plus one before writing, so row
                ' I_찾은주문건수 exists when its cells are set.
                DriverGrid.RowCount = I_찾은주문건수 + 1
                DriverGrid.Rows(I_찾은주문건수).Cells(1).Value = S_점포명
                DriverGrid.Rows(I_찾은주문건수).Cells(0).Value = S_기사명

                DriverGrid.Rows(I_찾은주문건수).Cells(2).Value = S_동이름
                DriverGrid.Rows(I_찾은주문건수).Cells(4).Value = I_등급숫자
                DriverGrid.Rows(I_찾은주문건수).Cells(5).Value = S_전송내용
                '---------------------------------------------------------
                I_계산호출금액 = DateDiff("d", S_주문일시, S_현재시간)

                I_찾은주문건수 = I_찾은주문건수 + 1

            Else

            End If

        Next i

        DriverGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' A negative row index is a header cell, so the method returns at once.
    ''' </summary>
    Private Sub StoreOrderGrid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles StoreOrderGrid.CellMouseEnter
        On Error Resume Next
        If e.RowIndex < 0 Then Exit Sub

    End Sub

    Private Sub StoreOrderGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles StoreOrderGrid.CellContentClick

    End Sub

    Private Sub StoreOrderGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles StoreOrderGrid.CellMouseUp


    End Sub

    ''' <summary>
    ''' Reloads with the stored S_원본명령문. A tick while a load is running is dropped rather than
    ''' queued.
    ''' </summary>
    Private Sub OneMinuteTimer_Tick(sender As Object, e As EventArgs) Handles OneMinuteTimer.Tick

        If Not DataWorker.IsBusy Then
            DataWorker.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Filters StoreOrderGrid from StoreOrderSourceGrid by the store search text without going to
    ''' the database. Columns are copied by index, so both grids need the same column order, and the
    ''' display grid needs at least as many columns as the source.
    ''' </summary>
    Public Sub 읽은상점_표시하기_20240705()

        Dim i_합계1 As Integer = 0  '블럭
        Dim i_합계2 As Integer = 0  '건수
        Dim i_합계3 As Integer = 0  '라인호출금액
        Dim i_합계4 As Integer = 0  '라인호출계산금액
        Dim I_읽은합계 As Integer = 0
        Dim I_전체주문건수 As Integer = 0

        Dim I_찾은주문건수 As Integer

        Dim B_검색결과 As Boolean
        Dim s_상점명 As String

        StoreOrderGrid.SuspendLayout()
        RecordLoader.SetGridInternalProperty(StoreOrderGrid, True)

        I_찾은주문건수 = 0
        ' Only matching source rows are copied, and the display grid grows by one row per match.
        ' After the loop, RowCount is set to the number of matches, so rows shown before are cleared.
        For i = 0 To StoreOrderSourceGrid.RowCount - 1

            Dim I_주문상태 As Integer = 0

            s_상점명 = StoreOrderSourceGrid.Rows(i).Cells("상점명").Value.ToString()
            I_주문상태 = StoreOrderSourceGrid.Rows(i).Cells("주문상태").Value

            B_검색결과 = False
            If S_상점_이전문자열.Trim <> "" Then
                단어검색시작하기(s_상점명, B_검색결과, "상점")
            Else
                B_검색결과 = True
            End If

            If B_검색결과 Then

                StoreOrderGrid.RowCount = I_찾은주문건수 + 1

                For j = 0 To StoreOrderSourceGrid.ColumnCount - 1

                    Select Case j
                        Case 2 '주문일시
                            ' Dates are shown as month/day followed by hour:minute in brackets.
                            StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = Format(StoreOrderSourceGrid.Rows(i).Cells(j).Value, "MM/dd[HH:mm]")
                        Case 4
                            ' Column 4 is shown as in the load view: 0 gives 단독, 1 gives 프로모션,
                            ' and any other value gives 추가.
                            Select Case StoreOrderSourceGrid.Rows(i).Cells(j).Value
                                Case 0
                                    StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = "단독"
                                Case 1
                                    StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = "프로모션"
                                Case Else
                                    StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = "추가"
                            End Select
                        ' Columns 8 and 9 get the same short date-time format as column 2.
                        Case 8 To 9
                            StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = Format(StoreOrderSourceGrid.Rows(i).Cells(j).Value, "MM/dd[HH:mm]")
                        Case Else
                            StoreOrderGrid.Rows(I_찾은주문건수).Cells(j).Value = StoreOrderSourceGrid.Rows(i).Cells(j).Value.ToString()
                    End Select

                Next j

                I_찾은주문건수 = I_찾은주문건수 + 1

            End If

        Next i

        StoreOrderGrid.RowCount = I_찾은주문건수

        StoreOrderGrid.Columns("배달요금").DefaultCellStyle.Format = "N0"
        StoreOrderGrid.Columns("계산호출금액").DefaultCellStyle.Format = "N0"
        StoreOrderGrid.Columns("추가커비").DefaultCellStyle.Format = "N0"

        StoreOrderGrid.ResumeLayout()

        DriverGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Runs after the worker finishes. It rebuilds StoreOrderGrid from every source row without
    ''' applying the store search text, so an earlier filter is dropped until the next KeyUp or
    ''' show-all click.
    ''' </summary>
    Private Sub DataWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DataWorker.RunWorkerCompleted

        ' Only assigned True in the code shown, so once a load succeeds, every later completion
        ' binds the current table again.
        If B_실행여부 Then
            StoreOrderSourceGrid.DataSource = DT_상점주문
        End If

        StoreOrderGrid.SuspendLayout()

        StoreOrderGrid.Rows.Clear()

        If StoreOrderSourceGrid.RowCount > 0 Then
            StoreOrderGrid.RowCount = StoreOrderSourceGrid.RowCount
            ' For example, 1234 source rows give [1,234건].
            CountLabel.Text = "[" & Format(StoreOrderSourceGrid.RowCount, "#,###건]")
        Else
            ' With no rows, the grid is emptied and the method returns before the copy loop, and
            ' CountLabel keeps its previous text.
            StoreOrderGrid.RowCount = 0
            StoreOrderGrid.ResumeLayout()
            Exit Sub
        End If

        StoreOrderGrid.RowCount = StoreOrderSourceGrid.RowCount

        ' Uses the same per-column formatting as 읽은상점_표시하기_20240705, so a refresh and a filter
        ' show the same text for a row.
        For i = 0 To StoreOrderSourceGrid.RowCount - 1
            For j = 0 To StoreOrderSourceGrid.ColumnCount - 1

                Select Case j
                    Case 2 '주문일시
                        StoreOrderGrid.Rows(i).Cells(j).Value = Format(StoreOrderSourceGrid.Rows(i).Cells(j).Value, "MM/dd[HH:mm]")
                    Case 4
                        Select Case StoreOrderSourceGrid.Rows(i).Cells(j).Value
                            Case 0
                                StoreOrderGrid.Rows(i).Cells(j).Value = "단독"
                            Case 1
                                StoreOrderGrid.Rows(i).Cells(j).Value = "프로모션"
                            Case Else
                                StoreOrderGrid.Rows(i).Cells(j).Value = "추가"
                        End Select
                    Case 8 To 9
                        StoreOrderGrid.Rows(i).Cells(j).Value = Format(StoreOrderSourceGrid.Rows(i).Cells(j).Value, "MM/dd[HH:mm]")
                    Case Else
                        StoreOrderGrid.Rows(i).Cells(j).Value = StoreOrderSourceGrid.Rows(i).Cells(j).Value.ToString()
                End Select

            Next j
        Next i

        StoreOrderGrid.Columns("배달요금").DefaultCellStyle.Format = "N0"
        StoreOrderGrid.Columns("계산호출금액").DefaultCellStyle.Format = "N0"
        StoreOrderGrid.Columns("추가커비").DefaultCellStyle.Format = "N0"

        ' Removes any selection left after the rebuild.
        StoreOrderGrid.ClearSelection()
        StoreOrderGrid.ResumeLayout()

        ' Lets pending window messages run so the refreshed grid paints before control returns.
        Application.DoEvents()

    End Sub

    Private Sub DriverGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverGrid.CellContentClick

    End Sub

End Class
End Namespace

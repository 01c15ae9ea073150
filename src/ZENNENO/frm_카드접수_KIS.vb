' A Windows form that gathers an applicant's details and saves them in two places. It collects a
' 10-digit business number split 3-2-5, phone and mobile numbers split into three parts, a
' representative name, an ID number, an address and an e-mail. Load pre-fills the boxes from
' GlobalState. btn신청하기_V runs 자료변수입력점검_KIS, which copies the controls into the private fields,
' validates them in a fixed order, points Server05 at a connection via DBconnection3_KIS서버, runs a
' Server04 lookup, then calls 저장하기_KIS. Only when that sets gG_Msvc_저장결과 to 1 does it call
' ServerSetup.Configure and write 밴등록정보테이블 through Server01. The private fields carry data between
' these steps, and the outcome reaches other code only through GlobalState flags.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class frm_카드접수_KIS

    Private db2 As DataTable
    Private da2 As SqlDataAdapter

    ''' <summary>
    ''' These working copies are filled by 자료변수입력점검_KIS or 자료변수입력점검 and read by the SQL builders, so
    ''' they must be assigned before 저장하기_KIS or 밴등록정보테이블KIS에_KIS정보_기록하기 runs.
    ''' </summary>
    Private 대표지점ID As String = ""
    Private 데이터베이스이름 As String = ""
    Private 지사구분 As String = ""
    Private 지사ID As Long = 0
    Private 상점명 As String = ""
    Private 사업자등록번호 As String = ""
    Private 사업자명 As String = ""
    Private 대표자성명 As String = ""
    Private 개인_주민번호_또는_사업자번호 As String = ""
    Private 전화번호 As String = ""
    Private 카드번호 As String = ""
    Private 핸드폰번호 As String = ""
    Private 개인법인구분_주민번호 As String = ""
    Private 사업장주소 As String = ""
    Private 비고계좌번호 As String = ""
    Private 카드_유효기간 As String = ""
    Private 법인번호 As String = ""
    Private 장비사업자번호 As String = ""
    Private 개인법인구분_법인번호 As String = ""
    Private 이메일 As String = ""
    Private 계좌번호 As String = ""
    Private 계좌주명 As String = ""
    Private 계좌은행 As String = ""
    Private 카드등록횟수 As Long = 0
    ''' <summary>
    ''' Holds the COUNT(*) or ID returned by the Server04 lookups and is written into the save SQL;
    ''' callers reset it to 0 first, so a skipped lookup leaves 0.
    ''' </summary>
    Private 상점ID As Long = 0

    ''' <summary>
    ''' Handles the form's KeyPress despite its name; Esc becomes a Tab so it moves focus, and Enter
    ''' is consumed so the masked boxes don't beep.
    ''' </summary>
    Private Sub frm_접수_KIS_Load(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(27) Then ' ESC
            SendKeys.Send("{tab}") ' 탭키 입력
        End If

        If e.KeyChar = Chr(13) Then ' 엔터키
            e.Handled = True ' 비프음이 발생하지 않습니다. 
        End If

    End Sub


    Private Sub Label16_Click_1(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    ''' <summary>
    ''' Runs the shorter check path, which only confirms with OK/Cancel and then does the Server04
    ''' lookup; nothing is saved from here.
    ''' </summary>
    Private Sub Label68_Click(sender As Object, e As EventArgs)
        자료변수입력점검()
    End Sub

    Private Sub ZipKey1_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub Panel10_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub btn_신규설치_확인_Click(sender As Object, e As EventArgs)

    End Sub


    Sub 내용등록하기()

    End Sub

    Private Sub btn_나가기_Click(sender As Object, e As EventArgs) Handles btn나가기_V.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Auto-advance chain: the thresholds match the 3-2-5 split used on load, so 3 characters here
    ''' move to part 2, 2 there move to part 3, and 5 in part 3 move to the address box.
    ''' </summary>
    Private Sub msk사업자번호1_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk사업자번호1_V.KeyUp

        If Len(msk사업자번호1_V.Text) > 2 Then
            msk사업자번호2_V.Focus()
        End If


    End Sub

    Private Sub msk사업자번호2_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk사업자번호2_V.KeyUp

        If Len(msk사업자번호2_V.Text) > 1 Then
            msk사업자번호3_V.Focus()
        End If


    End Sub

    Private Sub msk사업자번호2_V_TextChanged(sender As Object, e As EventArgs) Handles msk사업자번호2_V.TextChanged

    End Sub

    Private Sub msk사업자번호3_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk사업자번호3_V.KeyUp

        If Len(msk사업자번호3_V.Text) > 4 Then
            txt사업장주소_V.Focus()
        End If

    End Sub


    Private Sub msk사업자번호3_V_TextChanged(sender As Object, e As EventArgs) Handles msk사업자번호3_V.TextChanged
    End Sub

    ''' <summary>
    ''' Phone parts advance after 3, then 4, then 4 characters, and the last part hands focus to the
    ''' first mobile box.
    ''' </summary>
    Private Sub msk전화번호1_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk전화번호1_V.KeyUp

        If Len(msk전화번호1_V.Text) > 2 Then
            msk전화번호2_V.Focus()
        End If
    End Sub

    Private Sub msk전화번호1_V_TextChanged(sender As Object, e As EventArgs) Handles msk전화번호1_V.TextChanged

    End Sub

    Private Sub msk전화번호2_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk전화번호2_V.KeyUp


        If Len(msk전화번호2_V.Text) > 3 Then
            msk전화번호3_V.Focus()
        End If
    End Sub

    Private Sub msk전화번호3_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk전화번호3_V.KeyUp

        If Len(msk전화번호3_V.Text) > 3 Then
            msk핸드폰1_V.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Mobile parts advance after 3, 4 and 4 characters; the last hands focus to the representative
    ''' name box.
    ''' </summary>
    Private Sub msk핸드폰1_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk핸드폰1_V.KeyUp


        If Len(msk핸드폰1_V.Text) > 2 Then
            msk핸드폰2_V.Focus()
        End If


    End Sub

    Private Sub msk핸드폰2_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk핸드폰2_V.KeyUp

        If Len(msk핸드폰2_V.Text) > 3 Then
            msk핸드폰3_V.Focus()
        End If

    End Sub

    Private Sub msk핸드폰3_V_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles msk핸드폰3_V.KeyUp

        If Len(msk핸드폰3_V.Text) > 3 Then
            txt대표자성명_V.Focus()
        End If

    End Sub

    Private Sub btn_신청하기_V_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn신청하기_V.Click


        ' The flag is set before validation, so it is already 7 even when a check below stops
        ' early; a successful save sets it again.
        GlobalState.gG_Msvc_접수정보테이블설정 = 7


        자료변수입력점검_KIS()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        Process.Start("https://www.kis-pay.com/pages/agreement.do")
    End Sub

    Private Sub Label8_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub chk계약동의_V_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Txt생년월일_V_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Replacing KeyChar with Chr(0) discards the keystroke, so each character in the list (digits
    ''' 0–9, backspace and the other listed keys) is blocked with a beep while other keys pass
    ''' through.
    ''' </summary>
    Private Sub Txt핸드폰3_V_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = "0" Or e.KeyChar = "1" Or e.KeyChar = "2" Or e.KeyChar = "3" Or e.KeyChar = "4" Or e.KeyChar = "5" Or e.KeyChar = "6" Or e.KeyChar = "7" Or e.KeyChar = "8" Or e.KeyChar = "9" Or e.KeyChar = Chr(8) Or e.KeyChar = "" Or e.KeyChar = "" Or e.KeyChar = "" Or e.KeyChar = "" Or e.KeyChar = "" Then
            Beep() : e.KeyChar = Chr(0)
        End If
    End Sub


    ''' <summary>
    ''' Called from ScriptInterface after it has stored the search outcome in GlobalState; it exits
    ''' at once when the completion flag is False.
    ''' </summary>
    Public Sub 카드_주소검색_결과처리()


        If GlobalState.gH_주소_검색_동작완료 = False Then

            Return
        End If


    End Sub


    Private Sub PictureBox4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tab_접수방법_선택_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tab_접수방법_선택.SelectedIndexChanged
        Select Case tab_접수방법_선택.SelectedIndex
            Case 0
                P_카드등록횟수.Visible = True
                lab_카드등록횟수.Text = "카드사/VAN사"
            Case 1
                ' Forcing index 0 raises SelectedIndexChanged again and runs Case 0, so the second
                ' tab never stays selected.
                tab_접수방법_선택.SelectedIndex = 0

        End Select
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub Label64_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Pre-fills the form from GlobalState; the phone, mobile and business boxes are cleared first,
    ''' so any value whose length matches no Case stays blank.
    ''' </summary>
    Private Sub frm_카드접수_KIS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lab상점ID_V.Text = GlobalState.m장비설치지사_사업자명_S
        txt사업장주소_V.Text = GlobalState.m장비설치지사_사업자주소_V



        msk전화번호1_V.Text = ""
        msk전화번호2_V.Text = ""
        msk전화번호3_V.Text = ""


        msk핸드폰1_V.Text = ""
        msk핸드폰2_V.Text = ""
        msk핸드폰3_V.Text = ""

        ' After dashes are removed, this value's digits fill the phone boxes by length: 9 digits
        ' "123456789" give "12","345","6789"; 10 digits "1234567890" give "123","456","7890"; 11
        ' digits split 3-4-4 and 12 digits split 4-4-4.
        Dim 사업자번호1 As String = GlobalState.the_branch_number

        Dim 사업자번호_바로L As String

        If Not (사업자번호1.Trim = "") Then
            사업자번호1 = 사업자번호1.Replace("-", "").Trim

        End If

        If Not (사업자번호1 = "") Then

            ' 전화번호가 있는 경우
            Select Case 사업자번호1.Length
                Case 9 + 0 '
                    msk전화번호1_V.Text = Mid(사업자번호1, 1, 2)
                    msk전화번호2_V.Text = Mid(사업자번호1, 3, 3)
                    msk전화번호3_V.Text = Mid(사업자번호1, 6, 4)

                Case 9 + 1
                    msk전화번호1_V.Text = Mid(사업자번호1, 1, 3)
                    msk전화번호2_V.Text = Mid(사업자번호1, 4, 3)

                    msk전화번호3_V.Text = Mid(사업자번호1, 7, 4)

                Case 9 + 2
                    msk전화번호1_V.Text = Mid(사업자번호1, 1, 3)
                    msk전화번호2_V.Text = Mid(사업자번호1, 4, 4)
                    msk전화번호3_V.Text = Mid(사업자번호1, 8, 4)


                Case 9 + 3
                    msk전화번호1_V.Text = Mid(사업자번호1, 1, 4)
                    msk전화번호2_V.Text = Mid(사업자번호1, 5, 4)
                    msk전화번호3_V.Text = Mid(사업자번호1, 9, 4)

                ' A 14-digit value matches this Case but sets nothing, leaving the boxes cleared.
                Case 9 + 5



            End Select
        End If

        사업자번호_바로L = GlobalState.the_branch_phone_number

        If Not (사업자번호_바로L.Trim = "") Then
            사업자번호_바로L = 사업자번호_바로L.Replace("-", "").Trim

        End If

        If Not (사업자번호_바로L = "") Then

            Select Case 사업자번호_바로L.Length
                Case 9 + 0 '
                    msk핸드폰1_V.Text = Mid(사업자번호_바로L, 1, 2)
                    msk핸드폰2_V.Text = Mid(사업자번호_바로L, 3, 3)
                    msk핸드폰3_V.Text = Mid(사업자번호_바로L, 6, 4)

                Case 9 + 1
                    msk핸드폰1_V.Text = Mid(사업자번호_바로L, 1, 3)
                    msk핸드폰2_V.Text = Mid(사업자번호_바로L, 4, 3)
                    msk핸드폰3_V.Text = Mid(사업자번호_바로L, 7, 4)

                Case 9 + 2
                    msk핸드폰1_V.Text = Mid(사업자번호_바로L, 1, 3)
                    msk핸드폰2_V.Text = Mid(사업자번호_바로L, 4, 4)
                    msk핸드폰3_V.Text = Mid(사업자번호_바로L, 8, 4)


                Case 9 + 3
                    msk핸드폰1_V.Text = Mid(사업자번호_바로L, 1, 4)
                    msk핸드폰2_V.Text = Mid(사업자번호_바로L, 5, 4)
                    msk핸드폰3_V.Text = Mid(사업자번호_바로L, 9, 4)

                Case 9 + 5



            End Select
        End If


        If Not (GlobalState.gH_사업자번호_카드용1.Trim = "") Then
            ' The dash-free value is written back into GlobalState, so later readers of
            ' gH_사업자번호_카드용1 see digits only.
            GlobalState.gH_사업자번호_카드용1 = GlobalState.gH_사업자번호_카드용1.Replace("-", "").Trim

        End If

        ' Only exactly 10 characters are split, e.g. "1234567890" gives "123","45","67890"; any
        ' other length clears all three boxes.
        If GlobalState.gH_사업자번호_카드용1.Length = 10 Then

            msk사업자번호1_V.Text = Mid(GlobalState.gH_사업자번호_카드용1, 1, 3)
            msk사업자번호2_V.Text = Mid(GlobalState.gH_사업자번호_카드용1, 4, 2)
            msk사업자번호3_V.Text = Mid(GlobalState.gH_사업자번호_카드용1, 6, 5)
        Else
            msk사업자번호1_V.Text = ""
            msk사업자번호2_V.Text = ""
            msk사업자번호3_V.Text = ""
        End If

        msk주민번호1_V.Text = ""
        txt_법인번호뒤.Text = ""

        GlobalState.gH_카드접수_화면구분 = 1

        lab상점명_V.Text = GlobalState.m장비설치지사_사업자명_S
        txt사업자명_V.Text = GlobalState.m장비설치지사_사업자명_S

        msk주민번호1_V.Text = ""
        txt_법인번호뒤.Text = ""

        계좌번호 = GlobalState.계좌번호_카드용
        계좌주명 = GlobalState.계좌주명_카드용
        계좌은행 = GlobalState.계좌은행_카드용
        비고계좌번호 = GlobalState.계좌번호_카드용
        계좌주명 = GlobalState.계좌주명_카드용

        msk주민번호1_V.Text = GlobalState.gH_대표자주민번호_카드용
        txt대표자성명_V.Text = GlobalState.gH_장비수취인_이름_V
        TXT_이메일_KIS.Text = GlobalState.gH_이메일_카드용

        rch동의서1_V.Text = ""
        rch동의서2_V.Text = ""

        ' Both branches select the first tab, so the form opens on tab 0 whatever gH_접수구분 holds.
        If GlobalState.gH_접수구분 = 6 Then
            tab_접수방법_선택.SelectedIndex = 0
        Else
            tab_접수방법_선택.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads only GlobalState, not the controls, and stops with no lookup if the user picks Cancel.
    ''' </summary>
    Sub 자료변수입력점검()

        대표지점ID = GlobalState.gH_대표지점ID
        데이터베이스이름 = GlobalState.DatabaseName
        지사구분 = GlobalState.gH_지사구분
        지사ID = GlobalState.gH_장비설치지사ID_V
        상점명 = GlobalState.m장비설치지사_사업자명_S


        If MsgBox("입력하신 자료를 확인하였으면 엔터를 입력하세요. 사업자번호는 정확히 입력하셨나요?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then

        Else

            Exit Sub
        End If
        상점ID = 0
        계좌번호_중복여부_확인하기()

    End Sub

    ''' <summary>
    ''' Returns without touching 상점ID when 장비사업자번호 is blank; otherwise it stores a COUNT(*) query in
    ''' the shared gG_ExcuteSQL_명령 and parses the result, where Long.Parse throws if the returned
    ''' text is not a whole number.
    ''' </summary>
    Sub 계좌번호_중복여부_확인하기()

        If 장비사업자번호.Trim = "" Then

            Exit Sub

        End If

        GlobalState.gG_ExcuteSQL_명령 = ""
        ' WITH(NOLOCK) reads without waiting on locks, so the count can include uncommitted rows.
        GlobalState.gG_ExcuteSQL_명령 = GlobalState.gG_ExcuteSQL_명령 & "SELECT COUNT(*)  FROM 지사테이블 WITH(NOLOCK) WHERE [사업자등록번호] = '" & SQL문자열(Replace(장비사업자번호, "", "", 1, -1, CompareMethod.Binary)) & "'"

        상점ID = 0
        상점ID = Long.Parse("" & ServerRegistry.Server04.GetOneValue(GlobalState.gG_ExcuteSQL_명령))

    End Sub

    ''' <summary>
    ''' Splits a formatted number whose parts sit one character apart, e.g. "02-1234-5678" gives
    ''' "02","1234","5678", "031-123-4567" gives "031","123","4567" and "010-1234-5678" gives
    ''' "010","1234","5678"; Stel is ByVal, so trimming never changes the caller's string.
    ''' </summary>
    Public Sub 전화번호분리(ByRef TEL1 As String, ByRef TEL2 As String, ByRef TEL3 As String, ByVal Stel As String)


        TEL1 = ""
        TEL2 = ""
        TEL3 = ""

        Stel = Stel.Trim()
        ' Under 11 trimmed characters, or over 13, all three outputs stay empty.
        If Len(Stel.Trim) < 11 Then

            Exit Sub
        End If

        Select Case Len(Stel.Trim)

            Case 11
                ' An 11-character value is split only when it starts with "02" ("02-123-4567"
                ' gives "02","123","4567"); any other prefix leaves the outputs empty.
                If Mid(Stel, 1, 2) = "02" Then

                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 3)
                    TEL3 = Mid(Stel, 8, 4)

                Else

                End If


            Case 12
                If Mid(Stel, 1, 2) = "02" Then

                    TEL1 = Mid(Stel, 1, 2)
                    TEL2 = Mid(Stel, 4, 4)
                    TEL3 = Mid(Stel, 9, 4)

                Else

                    TEL1 = Mid(Stel, 1, 3)
                    TEL2 = Mid(Stel, 5, 3)
                    TEL3 = Mid(Stel, 9, 4)

                End If

                ' 010 1111 1111 010 1111 1111
            Case 13

                TEL1 = Mid(Stel, 1, 3)
                TEL2 = Mid(Stel, 5, 4)
                TEL3 = Mid(Stel, 10, 4)


        End Select


    End Sub



    ''' <summary>
    ''' Joins the pieces into a server address and database name, stores them with port 1433 in
    ''' GlobalState and registers them on Server05; 저장하기_KIS reads through Server05, so this must
    ''' run first.
    ''' </summary>
    Sub DBconnection3_KIS서버()

        Dim s조각1, s조각2, s주소1, s주소2, s주소3, sDB1, sDB2, sDB3, sDB4 As Object
        Dim sPort As Integer
        Dim sUsername As String = ""
        sPort = 1433
        Dim sPassword As String
        Dim sServer As String = ""
        s조각1 = ""
        s조각2 = ""
        Dim sDatabase As String = "" & Mid(CStr(s조각2), 7, 4)
        sUsername = "D"
        ' This value and the one at 494 are replaced at 512, so only the sDB pieces decide the
        ' database name.
        sDatabase = Mid(CStr(s조각1), 5, 4) & Mid(CStr(s조각2), 1, 4)

        GlobalState.gHH_rc_포트본번호 = 1433
        GlobalState.gHH_rc_서버주소 = ""

        s주소1 = ""
        s주소2 = ""
        s주소3 = ""
        GlobalState.gHH_rc_서버주소 = CStr(s주소1 & s주소2 & s주소3)
        sServer = GlobalState.gHH_rc_서버주소

        sDB1 = ""
        sDB2 = ""
        sDB3 = ""
        sDB4 = ""
        GlobalState.gHH_rc_데이타베이스이름 = CStr(sDB1 & sDB2 & sDB3 & sDB4)
        sDatabase = GlobalState.gHH_rc_데이타베이스이름

        sPassword = "<password>"

        ServerRegistry.Server05.SetServer(sServer, sDatabase, sUsername, sPassword, sPort)

    End Sub


    ''' <summary>
    ''' Counts existing rows on Server05, picks a status code, then sends one UPDATE with the
    ''' server's timestamp inlined; rows affected &gt; 0 counts as success, so an update touching no
    ''' row is reported as failure.
    ''' </summary>
    Public Sub 저장하기_KIS()
        Dim rs As SqlDataReader = Nothing
        Dim cn As SqlConnection = New SqlConnection
        Dim co As Long = 0
        Dim 명령SQL As String = ""

        명령SQL = "SELECT count(*)  FROM VAN사_카드사_부가서비스신청_KIS WITH(NOLOCK) WHERE [전화번호1] = '"
        명령SQL = 명령SQL & "" & SQL문자열(GlobalState.DatabaseName) & "' "
        ' The match is on GlobalState.DatabaseName, the same value later written to [사업자번호V].
        co = Long.Parse("" & ServerRegistry.Server05.GetOneValue(명령SQL))

        Dim 저장값 As Integer = 0

        ' For example co = 3 gives 저장값 100 and co = 0 gives 0; the code is inlined into the UPDATE
        ' below.
        If co > 0 Then
            저장값 = 100
        Else
            저장값 = 0
        End If

        Dim v_날짜_sqlServer As String = ServerRegistry.Server05.GetSqlDateTime()

        명령SQL = ""

        Dim 명령SQL_머리 As String = "UPDATE VAN사_카드사_부가서비스신청_KIS SET "
        명령SQL_머리 &= ""
        명령SQL_머리 &= ""
        명령SQL_머리 &= ""
        명령SQL_머리 &= ""
        명령SQL_머리 &= ""
        명령SQL_머리 &= ""

        명령SQL = 명령SQL_머리 & "[등록날짜] = '" & v_날짜_sqlServer & "',"

        명령SQL = 명령SQL & "[대표지점ID] = '" & SQL문자열(대표지점ID.Replace("-", "")) & "',"
        명령SQL = 명령SQL & "[사업자번호V] = '" & SQL문자열(GlobalState.DatabaseName.Replace("-", "")) & "',"
        명령SQL = 명령SQL & "[대표자주민번호_V] = '" & SQL문자열(개인_주민번호_또는_사업자번호.Replace("-", "")) & "',"
        명령SQL = 명령SQL & "" & SQL문자열(사업자등록번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(사업자명.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(대표자성명.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(전화번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(핸드폰번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(사업장주소.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(비고계좌번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(법인번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(장비사업자번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(개인법인구분_법인번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & SQL문자열(개인_주민번호_또는_사업자번호.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & CStr(상점ID) & ""
        명령SQL = 명령SQL & "" & CStr(저장값) & ""
        명령SQL = 명령SQL & "" & SQL문자열(이메일) & ""
        명령SQL = 명령SQL & "" & SQL문자열(계좌은행.Replace("-", "")) & ""
        명령SQL = 명령SQL & "" & CStr(GlobalState.gI_비고추가7) & ""
        명령SQL = 명령SQL & "" & CStr(지사ID) & ""


        ' On success the form closes, but control returns to 자료변수입력점검_KIS, which still runs its
        ' remaining steps.
        If ServerRegistry.Server05.ExecuteSQL(명령SQL) > 0 Then
            GlobalState.gG_Msvc_저장결과 = 1
            GlobalState.gG_Msvc_접수정보테이블설정 = 7
            Me.Close()
        Else

            GlobalState.gG_Msvc_저장결과 = 0
            MsgBox("", MsgBoxStyle.Critical)
        End If

    End Sub

    ''' <summary>
    ''' Upserts by 지사ID on Server01: co = 1 takes the UPDATE path and co = 0 the INSERT path, and
    ''' both store the server time immediately followed by the branch name in [예비B].
    ''' </summary>
    Public Sub 밴등록정보테이블KIS에_KIS정보_기록하기()
        Dim rs As SqlDataReader = Nothing
        Dim cn As SqlConnection = New SqlConnection
        Dim co As Long = 0
        Dim 명령SQL As String = ""

        명령SQL = "SELECT count(*)  FROM 밴등록정보테이블 WITH(NOLOCK) WHERE [지사ID] = '"
        명령SQL = 명령SQL & "" & CStr(지사ID)
        co = Long.Parse("" & ServerRegistry.Server01.GetOneValue(명령SQL))


        Dim v_날짜_sqlServer1 As String
        Dim 명령SQL_머리 As String
        If co > 0 Then


            v_날짜_sqlServer1 = ServerRegistry.Server01.GetSqlDateTime()

            명령SQL = ""


            명령SQL = "UPDATE [밴등록정보테이블] "
            명령SQL = 명령SQL & "SET [지사명V] = '" & SQL문자열(GlobalState.m장비설치지사_사업자명_S.Replace("-", "")) & "',"
            명령SQL = 명령SQL & "[사업자번호V] = '" & SQL문자열(GlobalState.DatabaseName.Replace("-", "")) & "',"
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL = 명령SQL & "" & SQL문자열(사업자등록번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(사업자명.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(대표자성명.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(개인_주민번호_또는_사업자번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(전화번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(핸드폰번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(사업장주소.Replace("-", "")) & ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""

            명령SQL = 명령SQL & ", [예비B] = '" & v_날짜_sqlServer1 & SQL문자열(GlobalState.m장비설치지사_사업자명_S.Replace("-", "")) & "'"

            명령SQL = 명령SQL & "" & CStr(지사ID)

            ' Unlike 저장하기_KIS, any result other than -1, including 0 rows, counts as success here.
            If ServerRegistry.Server01.ExecuteSQL(명령SQL) <> -1 Then
                GlobalState.gG_Msvc_저장결과 = 1
                GlobalState.gG_Msvc_접수정보테이블설정 = 7
                Me.Close()
            Else

                GlobalState.gG_Msvc_저장결과 = 0
                MsgBox("", MsgBoxStyle.Critical)
            End If

        Else


            v_날짜_sqlServer1 = ServerRegistry.Server01.GetSqlDateTime()


            명령SQL = ""


            명령SQL_머리 = "INSERT INTO 밴등록정보테이블 "
            명령SQL_머리 &= ""
            명령SQL_머리 &= ""
            명령SQL_머리 &= ""

            명령SQL = 명령SQL_머리 & ""

            명령SQL = 명령SQL & "" & CStr(지사ID) & ""
            명령SQL = 명령SQL & "" & SQL문자열(GlobalState.m장비설치지사_사업자명_S.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(GlobalState.DatabaseName.Replace("-", "")) & ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL = 명령SQL & "" & SQL문자열(사업자등록번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(사업자명.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(대표자성명.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(개인_주민번호_또는_사업자번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(전화번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(핸드폰번호.Replace("-", "")) & ""
            명령SQL = 명령SQL & "" & SQL문자열(사업장주소.Replace("-", "")) & ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""
            명령SQL &= ""

            명령SQL = 명령SQL & ", [예비B] = '" & v_날짜_sqlServer1 & SQL문자열(GlobalState.m장비설치지사_사업자명_S.Replace("-", "")) & "'"

            If ServerRegistry.Server01.ExecuteSQL(명령SQL) <> -1 Then
                GlobalState.gG_Msvc_저장결과 = 1
                GlobalState.gG_Msvc_접수정보테이블설정 = 7
                Me.Close()
            Else

                GlobalState.gG_Msvc_저장결과 = 0
                MsgBox("", MsgBoxStyle.Critical)
            End If

        End If
    End Sub

    Private Sub chk_주민번호_CheckedChanged(sender As Object, e As EventArgs) Handles chk_주민번호.CheckedChanged

    End Sub

    Private Sub chk_주민번호_KeyUp(sender As Object, e As KeyEventArgs) Handles chk_주민번호.KeyUp

    End Sub

    Private Sub ChK_법인번호_CheckedChanged(sender As Object, e As EventArgs) Handles ChK_법인번호.CheckedChanged

    End Sub

    ''' <summary>
    ''' Makes the two checkboxes exclusive and shows the 법인 input pieces; only mouse clicks run
    ''' this, so toggling with the keyboard leaves both boxes as they are.
    ''' </summary>
    Private Sub chk_법인번호_MouseUp_1(sender As Object, e As MouseEventArgs) Handles ChK_법인번호.MouseUp
        If ChK_법인번호.Checked = True Then
            chk_주민번호.Checked = False

            txt_법인번호뒤.Visible = True
            lab_법인줄.Visible = True

            lab_주민번호입력필.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the 법인 handler: hides the 법인 back-part box and its line label and shows the
    ''' required-entry label.
    ''' </summary>
    Private Sub chk_주민번호_MouseUp(sender As Object, e As MouseEventArgs) Handles chk_주민번호.MouseUp
        If chk_주민번호.Checked = True Then
            ChK_법인번호.Checked = False
            txt_법인번호뒤.Visible = False

            lab_주민번호입력필.Visible = True
            lab_법인줄.Visible = False
        End If

    End Sub

    Private Sub txt대표자성명_V_TextChanged(sender As Object, e As EventArgs) Handles txt대표자성명_V.TextChanged

    End Sub

    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure: business number length, ID number
    ''' length, business name, address, phone, mobile, representative name, consent, then an
    ''' OK/Cancel confirmation.
    ''' </summary>
    Public Sub 자료변수입력점검_KIS()

        대표지점ID = GlobalState.gH_대표지점ID
        데이터베이스이름 = GlobalState.DatabaseName
        지사구분 = GlobalState.gH_지사구분
        지사ID = GlobalState.gH_장비설치지사ID_V
        상점명 = txt사업자명_V.Text

        사업자등록번호 = Trim(msk사업자번호1_V.Text) & Trim(msk사업자번호2_V.Text) & Trim(msk사업자번호3_V.Text)

        ' The three trimmed parts must total exactly 10 characters; "123"+"45"+"6789" is 9 and is
        ' rejected.
        If Len(사업자등록번호) <> 10 Then
            MsgBox("", MsgBoxStyle.Critical)
        Else
            사업자명 = txt사업자명_V.Text
            대표자성명 = txt대표자성명_V.Text
            개인_주민번호_또는_사업자번호 = Trim(msk주민번호1_V.Text)

            ' An ID number shorter than 6 trimmed characters, e.g. "12345", is rejected.
            If Len(개인_주민번호_또는_사업자번호) < 6 Then
                MsgBox("", MsgBoxStyle.Critical)
            Else
                전화번호 = msk전화번호1_V.Text & "" & msk전화번호2_V.Text & "" & msk전화번호3_V.Text
                핸드폰번호 = msk핸드폰1_V.Text & "" & msk핸드폰2_V.Text & "" & msk핸드폰3_V.Text
                사업장주소 = txt사업장주소_V.Text

                If txt사업자명_V.Text = "" Then
                    MsgBox("", MsgBoxStyle.Critical)
                    txt사업자명_V.Focus()
                ElseIf txt사업장주소_V.Text = "" Then
                    MsgBox("", MsgBoxStyle.Critical)
                    txt사업장주소_V.Focus()
                ElseIf Trim(msk전화번호1_V.Text) & Trim(msk전화번호2_V.Text) & Trim(msk전화번호3_V.Text) = "" Then
                    MsgBox("", MsgBoxStyle.Critical)
                    msk전화번호1_V.Focus()
                ElseIf Trim(msk핸드폰1_V.Text) & Trim(msk핸드폰2_V.Text) & Trim(msk핸드폰3_V.Text) = "" Then
                    MsgBox("", MsgBoxStyle.Critical)
                    msk핸드폰1_V.Focus()
                ElseIf txt대표자성명_V.Text = "" Then
                    MsgBox("", MsgBoxStyle.Critical)
                    txt대표자성명_V.Focus()
                Else
                    If chk동의_V.Checked Then
                    Else
                        MsgBox("", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If MsgBox("", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    Else
                        Exit Sub
                    End If

                    이메일 = TXT_이메일_KIS.Text

                    ' Server05 must be set up here because 저장하기_KIS reads and writes through it.
                    DBconnection3_KIS서버()

                    상점ID = 0
                    계좌번호_중복여부_확인하기()

                    ' Cleared so other code sees no result unless the first save succeeds.
                    GlobalState.gG_접수_사업자번호결과 = ""
                    GlobalState.gG_Msvc_저장결과 = 0

                    저장하기_KIS()

                    If GlobalState.gG_Msvc_저장결과 = 1 Then
                        ' Configure is called between the two writes; 796 then runs once the
                        ' second write has been attempted, whatever its outcome.
                        ServerLauncher.ServerSetup.Configure()
                        밴등록정보테이블KIS에_KIS정보_기록하기()
                        GlobalState.gG_접수_사업자번호결과 = 사업자등록번호
                    End If
                End If
            End If
        End If

    End Sub

    Public Function 사업자등록번호_중복여부() As Boolean

        ' A blank number leaves the function value unassigned, so it returns False.
        If 사업자등록번호.Trim = "" Then
        Else
            상점ID = 0

            GlobalState.gG_ExcuteSQL_명령 = ""
            GlobalState.gG_ExcuteSQL_명령 = GlobalState.gG_ExcuteSQL_명령 & "" & SQL문자열(사업자등록번호) & ""

            상점ID = Long.Parse("" & ServerRegistry.Server04.GetOneValue(GlobalState.gG_ExcuteSQL_명령))

            If 상점ID > 0 Then
                사업자등록번호_중복여부 = True
                ' The result is the number followed by the ID, e.g. "1234567890" and 42 give
                ' "123456789042".
                GlobalState.gG_접수_사업자번호결과 = 사업자등록번호 & CStr(상점ID)
            Else
                사업자등록번호_중복여부 = False
            End If
        End If

    End Function

    Private Sub msk사업자번호1_V_TextChanged(sender As Object, e As EventArgs) Handles msk사업자번호1_V.TextChanged

    End Sub

    ''' <summary>
    ''' Maps Nothing to an empty string and doubles single quotes, so "a'b" becomes "a''b"; callers
    ''' must still wrap the result in quotes, and numeric values go through CStr instead.
    ''' </summary>
    Private Function SQL문자열(ByVal 값 As String) As String
        Return If(값, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' ComVisible(True) exposes this nested class's public members to COM callers.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Public Sub wwwCallBackPostDaumResult(ByVal sOkFlag01 As String, ByVal sXmlResult As String)

            ' When sOkFlag01 is empty the search counts as not completed and both stored results
            ' are cleared; otherwise two values are pulled from sXmlResult.
            If sOkFlag01 = "" Then
                GlobalState.gH_주소_검색_동작완료 = False
                GlobalState.gH_주소_검색_우편번호 = ""
                GlobalState.gH_주소_검색_주소 = ""
            Else
                GlobalState.gH_주소_검색_동작완료 = True
                GlobalState.gH_주소_검색_우편번호 = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, ""))
                GlobalState.gH_주소_검색_주소 = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, ""))
            End If

            ' Goes through the default form instance from My.Forms, so only that instance sees the
            ' callback.
            My.Forms.frm_카드접수_KIS.카드_주소검색_결과처리()

        End Sub

    End Class

End Class


End Namespace

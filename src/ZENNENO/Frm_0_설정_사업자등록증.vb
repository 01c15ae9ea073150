' Edits the business-registration record of the current store, which is held in LC_사업소득사업자정보. On
' load, DB_읽어오기 reads the row whose 매장코드 equals GlobalState.G_대리점명 and splits the stored business
' and resident numbers across segmented text boxes. 내용저장하기 checks every field and segment length,
' confirms that a row exists, and then writes the joined values back with UPDATE statements. The
' KeyUp handlers move focus through the segments as each one fills. The certificate buttons key
' their shared-link calls by GlobalState.G_매장코드, not by the store name used for the database.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports LinkSharing

Namespace ZENNENO
Public Class Frm_0_설정_사업자등록증
    Dim Dt_com As DataTable
    Dim MyDa_com As SqlDataAdapter


    ''' <summary>
    ''' Reads the record before filling the store-name label, so the label is set even when the read
    ''' fails and the handler returns early.
    ''' </summary>
    Private Sub Frm_0_사업자등록증_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call DB_읽어오기()
        LAB_대리점명.Text = GlobalState.G_대리점명
    End Sub
    Public Sub DB_읽어오기()
        Dim MyCon As SqlConnection = Nothing
        Dim SQL As String
        Dim MyReader As SqlDataReader = Nothing

        MyCon = New SqlConnection

        ' Len(사업자번호) comes back as 체크, and its value later decides whether the save and upload
        ' buttons stay visible.
        SQL = "SELECT * , Len(사업자번호) AS 체크"
        SQL &= " FROM LC_사업소득사업자정보"
        ' Quotes in the store name are doubled, so a name such as O'Neil stays inside the SQL
        ' literal.
        SQL &= " WHERE 매장코드 = '" & Replace(GlobalState.G_대리점명, "'", "''") & "'"


        Dim 사업자번호 As String = ""
        Dim 상호명 As String = ""
        Dim 대표자 As String = ""
        Dim 사업자주소 As String = ""
        Dim 업태 As String = ""
        Dim 업종 As String = ""
        Dim 번호길이 As Integer = 0
        Dim 전화번호 As String = ""
        Dim 팩스번호 As String = ""
        Dim 전화FAX As String = ""
        Dim 주민번호 As String = ""
        Dim 등록거부사유 As String = ""

        ' Every box is blanked first, so a store with no matching row shows empty fields and
        ' nothing is left over from an earlier load.
        TXT_사업자1.Text = ""
        TXT_사업자2.Text = ""
        TXT_사업자3.Text = ""
        주민번호 = ""
        txt_주민번호앞.Text = ""
        txt_주민번호뒤.Text = ""
        txt_사업자등록증_상호.Text = ""
        txt_사업자등록증_대표.Text = ""
        txt_사업자등록증_주소.Text = ""
        txt_사업자등록증_업태.Text = ""
        txt_사업자등록증_종목.Text = ""
        TXT_전화1.Text = ""
        TXT_전화2.Text = ""
        TXT_전화_FAX.Text = 전화FAX
        Txt_등록거부_메모.Text = ""
        Btn_변경저장.Visible = True

        Try
            ServerRegistry.Database.GetReader(MyCon, SQL, MyReader)
            ' Each row read overwrites the same locals, so when several rows match, the last one
            ' read fills the form; with no rows, the locals keep their empty defaults.
            While (MyReader.Read())
                사업자번호 = MyReader("사업자번호앞")
                상호명 = MyReader("상호")
                대표자 = MyReader("대표자")
                사업자주소 = MyReader("사업자주소1")
                주민번호 = MyReader("")
                업태 = MyReader("업태")
                업종 = MyReader("업종")
                전화번호 = MyReader("전화번호")
                팩스번호 = MyReader("팩스번호")
                전화FAX = MyReader("")
                번호길이 = Val("" & MyReader("체크"))
                등록거부사유 = MyReader("등록거부사유")
            End While
            ServerRegistry.Database.CloseReader(MyCon, MyReader)
            ' Mid splits the stored 10-character number into 3, 2 and 5 characters, e.g.
            ' "1234567890" becomes "123", "45" and "67890"; a shorter value leaves the later
            ' segments empty because Mid returns "" past the end.
            TXT_사업자1.Text = Mid(사업자번호, 1, 3).Trim
            TXT_사업자2.Text = Mid(사업자번호, 4, 2).Trim
            TXT_사업자3.Text = Mid(사업자번호, 6, 5).Trim
            주민번호 &= ""
            ' The resident number is split 6 and 7, e.g. "1234567890123" becomes "123456" and
            ' "7890123".
            txt_주민번호앞.Text = Mid(주민번호, 1, 6).Trim
            txt_주민번호뒤.Text = Mid(주민번호, 7, 7).Trim
            txt_사업자등록증_상호.Text = 상호명
            txt_사업자등록증_대표.Text = 대표자
            txt_사업자등록증_주소.Text = 사업자주소
            txt_사업자등록증_업태.Text = 업태
            txt_사업자등록증_종목.Text = 업종
            TXT_전화1.Text = 전화번호
            TXT_전화2.Text = 팩스번호
            TXT_전화_FAX.Text = 전화FAX
            Txt_등록거부_메모.Text = 등록거부사유
            ' Only a stored length of exactly 1 hides both buttons; any other length, including 0
            ' when no row was read, shows them.
            If 번호길이 = 1 Then
                Btn_변경저장.Visible = False
                Btn_등록증올리기.Visible = False
            Else
                Btn_변경저장.Visible = True
                Btn_등록증올리기.Visible = True


            End If

        Catch err As Exception
            ' After an error the reader is closed and the form keeps whatever fields were already
            ' cleared or filled.
            MessageBox.Show(err.Message)
            ServerRegistry.Database.CloseReader(MyCon, MyReader)
            Exit Sub
        End Try
    End Sub

    Private Sub Btn_나가기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_나가기.Click
        Me.Close()
    End Sub

    Private Sub Btn_변경저장_Click(sender As System.Object, e As System.EventArgs) Handles Btn_변경저장.Click
        Call 내용저장하기()
    End Sub
    ''' <summary>
    ''' Checks run in order, and the first failure shows a message and stops; only the text-field
    ''' checks move focus back to the offending box.
    ''' </summary>
    Public Sub 내용저장하기()
        Dim WhereStr As String
        If txt_사업자등록증_상호.Text = "" Then
            MsgBox("상호명을 입력한후 사용해주세요", MsgBoxStyle.Critical)
            txt_사업자등록증_상호.Focus()
            Exit Sub
        End If
        If txt_사업자등록증_대표.Text = "" Then
            MsgBox("대표자 이름을 입력한후 사용해주세요", MsgBoxStyle.Critical)
            txt_사업자등록증_대표.Focus()
            Exit Sub
        End If
        If txt_사업자등록증_주소.Text.Trim = "" Then
            MsgBox("", MsgBoxStyle.Critical)
            txt_사업자등록증_주소.Focus()
            Exit Sub
        End If
        If txt_사업자등록증_업태.Text.Trim = "" Then
            MsgBox("사업자등록증의 업태를 입력한후 사용해주세요", MsgBoxStyle.Critical)
            txt_사업자등록증_업태.Focus()
            Exit Sub
        End If
        If txt_사업자등록증_종목.Text.Trim = "" Then
            MsgBox("사업자등록증의 종목을 입력한후 사용해주세요", MsgBoxStyle.Critical)
            txt_사업자등록증_종목.Focus()
            Exit Sub
        End If
        If TXT_사업자1.Text.Trim = "" Or TXT_사업자1.Text.Trim.Length <> 3 Then
            MsgBox("사업자번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)

            Exit Sub
        End If
        If TXT_사업자1.Text.Trim = "" Or TXT_사업자1.Text.Trim.Length <> 3 Then
            MsgBox("사업자번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The segment lengths 3, 2 and 5 here, and 6 and 7 for the resident number, match the
        ' splits in DB_읽어오기, so a saved value reloads into the same boxes.
        If TXT_사업자2.Text.Trim = "" Or TXT_사업자2.Text.Trim.Length <> 2 Then
            MsgBox("사업자번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TXT_사업자3.Text.Trim = "" Or TXT_사업자3.Text.Trim.Length <> 5 Then
            MsgBox("사업자번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If txt_주민번호앞.Text.Trim = "" Or txt_주민번호앞.Text.Trim.Length <> 6 Then
            MsgBox("주민번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If txt_주민번호뒤.Text.Trim = "" Or txt_주민번호뒤.Text.Trim.Length <> 7 Then
            MsgBox("주민번호를 입력한후 사용해 주세요", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The rows are counted first because this method only issues UPDATEs and never inserts; a
        ' store with no record is refused instead of being saved to nothing.
        Dim ChkCon As SqlConnection = New SqlConnection
        Dim ChkReader As SqlDataReader = Nothing
        Dim 행수 As Integer = 0
        Try
            ServerRegistry.Database.GetReader(ChkCon, "SELECT COUNT(*) AS 건수 FROM LC_사업소득사업자정보 WHERE 매장코드 = '" & Replace(GlobalState.G_대리점명, "'", "''") & "'", ChkReader)
            ' Val on "" plus the column value yields 0 for a null count, which then takes the
            ' refusal branch.
            If ChkReader.Read() Then 행수 = CInt(Val("" & ChkReader("건수")))
            ServerRegistry.Database.CloseReader(ChkCon, ChkReader)
        Catch err As Exception
            MessageBox.Show(err.Message)
            ServerRegistry.Database.CloseReader(ChkCon, ChkReader)
            Exit Sub
        End Try
        If 행수 = 0 Then
            MsgBox("등록된 사업자 정보가 없어 저장할 수 없습니다", MsgBoxStyle.Critical)
            Exit Sub
        End If
        WhereStr = "UPDATE LC_사업소득사업자정보  set "
        WhereStr &= ""
        WhereStr = WhereStr & "" & GlobalState.SqlKeyword & Format(Now, "") & ""
        WhereStr = WhereStr & "      [매장코드] = '" & Replace(GlobalState.G_대리점명, "'", "''") & "'"
        ' This first statement runs on its own, and its return value is not checked before the
        ' field update is built.
        ServerRegistry.Database.ExecuteSQL(WhereStr)

        WhereStr = ""
        WhereStr = "UPDATE  LC_사업소득사업자정보 set "
        WhereStr &= ""
        WhereStr &= ""
        WhereStr &= ""
        WhereStr &= ""
        WhereStr = WhereStr & "" & Replace(GlobalState.G_대리점명, "'", "''") & ""
        ' The three trimmed segments are joined with no separator into the single value that
        ' DB_읽어오기 splits back by position.
        WhereStr = WhereStr & "      ,[사업자번호앞] = '" & TXT_사업자1.Text.Trim.Replace("'", "''") & TXT_사업자2.Text.Trim.Replace("'", "''") & TXT_사업자3.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[상호] = '" & txt_사업자등록증_상호.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[대표자] = '" & txt_사업자등록증_대표.Text.Trim.Replace("'", "''") & "'"
        ' The two resident-number halves are concatenated the same way into one 13-character
        ' column value.
        WhereStr = WhereStr & "      ,[주민번호앞] = '" & txt_주민번호앞.Text.Trim.Replace("'", "''") & txt_주민번호뒤.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[사업자주소1] = '" & txt_사업자등록증_주소.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[업태] = '" & txt_사업자등록증_업태.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[업종] = '" & txt_사업자등록증_종목.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[전화번호] = '" & TXT_전화1.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "      ,[팩스번호] = '" & TXT_전화2.Text.Trim.Replace("'", "''") & "'"
        WhereStr = WhereStr & "" & TXT_전화_FAX.Text.Trim.Replace("'", "''") & ""
        WhereStr &= ""
        ' Only a return of -1 counts as failure; on success the form closes, and on failure it
        ' stays open with the user's entries intact.
        If ServerRegistry.Database.ExecuteSQL(WhereStr) <> -1 Then

            MsgBox("Ok")
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' KeyUp fires after the character is in the box, so typing the third digit, or pressing Enter,
    ''' jumps straight to the next segment.
    ''' </summary>
    Private Sub txt_사업자번호_앞_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_사업자1.KeyUp
        If (e.KeyCode = Keys.Enter Or TXT_사업자1.Text.Length = 3) Then
            TXT_사업자2.Focus()
        End If
    End Sub

    Private Sub TXT_사업자번호2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_사업자2.KeyUp
        If (e.KeyCode = Keys.Enter Or TXT_사업자2.Text.Length = 2) Then
            TXT_사업자3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The last business-number segment hands focus to the trade-name box, so the form can be
    ''' filled without the mouse.
    ''' </summary>
    Private Sub TXT_사업자번호3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_사업자3.KeyUp
        If (e.KeyCode = Keys.Enter Or TXT_사업자3.Text.Length = 5) Then
            txt_사업자등록증_상호.Focus()
        End If
    End Sub

    Private Sub txt_주민번호앞_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_주민번호앞.KeyUp
        If (e.KeyCode = Keys.Enter Or txt_주민번호앞.Text.Length = 6) Then
            txt_주민번호뒤.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A full back half of the resident number moves focus to the first phone box.
    ''' </summary>
    Private Sub txt_주민번호뒤_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_주민번호뒤.KeyUp
        If (e.KeyCode = Keys.Enter Or txt_주민번호뒤.Text.Length = 7) Then
            TXT_전화1.Focus()
        End If
    End Sub

    Private Sub TXT_전화_팩스_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_사업자3.TextChanged

    End Sub


    ''' <summary>
    ''' What opens depends on the text fetched for the store code: "(null)" opens link B, an empty
    ''' result opens link A, and any other text opens nothing.
    ''' </summary>
    Private Sub Btn_등록증_불러오_Click(sender As Object, e As EventArgs) Handles Btn_사업자등록증_불러오.Click
        Dim KeyCode As String = GlobalState.G_매장코드
        Dim JSON_사업자등록증 As String = ShareLinks.FetchLinkText(KeyCode)
        Dim Base64Str As String = JSON_사업자등록증

        Select Case Base64Str
            Case "(null)"
                ShareLinks.OpenShareLinkB(KeyCode)
            Case ""
                ShareLinks.OpenShareLinkA(KeyCode)
        End Select
    End Sub



    ''' <summary>
    ''' Link A opens for the store code whatever FetchLinkText returns.
    ''' </summary>
    Private Sub Btn_등록증올리기_Click(sender As Object, e As EventArgs) Handles Btn_등록증올리기.Click
        Dim KeyCode As String = GlobalState.G_매장코드
        Dim JSON_사업자등록증 As String = ShareLinks.FetchLinkText(KeyCode)
        ShareLinks.OpenShareLinkA(KeyCode)

    End Sub

End Class
End Namespace

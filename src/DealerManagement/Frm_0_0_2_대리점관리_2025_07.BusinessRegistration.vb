' Loads one agency's business details from the database into the form's text boxes and checkbox,
' and writes edited values back. The load builds a query from resource strings plus the escaped
' agency code, keeps the last row read, and splits two stored values across fixed-width boxes (3,
' 2 and 5 characters; 6 and 7 characters). The save checks those same widths before running two
' statements in order, the second of which rejoins the split boxes into single values. Key
' handlers move focus from each fixed-width box to the next. Click handlers open share links, take
' a memo through an input box, or show other forms modally.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
    ''' O'Neil becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Clears every bound control first, so a query that returns no rows leaves the form empty and
    ''' the tax checkbox unchecked.
    ''' </summary>
    Public Sub 사업자등록_DB_읽어오기()

        Dim adoCon00 As New SqlClient.SqlConnection
        Dim sdr0 As SqlClient.SqlDataReader = Nothing

        ' The query text comes from resource strings; only the agency code is spliced in, after
        ' quote escaping.
        Dim strSql As String = StringTable.StringTable.GetResourceString(292420)
        strSql = strSql & StringTable.StringTable.GetResourceString(292720)
        strSql = strSql & StringTable.StringTable.GetResourceString(292898) & EscapeSql(AppGlobals.GlobalState.AgencyCode) & StringTable.StringTable.GetResourceString(292932)

        Dim str_회사명 As String = ""
        Dim str_대표자 As String = ""
        Dim str_사업자등록번호 As String = ""
        Dim str_업태 As String = ""
        Dim str_종목 As String = ""
        Dim str_우편번호 As String = ""
        Dim int_세금계산서 As Integer = 0
        Dim str_담당자전화 As String = ""
        Dim 담당자이메일 As String = ""
        Dim 계약서작성일 As String = ""
        Dim str_사업장주소 As String = ""
        Dim str_세금계산서메모 As String = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        str_사업장주소 = ""
        TextBox5.Text = ""
        TextBox4.Text = ""
        RepresentativeNameTextBox.Text = ""
        BusinessRegistrationNumberTextBox.Text = ""
        BusinessTypeTextBox.Text = ""
        BusinessItemTextBox.Text = ""
        PostalCodeTextBox.Text = ""
        ContactPhoneTextBox.Text = ""
        GetContactEmailBox().Text = ""
        GetContractDateBox().Text = 계약서작성일

        GetTaxInvoiceCheck().Checked = False
        TaxInvoiceMemoTextBox.Text = ""

        ' Lets the cleared controls repaint before the database call blocks the UI thread.
        Application.DoEvents()

        Try


            DataAccess2.ServerRegistry.Server01.GetReader(adoCon00, strSql, sdr0)

            ' Each row overwrites the locals, so when several rows match, the values of the last
            ' row are shown.
            Do While sdr0.Read
                str_회사명 = sdr0(StringTable.StringTable.GetResourceString(292978))
                str_대표자 = sdr0(StringTable.StringTable.GetResourceString(292996))
                str_사업자등록번호 = sdr0(StringTable.StringTable.GetResourceString(293008))
                str_업태 = sdr0(StringTable.StringTable.GetResourceString(293018))
                str_사업장주소 = sdr0(StringTable.StringTable.GetResourceString(293034))
                str_종목 = sdr0(StringTable.StringTable.GetResourceString(293052))
                str_우편번호 = sdr0(StringTable.StringTable.GetResourceString(293060))
                str_담당자전화 = sdr0(StringTable.StringTable.GetResourceString(293068))
                담당자이메일 = sdr0(StringTable.StringTable.GetResourceString(293078))
                계약서작성일 = sdr0(StringTable.StringTable.GetResourceString(293088))
                ' The column value is appended to a resource prefix and parsed with Val, which
                ' yields 0 for non-numeric text; the checkbox is set only when the result is
                ' exactly 1.
                int_세금계산서 = Val(StringTable.StringTable.GetResourceString(293096) & sdr0(StringTable.StringTable.GetResourceString(293102)))
                str_세금계산서메모 = sdr0(StringTable.StringTable.GetResourceString(293114))
            Loop

            DataAccess2.ServerRegistry.Server01.CloseReader(adoCon00, sdr0)
            ' Mid returns an empty string when the start is past the end, so a short value fills
            ' fewer boxes instead of failing. For example, "1234567890" gives "123", "45" and
            ' "67890".
            TextBox1.Text = Mid(str_회사명, 1, 3).Trim
            TextBox2.Text = Mid(str_회사명, 4, 2).Trim
            TextBox3.Text = Mid(str_회사명, 6, 5).Trim

            ' A resource suffix is appended before the split into a 6-character part and a
            ' 7-character part.
            str_사업장주소 = str_사업장주소 & StringTable.StringTable.GetResourceString(293126)
            TextBox5.Text = Mid(str_사업장주소, 1, 6).Trim
            TextBox4.Text = Mid(str_사업장주소, 7, 7).Trim
            RepresentativeNameTextBox.Text = str_대표자
            BusinessRegistrationNumberTextBox.Text = str_사업자등록번호
            BusinessTypeTextBox.Text = str_업태
            BusinessItemTextBox.Text = str_종목
            PostalCodeTextBox.Text = str_우편번호
            ContactPhoneTextBox.Text = str_담당자전화
            GetContactEmailBox().Text = 담당자이메일
            GetContractDateBox().Text = 계약서작성일

            If int_세금계산서 = 1 Then
                GetTaxInvoiceCheck().Checked = True
            Else
                GetTaxInvoiceCheck().Checked = False
            End If
            TaxInvoiceMemoTextBox.Text = str_세금계산서메모

        Catch ex As Exception
            ' Any error shows its message and closes the reader; controls not yet filled keep the
            ' cleared values from the start of the method.
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Server01.CloseReader(adoCon00, sdr0)
        End Try

    End Sub

    ''' <summary>
    ''' Validation runs top to bottom, and the first failure shows a message and leaves without
    ''' touching the database.
    ''' </summary>
    Public Sub 사업자등록_내용저장하기()

        ' The first five checks also move focus to the offending box; the length checks below only
        ' show a message.
        If RepresentativeNameTextBox.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(293156), MsgBoxStyle.Critical)
            RepresentativeNameTextBox.Focus()
            Exit Sub
        End If

        If BusinessRegistrationNumberTextBox.Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(293180), MsgBoxStyle.Critical)
            BusinessRegistrationNumberTextBox.Focus()
            Exit Sub
        End If

        If BusinessTypeTextBox.Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(293204), MsgBoxStyle.Critical)
            BusinessTypeTextBox.Focus()
            Exit Sub
        End If


        If BusinessItemTextBox.Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(293224), MsgBoxStyle.Critical)
            BusinessItemTextBox.Focus()
            Exit Sub
        End If

        If PostalCodeTextBox.Text.Trim = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(293246), MsgBoxStyle.Critical)
            PostalCodeTextBox.Focus()
            Exit Sub
        End If

        ' The required trimmed lengths (3, 2, 5, 6, 7) match the widths the load method uses when
        ' splitting, so saved values split back the same way.
        If TextBox1.Text.Trim = "" Or TextBox1.Text.Trim.Length <> 3 Then
            MsgBox(StringTable.StringTable.GetResourceString(293268), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If TextBox1.Text.Trim = "" Or TextBox1.Text.Trim.Length <> 3 Then
            MsgBox(StringTable.StringTable.GetResourceString(293302), MsgBoxStyle.Critical)
            Exit Sub
        End If


        If TextBox2.Text.Trim = "" Or TextBox2.Text.Trim.Length <> 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(293336), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If TextBox3.Text.Trim = "" Or TextBox3.Text.Trim.Length <> 5 Then
            MsgBox(StringTable.StringTable.GetResourceString(293370), MsgBoxStyle.Critical)
            Exit Sub
        End If


        If TextBox5.Text.Trim = "" Or TextBox5.Text.Trim.Length <> 6 Then
            MsgBox(StringTable.StringTable.GetResourceString(293404), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If TextBox4.Text.Trim = "" Or TextBox4.Text.Trim.Length <> 7 Then
            MsgBox(StringTable.StringTable.GetResourceString(293434), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Stored as 0 or 1, which the load method reads back into the checkbox.
        Dim int_세금계산서 As Integer = 0
        If GetTaxInvoiceCheck().Checked = True Then
            int_세금계산서 = 1
        Else
            int_세금계산서 = 0
        End If

        Dim str_Sql As String = StringTable.StringTable.GetResourceString(293464)




        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293512)
        ' Inserts the current time, formatted by a resource pattern and preceded by the global SQL
        ' keyword, along with the agency code.
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293542) & AppGlobals.GlobalState.SqlKeyword & Format(Now, StringTable.StringTable.GetResourceString(293560)) & StringTable.StringTable.GetResourceString(293598)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293606) & EscapeSql(AppGlobals.GlobalState.AgencyCode) & StringTable.StringTable.GetResourceString(293638)

        ' Execution continues to the second statement whatever this call returns.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(str_Sql) <> -1 Then
        Else
        End If

        str_Sql = ""
        str_Sql = StringTable.StringTable.GetResourceString(293676)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293730)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293936)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293962)
        ' The flag is an integer built from the checkbox, so it is inserted without escaping.
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293980) & int_세금계산서 & StringTable.StringTable.GetResourceString(293988)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(293998)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294018) & EscapeSql(AppGlobals.GlobalState.AgencyCode) & StringTable.StringTable.GetResourceString(294026)
        ' The three fixed-width parts are joined with no separator into one value, e.g.
        ' "123"+"45"+"67890".
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294036) & EscapeSql(TextBox1.Text.Trim) & EscapeSql(TextBox2.Text.Trim) & EscapeSql(TextBox3.Text.Trim) & StringTable.StringTable.GetResourceString(294044)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294054) & EscapeSql(RepresentativeNameTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294062)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294072) & EscapeSql(BusinessRegistrationNumberTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294080)
        ' The 6- and 7-character parts are likewise rejoined into a single value.
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294090) & EscapeSql(TextBox5.Text.Trim) & EscapeSql(TextBox4.Text.Trim) & StringTable.StringTable.GetResourceString(294098)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294108) & EscapeSql(BusinessTypeTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294116)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294126) & EscapeSql(BusinessItemTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294134)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294144) & EscapeSql(PostalCodeTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294152)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294162) & EscapeSql(ContactPhoneTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294170)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294180) & EscapeSql(GetContactEmailBox().Text.Trim) & StringTable.StringTable.GetResourceString(294188)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294198) & EscapeSql(GetContractDateBox().Text.Trim) & StringTable.StringTable.GetResourceString(294206)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294218) & EscapeSql(TaxInvoiceMemoTextBox.Text.Trim) & StringTable.StringTable.GetResourceString(294226)
        str_Sql = str_Sql & StringTable.StringTable.GetResourceString(294234)

        ' A result other than -1 is taken as success and a confirmation is shown; -1 ends quietly.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(str_Sql) <> -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(294242))
        Else
            Exit Sub
        End If

    End Sub

    Private Sub OnSaveClick(sender As Object, e As EventArgs)
        사업자등록_내용저장하기()
    End Sub

    ''' <summary>
    ''' KeyDown runs before the pressed key changes the text, so a box already at full length passes
    ''' focus on the next key press. Enter always advances.
    ''' </summary>
    Private Sub OnPartOneKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or TextBox1.Text.Length = 3 Then
            TextBox2.Focus()
        End If
    End Sub

    Private Sub OnPartTwoKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or TextBox2.Text.Length = 2 Then
            TextBox3.Focus()
        End If
    End Sub

    Private Sub OnPartThreeKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or TextBox3.Text.Length = 5 Then
            RepresentativeNameTextBox.Focus()
        End If
    End Sub

    Private Sub OnPartFourKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or TextBox5.Text.Length = 6 Then
            TextBox4.Focus()
        End If
    End Sub

    Private Sub OnPartFiveKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or TextBox4.Text.Length = 7 Then
            ContactPhoneTextBox.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Does nothing while BaseAmount is zero. Otherwise the text returned for the path selects the
    ''' opener, and text matching neither case opens nothing.
    ''' </summary>
    Private Sub OnEditOrDeleteClick(sender As Object, e As EventArgs)
        If BaseAmount = 0 Then
            Exit Sub
        End If

        Dim file_path As String = GetNameTextBox().Text.Trim
        Dim file_name As String
        file_name = LinkSharing.ShareLinks.FetchLinkText(file_path)


        Dim linkKind As String = file_name
        Select Case linkKind
            Case StringTable.StringTable.GetResourceString(294272)
                LinkSharing.ShareLinks.OpenShareLinkB(file_path)
            Case StringTable.StringTable.GetResourceString(294278)
                LinkSharing.ShareLinks.OpenShareLinkA(file_path)
        End Select
    End Sub


    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so cancelling and submitting nothing both exit
    ''' here.
    ''' </summary>
    Private Sub OnAddClick(sender As Object, e As EventArgs)
        If BaseAmount = 0 Then
            Exit Sub
        End If

        Dim str_비밀번호 As String = ""
        str_비밀번호 = InputBox(StringTable.StringTable.GetResourceString(294284))

        If str_비밀번호 = "" Then
            Exit Sub
        Else
            ' The entered text replaces the memo and the tax flag is cleared before the full save,
            ' which still applies every validation above.
            TaxInvoiceMemoTextBox.Text = str_비밀번호
            GetTaxInvoiceCheck().Checked = False
            사업자등록_내용저장하기()
            ' Set after the save call whether or not the save passed validation, because the save
            ' method reports nothing back.
            _isAdmin = True
        End If
    End Sub

    ''' <summary>
    ''' After the BaseAmount check, always opens the path with opener A, whatever link text is
    ''' fetched.
    ''' </summary>
    Private Sub OnRemoveClick(sender As Object, e As EventArgs)
        If BaseAmount = 0 Then
            Exit Sub
        End If

        Dim file_path As String = GetNameTextBox().Text.Trim
        Dim file_name As String

        file_name = LinkSharing.ShareLinks.FetchLinkText(file_path)

        LinkSharing.ShareLinks.OpenShareLinkA(file_path)
    End Sub

    ''' <summary>
    ''' Shows the default form instance modally, blocking this form until it closes.
    ''' </summary>
    Private Sub OnOpenSecondaryDialogClick(sender As Object, e As EventArgs)

        My.Forms.FRM_0_설정_지사대리점등록.ShowDialog()
    End Sub

    Private Sub OnOpenPrimaryDialogClick(sender As Object, e As EventArgs)
        My.Forms.Frm_0_설정_사업자등록증.ShowDialog()
    End Sub
End Class
End Namespace

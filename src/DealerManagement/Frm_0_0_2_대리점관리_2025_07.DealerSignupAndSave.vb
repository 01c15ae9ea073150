' Saves a dealer record from this form, either as a new row in H0_용역업체 or as an update of the
' loaded one. 대리점내용변경저장 is the entry point: it runs permission checks through
' App.Configuration.RecordLoader.CheckPermission, which reports failure by setting
' AppGlobals.GlobalState.HasError. It then copies the form text into variables and treats
' BaseAmount = 0 as the sign of a new record. For a new record, 대리점신규가입 builds one INSERT
' statement by string concatenation, runs it, reads the new row's ID back into BaseAmount and
' calls 총판지사_등록테이블_저장_20210906. After either path succeeds, the inputs are cleared and the base
' data is reloaded.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form


    ''' <summary>
    ''' Set to True only after 대리점신규가입 succeeds from the save path.
    ''' </summary>
    Private _dealerAdded As Boolean
    ''' <summary>
    ''' Its current value is written into the INSERT's value list.
    ''' </summary>
    Private OptionCode As Integer


    ''' <summary>
    ''' Returns True unless ExecuteSQL returns -1; a MsgBox reports the failure.
    ''' </summary>
    Public Function 대리점신규가입() As Boolean


        Dim SqlText As String
        Dim SqlText_Title As String
        Dim rxk As Integer
        Dim YMD As String
        Dim SQL As String
        Dim m_NewID_from_SqlServer As String
        Dim 사용종류구분 As Integer

        Dim LL1 As String
        Dim LL2 As String
        Dim LL3 As String

        ' This date-only string is stored in ButtonTexts(0), and the lookup after the insert
        ' matches 입력일시 against this same string.
        YMD = Format(Now, "yyyy-MM-dd")
        ' The server's date-time value becomes the last value in the INSERT.
        m_NewID_from_SqlServer = DataAccess2.ServerRegistry.Database.GetSqlDateTime()


        ButtonTexts(0) = YMD

        ' The defaults are filled in before the value loop so they are included in the insert: a
        ' blank 5 gets today and a blank 10 copies the dealer name in 1.
        If Trim(ButtonTexts(5)) = "" Then ButtonTexts(5) = Format(Now, "yyyy-MM-dd")
        If Trim(ButtonTexts(10)) = "" Then ButtonTexts(10) = ButtonTexts(1)
        ButtonTexts(17) = AppGlobals.GlobalState.LoginName

        AppGlobals.GlobalState.SqlStatement = ""
        SqlText_Title = "Insert Into H0_용역업체 ("

        ' The bounds run 0 To ColumnCount inclusive, and the value loop below uses the same
        ' bounds, so names and values pair up by index; a ColumnCount of 20 gives 21 of each.
        For rxk = 0 To ColumnCount
            SqlText_Title = SqlText_Title & _columnNames(rxk) & ", "
        Next
        SqlText_Title = SqlText_Title & "사용종류 "
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        SqlText_Title = SqlText_Title & ""
        ' Closes the column list and starts the VALUES clause on a new line.
        SqlText_Title = SqlText_Title & ")" & vbCrLf & " values ("

        SqlText = ""

        For rxk = 0 To ColumnCount
            ' Each value is trimmed and has its single quotes doubled, so O'Neil is written as
            ' 'O''Neil'. Every value is sent as a quoted string.
            SqlText = SqlText & "'" & Replace(Trim(ButtonTexts(rxk)), "'", "''") & "', "    ' text, ntext, datetime
        Next

        ' These trailing values are positional, so their order must not change.
        SqlText = SqlText & "'" & Level & "', "
        SqlText = SqlText & "'" & Replace(ButtonTexts(13), "'", "''") & "', "
        SqlText = SqlText & "'" & ButtonMode & "', "
        SqlText = SqlText & "'" & CreditLimit & "', "
        SqlText = SqlText & "'" & AccountType & "', "
        SqlText = SqlText & "'" & DiscountInput().TextNoComma & "', "
        SqlText = SqlText & "'" & Grade & "', "
        SqlText = SqlText & "'" & ActiveFlag & "', "
        SqlText = SqlText & "'" & Replace(ContactName, "'", "''") & "', "
        SqlText = SqlText & "'" & CreditLimit2 & "', "
        SqlText = SqlText & "'" & OptionCode & "', "
        SqlText = SqlText & "'" & Branch & "', "
        SqlText = SqlText & "'" & Replace(DealerCode, "'", "''") & "', "
        SqlText = SqlText & "'" & AltChoicePanelState & "', "
        SqlText = SqlText & "'" & DepositAmount & "', "
        SqlText = SqlText & "'" & CreditLimit2 & "', "
        SqlText = SqlText & "'" & Quota & "', "
        SqlText = SqlText & "'" & ClassCode2 & "', "
        SqlText = SqlText & "'" & Category & "', "
        SqlText = SqlText & "'" & ProfitRate & "', "
        SqlText = SqlText & "'" & AppGlobals.GlobalState.pastCallsFirst & "', "
        SqlText = SqlText & "'" & AppGlobals.GlobalState.remainingTimeSort & "', "
        SqlText = SqlText & "'" & EighthToggleState & "', "
        SqlText = SqlText & "'" & Channel & "', "
        SqlText = SqlText & "'" & Area & "', "
        SqlText = SqlText & "'" & EleventhToggleState & "', "
        SqlText = SqlText & "'" & MaxLength & "', "
        SqlText = SqlText & "'" & ListLimit & "', "
        SqlText = SqlText & "'" & BranchCode & "', "
        SqlText = SqlText & "'" & AreaCode & "', "
        SqlText = SqlText & "'" & CountryCode & "', "
        SqlText = SqlText & "'" & RegionCode & "', "
        SqlText = SqlText & "'" & Discount & "', "
        SqlText = SqlText & "'" & Bonus & "', "
        SqlText = SqlText & "'" & FourthButtonState & "', "
        SqlText = SqlText & "'" & DefaultButtonKind & "', "
        SqlText = SqlText & "'" & AppGlobals.GlobalState.CurrentUser & "', "
        SqlText = SqlText & "'" & AppGlobals.GlobalState.SessionValue1 & "', "
        SqlText = SqlText & "'" & AppGlobals.GlobalState.SessionValue2 & "', "
        사용종류구분 = 0
        Vna_사용종류_구분(사용종류구분)
        SqlText = SqlText & "'" & 사용종류구분 & "', "
        SqlText = SqlText & "'" & m_NewID_from_SqlServer & "');"

        AppGlobals.GlobalState.SqlStatement = SqlText_Title + SqlText

        ' Only -1 counts as failure; any other return, including 0, is treated as success.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlStatement) <> -1 Then

            ' Runs only when field 13 differs from the loaded key. SaveRecord receives field 1
            ' twice, followed by fields 12 and 13.
            If _columnKeys(13) <> ButtonTexts(13) Then

                LL1 = ButtonTexts(1)
                LL2 = ButtonTexts(12)
                LL3 = ButtonTexts(13)
                App.Configuration.RecordLoader.SaveRecord("", LL1, LL1, LL2, LL3)

            End If

            ' The new row is found by dealer name and today's date string. Val turns an empty or
            ' non-numeric result into 0.
            SQL = "Select  ID   From H0_용역업체   Where 대리점 = '" & Replace(ButtonTexts(1), "'", "''") & "' and 입력일시 = '" & YMD & "'"
            BaseAmount = Val(DataAccess2.ServerRegistry.Database.GetOneValue(SQL))

            _dealerKey = ButtonTexts(1)

            총판지사_등록테이블_저장_20210906()

            대리점신규가입 = True
        Else
            MsgBox("용역업체에 등록시 문제가 발생됨 ", vbCritical)
            대리점신규가입 = False
        End If


    End Function
    ''' <summary>
    ''' BaseAmount = 0 selects the insert path; any other value selects the update path.
    ''' </summary>
    Public Sub 대리점내용변경저장()

        ' Cleared so that only the checks below can stop the save.
        AppGlobals.GlobalState.HasError = False

        ' Runs before 변수내용_text자료를변수로옮기기, so it sees ButtonTexts as they were before the form text
        ' is copied.
        If (BaseAmount = 0) Or (_columnKeys(12) <> ButtonTexts(12)) Then

            '[반드시]이코드는 대리점 변경 신규가입 시 기록 코드로 변경된 코드임.
            App.Configuration.RecordLoader.CheckPermission(GetNameTextBox().Text, "추가")

        Else

        End If

        If AppGlobals.GlobalState.HasError = True Then
            MsgBox("수정에 문제가 발생됨 ", MsgBoxStyle.Critical, vbNullString)
            Exit Sub
        End If

        변수내용_text자료를변수로옮기기()

        ' The dealer name is required after the copy; an empty name stops the save with no changes
        ' made.
        If ButtonTexts(1).Trim = "" Then
            MsgBox("대리점을 입력해야 합니다.", MsgBoxStyle.Critical, vbNullString)
            Exit Sub
        End If

        If BaseAmount = 0 Then

            ' The insert path does its own "추가" check on the freshly copied name.
            App.Configuration.RecordLoader.CheckPermission(ButtonTexts(1), "추가")

            If AppGlobals.GlobalState.HasError = True Then
                MsgBox("신규 가입에 문제가 발생됨 ", MsgBoxStyle.Critical, vbNullString)
                Exit Sub
            End If


            ' On failure nothing is reset, and the insert has already shown its message.
            If 대리점신규가입() = True Then


                HasUnsavedChanges = True
                _dealerAdded = True
                ' BaseAmount is set back to 0 before the clear and reload.
                BaseAmount = 0

                입력항목을clear하기()

                기본자료읽기()

            Else  ' 가입에 실패시...


            End If


        Else

            ' Renaming the dealer requires a "수정" permission check on the new name.
            If _columnKeys(12) <> ButtonTexts(12) Then
                App.Configuration.RecordLoader.CheckPermission(ButtonTexts(12), "수정")

                If AppGlobals.GlobalState.HasError = True Then
                    MsgBox("대리점명 변경에 문제가 발생됨 ", MsgBoxStyle.Critical, vbNullString)
                    Exit Sub
                End If

            End If

            ' On success the form is cleared and reloaded as on the insert path; on failure the
            ' inputs are left as entered.
            If 대리점내용변경() = True Then

                HasUnsavedChanges = True

                입력항목을clear하기()

                기본자료읽기()
            Else

            End If

        End If


    End Sub

End Class
End Namespace

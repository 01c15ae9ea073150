' Saves a store's card-charge settings to the database, registers connection settings for a second
' server, and fills the SPC brand and store-code controls. The save routine builds each SQL
' statement piece by piece in the shared GlobalState.정보 buffer by joining resource-string
' fragments with form values. It then runs the statement through ServerRegistry.Server01 and
' overwrites the buffer for the next one, so each statement must be complete before it executes.
' Two small handlers ask for confirmation before resetting the read history and limit key presses
' to numeric input.
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Res = StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

    ''' <summary>
    ''' Goes into the second statement, and together with StoreBranch it keys the follow-up
    ''' statement, so it must hold the intended store number before the save routine runs.
    ''' </summary>
    Private StoreNumber As String
    ''' <summary>
    ''' Text looked for inside each SPC brand combo item; the first item containing it is selected.
    ''' </summary>
    Private BrandStoreCode As String

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function EscapeSqlQuotes(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Runs up to three statements in order. The first carries the current user, StoreCode and the
    ''' name box text. The second carries every card-charge field. The third runs only when the
    ''' second succeeds and StoreCode is not one of four listed codes. Only the second statement's
    ''' result decides between the completion message and the error box.
    ''' </summary>
    Public Sub 카드충전_상점자료_기록하기()

        GlobalState.정보 = StringTable.StringTable.GetResourceString(421326)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421374)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421404)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421452) & EscapeSqlQuotes(GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(421472)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421480) & EscapeSqlQuotes(StoreCode) & StringTable.StringTable.GetResourceString(421512) & EscapeSqlQuotes(NameBox().Text.Trim) & StringTable.StringTable.GetResourceString(421544)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421556)

        ' The save continues to the second statement whatever this call returns.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.정보) <> -1 Then
        Else
        End If

        GlobalState.정보 = ""
        GlobalState.정보 = StringTable.StringTable.GetResourceString(421590)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421638)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421646)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421770)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421882)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421976)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(421984)

        ' Each value sits between its own pair of fragments, so adding or moving a field means
        ' moving its pair with it; the order of these lines is the order of the values in the
        ' statement.
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422012) & EscapeSqlQuotes(StoreNumber) & StringTable.StringTable.GetResourceString(422022)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422032) & EscapeSqlQuotes(StoreBranch) & StringTable.StringTable.GetResourceString(422042)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422052) & EscapeSqlQuotes(CardNumber1) & StringTable.StringTable.GetResourceString(422062)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422072) & EscapeSqlQuotes(CardNumber2) & StringTable.StringTable.GetResourceString(422082)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422092) & EscapeSqlQuotes(BusinessNumber2) & StringTable.StringTable.GetResourceString(422102)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422112) & EscapeSqlQuotes(CardNumber4) & StringTable.StringTable.GetResourceString(422122)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422132) & EscapeSqlQuotes(City) & StringTable.StringTable.GetResourceString(422142)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422152) & EscapeSqlQuotes(District) & StringTable.StringTable.GetResourceString(422162)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422172) & EscapeSqlQuotes(CardNumberJoined) & StringTable.StringTable.GetResourceString(422182)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422192) & EscapeSqlQuotes(DetailAddress) & StringTable.StringTable.GetResourceString(422202)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422212) & EscapeSqlQuotes(PayRingPassword) & StringTable.StringTable.GetResourceString(422222)
        ' ChargeAmount, ChargeCount and ChargeLimit are added through CStr without quote escaping,
        ' so the text CStr produces for them is exactly what appears in the SQL.
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422232) & CStr(ChargeAmount) & StringTable.StringTable.GetResourceString(422242)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422252) & CStr(ChargeCount) & StringTable.StringTable.GetResourceString(422262)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422272) & CStr(ChargeLimit) & StringTable.StringTable.GetResourceString(422282)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422292) & EscapeSqlQuotes(ContactName) & StringTable.StringTable.GetResourceString(422302)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422312) & EscapeSqlQuotes(AgencyCode) & StringTable.StringTable.GetResourceString(422322)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422332) & EscapeSqlQuotes(Address) & StringTable.StringTable.GetResourceString(422342)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422352) & EscapeSqlQuotes(BusinessNumber) & StringTable.StringTable.GetResourceString(422362)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422372) & EscapeSqlQuotes(Memo) & StringTable.StringTable.GetResourceString(422382)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422392) & EscapeSqlQuotes(Note) & StringTable.StringTable.GetResourceString(422402)
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422412) & EscapeSqlQuotes(GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(422422)

        ' The closing fragment must be appended before execution, or the statement sent to the
        ' server is incomplete.
        GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422430)
        ' A return of -1 counts as failure; any other value counts as success.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.정보) <> -1 Then
            Select Case StoreCode
                ' These four store codes skip the follow-up statement and the log entry but still
                ' get the completion message.
                Case StringTable.StringTable.GetResourceString(422438), StringTable.StringTable.GetResourceString(422460), StringTable.StringTable.GetResourceString(422482), StringTable.StringTable.GetResourceString(422506)
                Case Else
                    ' ResultCount is reset to 0 before the follow-up statement is built.
                    GlobalState.ResultCount = 0
                    GlobalState.정보 = StringTable.StringTable.GetResourceString(422520)
                    GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422560)
                    ' The follow-up statement is keyed by the escaped StoreNumber and StoreBranch.
                    GlobalState.정보 = GlobalState.정보 + StringTable.StringTable.GetResourceString(422588) & EscapeSqlQuotes(StoreNumber) & StringTable.StringTable.GetResourceString(422622) & EscapeSqlQuotes(StoreBranch) & StringTable.StringTable.GetResourceString(422652)
                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.정보) <> -1 Then
                    Else
                    End If
                    ' The log entry, with StoreBranch and 0, is written whether or not the
                    ' follow-up statement succeeded.
                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(422664), StringTable.StringTable.GetResourceString(422680), StringTable.StringTable.GetResourceString(422686), StoreBranch, 0, StringTable.StringTable.GetResourceString(422692))
            End Select
            ' Shown for every store code once the second statement has succeeded.
            MsgBox("완료!!")
        Else
            MsgBox(StringTable.StringTable.GetResourceString(422742), MsgBoxStyle.Critical)
        End If

    End Sub
    ''' <summary>
    ''' Only a Yes answer calls 카드충전_읽은내역_txt를_변수로; No leaves the read history untouched.
    ''' </summary>
    Private Sub ConfirmAndLoadHistory(sender As Object, e As EventArgs)
        If MsgBox("읽은내역 초기화 하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
            카드충전_읽은내역_txt를_변수로()
        Else
            Exit Sub
        End If
    End Sub
    Private Sub OnDigitsOnlyKeyPress(sender As Object, e As KeyPressEventArgs)

        ' Allows digits, control keys such as Backspace, and '.'; any other key is swallowed by
        ' setting Handled. The number of periods is not limited, so "1.2.3" can be typed.
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And CStr(e.KeyChar) <> "." Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds the name, IP, user id and password from resource fragments and registers them with
    ''' Server09 on port 1433. It also overwrites GlobalState.ServerName, ServerIP and ServerPort,
    ''' so other code reading those globals afterward sees this server's values.
    ''' </summary>
    Public Sub DBconnection3_SPC서버()
        Dim sID As String = ""
        Dim sPWD As String = ""
        Dim sPORT As Integer = 1433

        Dim 서버이름 As String
        서버이름 = StringTable.StringTable.GetResourceString(422896)
        Dim Param1
        Dim Param3
        Param1 = StringTable.StringTable.GetResourceString(422904)
        Param3 = StringTable.StringTable.GetResourceString(422932)
        Dim sIP As String = StringTable.StringTable.GetResourceString(422952) + Mid(Param3, 7, 4)
        sID = StringTable.StringTable.GetResourceString(422964)
        sIP = Mid(Param1, 5, 4) + Mid(Param3, 1, 4)
        GlobalState.ServerPort = 1433
        GlobalState.ServerName = ""
        Dim p1
        Dim p2
        Dim p3
        p1 = StringTable.StringTable.GetResourceString(422986)
        p2 = StringTable.StringTable.GetResourceString(422994)
        p3 = StringTable.StringTable.GetResourceString(423002)
        ' The server name is the three fragments joined in order, and it is also copied into 서버이름
        ' for SetServer.
        GlobalState.ServerName = p1 & p2 & p3
        서버이름 = GlobalState.ServerName
        Dim p4
        Dim p5
        Dim p6
        Dim p7
        p4 = StringTable.StringTable.GetResourceString(423012)
        p5 = StringTable.StringTable.GetResourceString(423024)
        p6 = StringTable.StringTable.GetResourceString(423040)
        p7 = StringTable.StringTable.GetResourceString(423054)
        ' These four fragments, joined in order, make the IP that is passed to SetServer.
        GlobalState.ServerIP = p4 & p5 & p6 & p7
        sIP = GlobalState.ServerIP
        sPWD = StringTable.StringTable.GetResourceString(423064)
        ' Arguments go in the order name, IP, user id, password, port.
        ServerRegistry.Server09.SetServer(서버이름, sIP, sID, sPWD, sPORT)

    End Sub

    ''' <summary>
    ''' The text is cleared first so the combo stays empty when no item contains BrandStoreCode;
    ''' otherwise the first match in list order wins. IndexOf is a substring test, so a code found
    ''' inside a longer item also matches, and an empty BrandStoreCode matches the first item.
    ''' </summary>
    Public Sub SPC브랜드별_상점코드_표시하기()
        GetSpcBrandComboBox().Text = ""
        Dim i As Integer
        For i = 0 To GetSpcBrandComboBox().Items.Count - 1
            If GetSpcBrandComboBox().Items(i).IndexOf(BrandStoreCode) >= 0 Then
                GetSpcBrandComboBox().Text = GetSpcBrandComboBox().Items(i)
                Exit For
            End If
        Next
        ' The store-code box gets LabelText with surrounding spaces removed.
        GetSpcStoreCodeTextBox().Text = LabelText.Trim
        ' DoEvents lets pending window messages, including repaints of the new texts, run before
        ' the caller continues.
        System.Windows.Forms.Application.DoEvents()

    End Sub
End Class
End Namespace

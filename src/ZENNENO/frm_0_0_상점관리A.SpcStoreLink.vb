' Links a selected store to a row in the matching table POS_상점_매칭테이블_20200526 and keeps the
' JALRATO_상점정보 record in step with it. SPC_상점정보읽고기록하기_20200526 loads the store's current link and
' keeps its account code and brand in _iconName and _imagePath as a baseline. OnSaveClick
' validates the form, compares it with that baseline, and checks the account code against existing
' matching rows before it calls JALRATO_매칭테이블에_기록하기 to write. _storeBrand, _communicationFlag and
' _lastPurchaseTicks carry values from OnSaveClick into that writer, so the writer relies on
' OnSaveClick having set them first.
Imports System.Web
Imports System.Data.SqlClient
Imports System.Collections.Concurrent
Imports System.Xml.Serialization
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports CefSharp
Imports CefSharp.WinForms
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brand code taken from the brand combo box text in OnSaveClick, or from the FLC브랜드 column on
    ''' load, and written to FLC브랜드 when a matching row is inserted.
    ''' </summary>
    Private _storeBrand As String
    ''' <summary>
    ''' Set to 1 when the usage check box is ticked and 0 otherwise; it is written to 통신여부 and
    ''' compared with _originalChainFlag to detect a change.
    ''' </summary>
    Private _communicationFlag As Integer

    ''' <summary>
    ''' Refills the brand list with a blank first entry followed by two-letter codes. OnSaveClick
    ''' rejects the blank entry, and because no entry holds a dash, the whole code becomes
    ''' _storeBrand.
    ''' </summary>
    Public Sub SPC브랜드종류_기록하기20200526()
        GetSpcBrandComboBox().Items.Clear()
        GetSpcBrandComboBox().Items.Add("")
        GetSpcBrandComboBox().Items.Add("GF")
        GetSpcBrandComboBox().Items.Add("BT")
        GetSpcBrandComboBox().Items.Add("GN")
        GetSpcBrandComboBox().Items.Add("DJ")
        GetSpcBrandComboBox().Items.Add("WW")
        GetSpcBrandComboBox().Items.Add("XW")
        GetSpcBrandComboBox().Items.Add("YF")
        GetSpcBrandComboBox().Items.Add("TJ")
        GetSpcBrandComboBox().Items.Add("MV")
        GetSpcBrandComboBox().Items.Add("WE")
        GetSpcBrandComboBox().Items.Add("KR")
        GetSpcBrandComboBox().Items.Add("HV")
        GetSpcBrandComboBox().Items.Add("LN")
        GetSpcBrandComboBox().Items.Add("LP")
        GetSpcBrandComboBox().Items.Add("BX")
        GetSpcBrandComboBox().Items.Add("ZH")
        GetSpcBrandComboBox().Items.Add("HN")
        GetSpcBrandComboBox().Items.Add("RM")
        GetSpcBrandComboBox().Items.Add("WH")
        GetSpcBrandComboBox().Items.Add("PU")
        GetSpcBrandComboBox().Items.Add("HG")
        GetSpcBrandComboBox().Items.Add("CN")
        GetSpcBrandComboBox().Items.Add("PK")


    End Sub
    Public Sub JALRATO_매칭테이블에_기록하기()
        Dim n As Long
        Dim sSql As String = ""

        '우선 매칭테이블에 기록
        AppGlobals.GlobalState.msg_db연결문자열 = ""
        ' The update statement is built up in the shared global string and then run on Server01.
        ' It sets 통신여부 on the row whose FLC상점코드 equals the selected store.
        AppGlobals.GlobalState.msg_db연결문자열 = AppGlobals.GlobalState.msg_db연결문자열 + "UPDATE POS_상점_매칭테이블_20200526 "
        AppGlobals.GlobalState.msg_db연결문자열 = AppGlobals.GlobalState.msg_db연결문자열 + " Set "
        AppGlobals.GlobalState.msg_db연결문자열 = AppGlobals.GlobalState.msg_db연결문자열 + "통신여부 = " + CStr(_communicationFlag) + " "
        AppGlobals.GlobalState.msg_db연결문자열 = AppGlobals.GlobalState.msg_db연결문자열 + " WHERE "
        AppGlobals.GlobalState.msg_db연결문자열 = AppGlobals.GlobalState.msg_db연결문자열 + " FLC상점코드 = " + CStr(_selectedStoreId) + " "


        ' ExecuteSQL returning -1 counts as failure, and any other value counts as success.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.msg_db연결문자열) <> -1 Then
        Else
            MsgBox("데이타 입력실패!", MsgBoxStyle.Critical)
        End If

        Call DBconnection3_SPC서버()

        sSql = ""
        ' _lastPurchaseTicks holds the FLC상점코드 found by the lookup in OnSaveClick. Zero means no
        ' row matched, so the store info update is skipped, and its result is not checked.
        If _lastPurchaseTicks > 0 Then
            sSql = "UPDATE JALRATO_상점정보 "
            sSql = sSql + "Set "
            sSql = sSql + "업체_상점코드 ='" + Replace(_categoryCode, "'", "''") + "', 업체_브랜드 ='" + Replace(StoreCode, "'", "''") + "' WHERE 상점코드 = " + CStr(_lastPurchaseTicks) + " "

            If DataAccess2.ServerRegistry.Server09.ExecuteSQL(sSql) <> -1 Then
            Else
            End If

        End If


        ' A new matching row is inserted only when communication is switched on. With the flag at
        ' 0, only the 통신여부 update above applies.
        If _communicationFlag = 1 Then

            sSql = ""
            sSql = sSql + " INSERT INTO POS_상점_매칭테이블_20200526 "
            sSql = sSql + "(거래처코드, 업체_상점코드, 업체코드, FLC브랜드, 업체_브랜드, 담당자, 통신여부) "
            sSql = sSql + " VALUES "
            sSql = sSql + "( "
            sSql = sSql + "'" + Replace(LabelText, "'", "''") + "', "
            sSql = sSql + "'" + Replace(_categoryCode, "'", "''") + "', "
            sSql = sSql + "'" + Replace(AppGlobals.GlobalState.CompanyCode, "'", "''") + "', "
            sSql = sSql + "'" + Replace(_storeBrand, "'", "''") + "', "
            sSql = sSql + "'" + Replace(StoreCode, "'", "''") + "', "
            sSql = sSql + "'" + Replace(OperatorId, "'", "''") + "', "
            sSql = sSql + " " + CStr(_communicationFlag) + " "
            sSql = sSql + ")"

            If DataAccess2.ServerRegistry.Server09.ExecuteSQL(sSql) <> -1 Then
            Else

            End If
        Else
        End If

        '현재 원본상점코드 다시 백업(나중에 다시원상복구시킴)
        n = _selectedStoreId
        상점_기본자료읽기()
        ' Puts back the store id saved before 상점_기본자료읽기, so 저장후_해당상점_다시읽어오기_20210223 reloads that
        ' same store.
        _selectedStoreId = n
        저장후_해당상점_다시읽어오기_20210223()
    End Sub

    ''' <summary>
    ''' Validates the form and works out whether anything changed. It then rejects an account code
    ''' already linked to a different store or brand, and writes through JALRATO_매칭테이블에_기록하기. Each
    ''' failed check shows a message and returns without writing.
    ''' </summary>
    Private Sub OnSaveClick(sender As Object, e As EventArgs)
        Dim sSql As String = ""


        Dim rd1 As SqlClient.SqlDataReader = Nothing
        Dim cn1 As SqlClient.SqlConnection

        Dim n상점번호 As String
        Dim n업체코드 As String
        Dim n거래처코드 As String
        Dim n브랜드 As String
        Dim errChk As Boolean = False

        If _selectedStoreId = 0 Then
            MsgBox("P/OUT 을 할 상점이 선택되지 않았습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If GetSpcBrandComboBox().Text = "" Then
            MsgBox("TALMETRA 상점 브랜드를 선택하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim n As Integer
        n = GetSpcBrandComboBox().Text.IndexOf("-")
        ' With no dash the whole text length is used, so a plain list entry such as "GF" gives 2
        ' and passes the check below.
        If n < 0 Then n = GetSpcBrandComboBox().Text.Length
        ' The dash, or the end of the text when there is no dash, must sit at index 2 or later, so
        ' the brand has at least two characters. For
        ' example, "GF - name" gives an index of 3, and Mid(…,1,3).Trim() gives "GF".
        If n > 1 Then
            _storeBrand = Mid(GetSpcBrandComboBox().Text, 1, n).Trim()
        Else
            MsgBox("TALMETRA 상점 브랜드 형식이 이상합니다!", MsgBoxStyle.Critical)
            _storeBrand = ""
            Exit Sub
        End If

        If GetSpcStoreCodeTextBox().Text = "" Then
            MsgBox("거래처번호를 입력하세요.", MsgBoxStyle.Critical)
            LabelText = ""
            Exit Sub
        End If
        ' LabelText carries the trimmed account code into the duplicate lookup and the later
        ' insert.
        LabelText = GetSpcStoreCodeTextBox().Text.Trim()

        '통신규약 테스트
        If GetSpcUsageCheckBox().Checked = False Then
            If MsgBox("P/OUT번호가 아직 입력되지 않았습니다." + vbCrLf + "그래도 계속 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If GetSpcUsageCheckBox().Checked = True Then
            _communicationFlag = 1
        Else
            _communicationFlag = 0
        End If

        ' When the flag is unchanged, the same account code with the same brand means there is
        ' nothing to save, so the method returns. A different account code needs confirmation only
        ' when a previous one existed.
        If _communicationFlag = _originalChainFlag Then
            '통신여부가 같은경우.
            If LabelText = _iconName Then

                '처음 거래처번호와 같은 경우.
                If _storeBrand = _imagePath Then
                    Exit Sub
                End If
            Else
                '처음 거래처번호가 없거나 다른경우
                If _iconName = "" Or LabelText = _iconName Then
                Else
                    If MsgBox("거래처 번호를" + vbCrLf + "[ " + _iconName + " ]에서" + vbCrLf + "[ " + LabelText + " ]로 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Else
                        Exit Sub
                    End If
                End If
            End If

        End If

        Call DBconnection3_SPC서버()

        sSql = ""
        rd1 = Nothing
        cn1 = New SqlClient.SqlConnection
        n거래처코드 = ""
        n업체코드 = ""
        n브랜드 = ""
        n상점번호 = ""

        errChk = False

        sSql = "SELECT * FROM POS_상점_매칭테이블_20200526 "
        sSql = sSql + " WHERE 거래처코드 = '" + Replace(LabelText, "'", "''") + "' "
        sSql = sSql + " ORDER BY FLC상점코드 "

        ' Reset so that an empty or failed lookup makes JALRATO_매칭테이블에_기록하기 skip the store info
        ' update.
        _lastPurchaseTicks = 0
        Try
            DataAccess2.ServerRegistry.Server09.GetReader(cn1, sSql, rd1)
            ' Rows come ordered by FLC상점코드, so after the loop the variables hold the last row, the
            ' one with the highest FLC상점코드.
            While rd1.Read
                n거래처코드 = CStr(rd1("거래처코드"))
                n업체코드 = CStr(rd1("업체코드"))
                n브랜드 = CStr(rd1("업체_브랜드"))
                n상점번호 = CStr(rd1("업체_상점코드"))
                _lastPurchaseTicks = CLng(rd1("FLC상점코드"))
                errChk = True
            End While
            DataAccess2.ServerRegistry.Server09.CloseReader(cn1, rd1)
        Catch ex As Exception
            ' The reader is closed on failure too. The error is logged, and the save goes on with
            ' whatever was read before the failure.
            DataAccess2.ServerRegistry.Server09.CloseReader(cn1, rd1)
            Call App.Configuration.RecordLoader.InsertLogEntry("D0_MacroSet.Server09.GetReader failt", "frm_SPC매칭테이블관리", StoreCode, "MSG", 0, "")
        End Try
        If errChk = False Then
        Else
            ' An existing row is accepted only when its company code, brand and store code all
            ' equal the current ones. Any other match means the account code already belongs
            ' elsewhere.
            If n거래처코드 = LabelText And n업체코드 = AppGlobals.GlobalState.CompanyCode And n브랜드 = StoreCode And n상점번호 = _categoryCode Then
                '이미 등록되어 있음
            Else
                MsgBox("거래처번호 " + LabelText + " 이미 매칭테이블에 등록된 정보입니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If


        '■■■■■■■■■【중요】■■■■■■■■■
        'SPC매칭테이블에 기록후 상점테이블에 매칭코드와 인터페이스 통신번호 기록함.
        Call JALRATO_매칭테이블에_기록하기()

    End Sub
    ''' <summary>
    ''' Loads the matching row for the current store code and brand. Its account code and brand
    ''' become the baseline in _iconName and _imagePath that OnSaveClick compares against.
    ''' </summary>
    Public Sub SPC_상점정보읽고기록하기_20200526()
        Call DBconnection3_SPC서버()

        Dim sSql As String = ""

        Dim rd1 As SqlClient.SqlDataReader = Nothing
        Dim cn1 As New SqlClient.SqlConnection

        sSql = "SELECT * FROM POS_상점_매칭테이블_20200526 "
        sSql = sSql + " WHERE 업체_상점코드 = '" + Replace(_categoryCode, "'", "''") + "' AND 업체_브랜드 = '" + Replace(StoreCode, "'", "''") + "'"
        sSql = sSql + " ORDER BY FLC상점코드 "


        ' A failed reader call does not stop the method. When no row is read, the fields keep
        ' their previous values.
        On Error Resume Next
        DataAccess2.ServerRegistry.Server09.GetReader(cn1, sSql, rd1)


        ' Only the first row is used.
        If rd1.Read Then
            LabelText = CStr(rd1("거래처코드"))
            _storeBrand = CStr(rd1("FLC브랜드"))
            _iconName = LabelText
            _imagePath = _storeBrand
        End If
        DataAccess2.ServerRegistry.Server09.CloseReader(cn1, rd1)

        Call SPC브랜드별_상점코드_표시하기()

    End Sub
End Class
End Namespace

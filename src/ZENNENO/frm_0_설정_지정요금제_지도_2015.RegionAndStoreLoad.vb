' Loads and saves the regions, agencies and tariffs behind a tariff map settings form, and takes
' callbacks from the embedded map page. 업체별지역읽기 fills the agency grid for the city and rate plan
' entered, and 상점읽어오기 fills the page grid with the stores of the current exchange. The save
' handlers write through helper routines, push fixed rates, reload a grid and reselect the edited
' row. The form fields _deleteId and _editingRateId choose between insert and update, so 해당자료삭제
' leaving _deleteId at 0 makes the next agency save an insert.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports AppGlobals
Imports DataAccess2
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits Form


    Public Sub 업체별지역읽기()

        Dim strSQL As String
        Dim SubsqlCom As String

        ' Both the city and the rate plan must be non-empty, or the method returns and leaves the
        ' grid as it is. Single quotes are doubled before the values are placed in the SQL
        ' literals.
        If GetCityTextBox().Text <> "" AndAlso GetRatePlanComboBox().Text <> "" Then
            SubsqlCom = G_Const.DATABASE_NAME
            SubsqlCom = SubsqlCom & c_.NEW_Common_SQL & "'" & GetCityTextBox().Text.Replace("'", "''") & "', " & "'" & GetRatePlanComboBox().Text.Replace("'", "''") & "' "
        Else
            Exit Sub
        End If

        strSQL = c_.G_SQLSelect
        strSQL = strSQL & c_.NEW_COMMON_TABLE
        strSQL = strSQL & SubsqlCom & c_.G_ORDER
        ' Fills _regionAdapter and _regionTable. A False result shows a message and leaves the
        ' grid bound to its old data.
        Dim dbserver_check_nix_001 = ServerRegistry.Server01.GetDatatable(strSQL, _regionAdapter, _regionTable)
        If dbserver_check_nix_001 = False Then
            MessageBox.Show("데이터를 처리하는 도중 오류가 발생하였습니다")
        Else

            ' Columns 0 to 2 stay visible with set widths and 3 to 5 are hidden, so the query must
            ' return at least six columns.
            GetAgencyGrid().DataSource = _regionTable
            GetAgencyGrid().Columns(0).Width = 120
            GetAgencyGrid().Columns(1).Width = 180
            GetAgencyGrid().Columns(2).Width = 80

            GetAgencyGrid().Columns(3).Visible = False
            GetAgencyGrid().Columns(4).Visible = False
            GetAgencyGrid().Columns(5).Visible = False
            GetAgencyGrid().ClearSelection()

            If GetAgencyGrid().RowCount > 0 Then
                Dim ii As Integer
                For ii = 0 To GetAgencyGrid().RowCount - 1
                    ' A row whose tariff id is 0 but whose layer id is non-empty gets its three
                    ' visible cells tinted. Every other row keeps the default style.
                    If GetAgencyGrid().Rows(ii).Cells(COL_CT_ID).Value = 0 And GetAgencyGrid().Rows(ii).Cells(COL_LAYER_ID).Value.ToString <> "" Then

                        GetAgencyGrid().Rows(ii).Cells(0).Style.BackColor = Color.FromArgb(255, 192, 192)
                        GetAgencyGrid().Rows(ii).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
                        GetAgencyGrid().Rows(ii).Cells(2).Style.BackColor = Color.FromArgb(255, 192, 192)
                    Else

                    End If
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Insert or update is chosen by _deleteId. When it is 0, a new agency is added, provided a
    ''' name was typed. Otherwise the agency id is parsed from the address box, and CLng throws on
    ''' non-numeric text.
    ''' </summary>
    Private Sub SaveAgency(sender As Object, e As System.EventArgs)

        _agencyName = GetCityTextBox().Text

        If _deleteId = 0 Then
            If _agencyName <> "" Then
                _agencyAddress = ""
                대리점주소신규가입()
                대리점별지역읽기()

            Else
                MsgBox("상호를 입력해 주세요", vbCritical)
                Exit Sub
            End If
        Else
            _agencyId = CLng(GetAddressTextBox().Text)

            대리점내용변경()
            대리점별지역읽기()
        End If

        고정요금push()

        ' After the reload, the first row whose column 2 matches the postal code box is selected
        ' and scrolled into view, and the loop stops there.
        GetDetailGrid().ClearSelection()
        If GetDetailGrid().RowCount > 0 Then
            Dim ii As Integer
            For ii = 0 To GetDetailGrid().RowCount - 1
                If GetPostalCodeTextBox().Text = GetDetailGrid().Rows(ii).Cells(2).Value.ToString.Trim Then

                    GetDetailGrid().Rows(ii).Selected = True
                    GetDetailGrid().FirstDisplayedScrollingRowIndex = ii

                    Exit Sub
                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Deletes the tariff of every selected row and skips rows with id 0. A failing row shows its
    ''' error and the loop goes on.
    ''' </summary>
    Public Sub 해당자료삭제()

        On Error GoTo DeleteError
        Dim ii As Integer
        For ii = 0 To GetDetailGrid().RowCount - 1
            If GetDetailGrid().Rows(ii).Selected Then
                ' The id is reset to 0 before each read, so a row with id 0 is skipped rather than
                ' deleted.
                _deleteId = 0
                _deleteId = GetDetailGrid().Rows(ii).Cells(COL_CT_ID).Value
                If _deleteId <> 0 Then
                    GlobalState.gstrSQL = ""

                    Dim strSql As String
                    strSql = "DELETE FROM t_call_tariff "
                    GlobalState.gstrSQL = strSql & "WHERE ct_id = " & _deleteId

                    ' A return of -1 from ExecuteSQL is treated as a server error.
                    Dim dbserver_check_nix_004 = ServerRegistry.Server01.ExecuteSQL(GlobalState.gstrSQL)
                    If dbserver_check_nix_004 = -1 Then
                        MsgBox("DB서버에서 오류가 발생하였습니다", vbCritical)
                    End If
                End If
            End If

        Next
        ' Left at 0, so the next SaveAgency call takes the insert path.
        _deleteId = 0

        Exit Sub

DeleteError:
        MsgBox(Err.Description, vbCritical)
        Resume Next

    End Sub

    ''' <summary>
    ''' Insert or update is chosen by _editingRateId. An insert needs both the city and the rate
    ''' plan, and Val turns non-numeric index text into 0.
    ''' </summary>
    Private Sub SaveRate(sender As Object, e As System.EventArgs)


        _agencyName = GetCityTextBox().Text
        _agencyAddress = GetRatePlanComboBox().Text


        If _editingRateId = 0 Then
            '신규

            _agencyId = Val(GetServiceIndexTextBox().Text)
            If _agencyName = "" Or _agencyAddress = "" Then Exit Sub
            주소신규가입()

        Else
            '변경
            If _companyCode = GetRatePlanComboBox().Text Then
                ' An update goes ahead only when the combo text still equals _companyCode.
                ' Otherwise the user is told to register it as new, and nothing is pushed or
                ' reloaded.
                _agencyId = Val(GetServiceIndexTextBox().Text)
                상점내용변경()
            Else
                MsgBox("자료가 존재 하지 않습니다 신규로 등록해 주십시요", vbCritical)
                Exit Sub
            End If

        End If

        고정요금push()
        업체별지역읽기()

        ' After the reload, the first agency row whose column 1 matches the name box is selected
        ' and scrolled into view.
        GetAgencyGrid().ClearSelection()
        If GetAgencyGrid().RowCount > 0 Then
            Dim ii As Integer
            For ii = 0 To GetAgencyGrid().RowCount - 1
                If GetNameBox().Text = GetAgencyGrid().Rows(ii).Cells(1).Value.ToString.Trim Then

                    GetAgencyGrid().Rows(ii).Selected = True
                    GetAgencyGrid().FirstDisplayedScrollingRowIndex = ii

                    Exit Sub
                End If
            Next

        End If

    End Sub

    Public Sub 상점읽어오기()
        ' Any failing statement is skipped silently, so a bad column index below does not stop the
        ' rest of the setup.
        On Error Resume Next

        Dim ii As Integer
        Dim strSQL As String

        If GlobalState.DatabaseName = "" Then Exit Sub
        strSQL = ""

        strSQL = "SELECT "
        strSQL = strSQL & "cs_code, "

        ' For a company code type other than 60, the company code itself becomes rpname. For type
        ' 60, the first active dept 1 admin name for that code is used instead.
        strSQL = strSQL & "if(co.b_co_code_type <> 60, co.b_co_code ,(SELECT a.admin_name FROM t_alloc_admin a WHERE a.co_code = co.b_co_code AND a.dept_code = 1 AND a.using_flag = 1 LIMIT 1)) rpname, "
        strSQL = strSQL & "(SELECT a.subExName FROM t_alloc_admin a WHERE a.co_code = cs_code AND a.dept_code = 30 AND a.using_flag = 1 LIMIT 1) sub_rep_name, "

        strSQL = strSQL & "cs.cs_si, "
        strSQL = strSQL & "conn_zone, "

        strSQL = strSQL & "(SELECT t.ct_name FROM t_call_tariff t WHERE t.ct_id = cz.charge_Info_id) cz_charge_name, "
        strSQL = strSQL & "charge_Info_id "

        strSQL = strSQL & "FROM t_call_store cs "

        ' LEFT JOINs keep stores that have no company or zone row, leaving their joined columns
        ' null.
        strSQL = strSQL & "LEFT JOIN t_call_company as co ON co.ExchangeID = cs.ExchangeID AND cs_code = co_code "
        strSQL = strSQL & "LEFT JOIN t_zone as cz ON cz.ExchangeID = cs.ExchangeID AND cs.ServiceIDX = cz.ServiceIDX "

        ' DatabaseName is placed unquoted as the ExchangeID value.
        strSQL = strSQL & "WHERE cs.ExchangeID = " & GlobalState.DatabaseName & " "


        ' The city filter is added only when gblnUseSiGun is set, with its quotes doubled.
        If GlobalState.gblnUseSiGun Then
            strSQL = strSQL & "AND Charge_Info_sido_sigun = '" & Replace(GlobalState.gstrSiGun, "'", "''") & "' "
        End If

        strSQL = strSQL & "ORDER BY cs_code "
        Dim dbserver_check_nix_002 = ServerRegistry.Server01.GetDatatable(strSQL, _shopAdapter, _shopDeliveryTable)

        If dbserver_check_nix_002 = False Then
            MessageBox.Show("데이터를 처리하는 도중 오류가 발생하였습니다")
            Exit Sub
        End If
        GetPageGrid().DataSource = _shopDeliveryTable

        ii = GetPageGrid().RowCount
        ' With no rows, the method returns before any column setup, and SlipDate is left
        ' unchanged.
        If ii < 1 Then
            Exit Sub
        End If

        GetPageGrid().Columns(COL_CT_ID).Visible = False
        GetPageGrid().Columns(0).Width = 140
        GetPageGrid().Columns(1).Width = 55
        GetPageGrid().Columns(2).Width = 90
        GetPageGrid().Columns(COL_REP_NAME_IDX).Visible = False
        GetPageGrid().Columns(COL_SUB_REP_NAME_IDX).Visible = False
        GetPageGrid().Columns(COL_SI_IDX).Visible = False
        GetPageGrid().Columns(COL_GU_IDX).Visible = False
        GetPageGrid().Columns(COL_CZ_NAME_IDX).Visible = False
        GetPageGrid().Columns(COL_CZ_CHARGE_NAME).Visible = False
        GetPageGrid().Columns(COL_CZ_CHARGE_IDX).Visible = False

        GetPageGrid().ClearSelection()
        GetPageGrid().Columns(COL_NAME).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' SlipDate is cleared after a successful load, and wwwCallBackClick later passes it to the
        ' record lookup.
        GlobalState.SlipDate = ""

    End Sub

    Public Sub 선택동기본내용읽기()

        Dim strServiceIDX As String
        Dim strSwitchInfo As String
        Dim strSwitchValue As String
        Dim strTel2 As String
        Dim strTel3 As String
        Dim strGu As String
        Dim lngCtId As Long

        strServiceIDX = ""
        strTel2 = ""
        ' CurrentRow must exist, or reading its cells throws.
        strSwitchValue = GetPageGrid().CurrentRow.Cells(COL_CODE).Value.ToString
        strSwitchInfo = GetPageGrid().CurrentRow.Cells(COL_NAME).Value.ToString

        strServiceIDX = strSwitchValue
        strTel2 = strSwitchInfo


        strTel3 = GetPageGrid().CurrentRow.Cells(COL_SI_IDX).Value.ToString
        strGu = GetPageGrid().CurrentRow.Cells(COL_GU_IDX).Value.ToString
        lngCtId = GetPageGrid().CurrentRow.Cells(COL_CT_ID).Value

        ' The default switch values are used only when both the code and the name are empty.
        If strSwitchValue = "" And strSwitchInfo = "" Then
            strSwitchValue = GlobalState.gstrDefaultSwitchValue
            strSwitchInfo = GlobalState.gstrDefaultSwitchInfo
        End If

    End Sub

    ''' <summary>
    ''' Exposed to COM so that script in the hosted map page can call these public methods.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        ''' <summary>
        ''' The empty bodies let page callbacks complete without doing anything.
        ''' </summary>
        Public Sub wwwCallBackCenterPos(sCenterLat As String, sCenterLng As String, sZoom As String)
        End Sub

        Public Sub wwwCallBackClickXml(sXml As String)
            ' Stored in a shared field of the form class, so the latest clicked XML is kept
            ' regardless of the form instance.
            frm_0_설정_지정요금제_지도_2015.sPolygonXmlStore = sXml
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub

        Public Sub wwwCallBackClick(sCenterLat As String, sCenterLng As String)
            ' The longitude goes to the title label and the latitude to the status label.
            My.Forms.frm_0_설정_지정요금제_지도_2015.GetTitleLabel().Text = CStr(My.Forms.frm_거리요금재추가설정.MAPCoordinate520(sCenterLng))
            My.Forms.frm_0_설정_지정요금제_지도_2015.GetStatusLabel2().Text = CStr(My.Forms.frm_거리요금재추가설정.MAPCoordinate520(sCenterLat))
            BrowserScriptHelper.InvokeScriptPair(My.Forms.frm_0_설정_지정요금제_지도_2015.GetMapBrowser2(), sCenterLat, sCenterLng)

            Dim blnFound As Boolean = False
            Dim intFlagB, intFlagA As Integer
            Dim lngExtra As Long
            Dim lngCharge As Long = 0
            lngExtra = 0
            Dim intKind As Integer = 2
            intFlagA = 0
            intFlagB = 0
            ' The lookup uses kind 2 with charge, extra and flags starting at 0. On success, the
            ' charge left in lngCharge is shown in the number input. On failure, the input keeps
            ' its previous text.
            If Not BrowserScriptHelper.LoadRecordFromDatabase(GlobalState.SlipDate, GlobalState.DatabaseName, sCenterLat, sCenterLng, intKind, lngCharge, lngExtra, intFlagA, intFlagB) Then
                lngExtra = 0
                blnFound = False
            Else
                My.Forms.frm_0_설정_지정요금제_지도_2015.GetNumberInput().Text = CStr(lngCharge)
                blnFound = True
            End If
        End Sub

    End Class

End Class
End Namespace

' Packs and unpacks address-coordinate strings between an "address：coordinate" form (with a
' full-width colon) and a fixed 25-character layout, and handles input events of the order form.
' The focus handlers share instance flags. Focus on the name box arms a search, which the history
' control's got-focus handler then runs through 업체읽어오기. Leaving the history control stores its
' text as the receipt number when no grid row matches it. That receipt number, together with the
' database name, filters the lookup in 상점현재상태확인.
Imports System.Drawing.Imaging

Imports CefSharp
Imports CefSharp.WinForms

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgvHistory As System.Windows.Forms.DataGridView
    Friend WithEvents tbc_Input As System.Windows.Forms.TabControl
    Friend WithEvents tbp_주문조건 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_거래처정보 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_배송주소 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_BL_LOT현황 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_품목정보 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_carton정보 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_Page8 As System.Windows.Forms.TabPage
    Friend WithEvents tbp_Page9 As System.Windows.Forms.TabPage
    Friend WithEvents dgv_HBL_LIST As System.Windows.Forms.DataGridView
    Friend WithEvents tbp_HBL_LIST As System.Windows.Forms.TabPage
    Friend WithEvents dgv_거래처리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents pnl_거래처검색 As System.Windows.Forms.Panel
    Friend WithEvents colOutDepoCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDeoName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoAddr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoAddrShort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoCoord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoSubCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoFileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoOrderTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutDepoProperty As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Shared by every instance of the form; weak references do not keep the listed objects alive.
    ''' </summary>
    Shared _instanceRegistry As New List(Of WeakReference)

    Shared sPolygonXmlStore As String = ""


    ''' <summary>
    ''' Returns 25 characters: the address part right-aligned in 5 columns, then the coordinate part
    ''' left-aligned in 20. For example, "12：AB" gives "   12" followed by "AB" and 18 spaces. Empty
    ''' input gives "", input without the full-width colon comes back unchanged, and longer parts
    ''' are cut to their first 5 or 20 characters.
    ''' </summary>
    Public Function MAPCoordinate520(sCoordinate)
        Dim LAddrLength As Integer
        Dim tmpAddr As String
        Dim tmpCoord1 As String
        Dim tmpCoord2 As String

        ' Concatenating with "" turns Nothing into "", so a null argument also takes this branch.
        If "" & sCoordinate = "" Then MAPCoordinate520 = "" : Exit Function
        LAddrLength = InStr(sCoordinate, "：")
        If LAddrLength < 1 Then MAPCoordinate520 = sCoordinate : Exit Function

        tmpAddr = Mid(sCoordinate, 1, LAddrLength - 1)
        tmpCoord1 = Mid(sCoordinate, LAddrLength + 1)

        If Len(tmpAddr) > 5 Then tmpAddr = Mid(tmpAddr, 1, 5)
        If Len(tmpCoord1) > 20 Then tmpCoord1 = Mid(tmpCoord1, 1, 20)

        ' Seven spaces of padding guarantee at least five characters, so taking the last five
        ' right-aligns the address: "12" becomes "       12", whose last five are "   12".
        tmpCoord2 = "       " & tmpAddr

        '5자리로 주소 
        tmpAddr = Mid(tmpCoord2, tmpCoord2.Length - 4)

        ' Padding with 21 spaces before cutting to 20 keeps the width fixed, even for an empty
        ' coordinate.
        tmpCoord2 = tmpCoord1 & "                     "
        tmpCoord1 = Mid(tmpCoord2, 1, 20)


        MAPCoordinate520 = tmpAddr & tmpCoord1

    End Function

    ''' <summary>
    ''' Reverses MAPCoordinate520, so "   12" plus "AB" and its padding becomes "12：AB". Input that
    ''' is not exactly 25 characters is returned as is, with Nothing returned as "". An all-blank
    ''' address comes back as "0", and trailing spaces of the original coordinate are lost.
    ''' </summary>
    Public Function MAPNormalizeCoordinates(sCoordinate520)
        Dim sAddr, sCoord

        If Len("" & sCoordinate520) <> 25 Then
            MAPNormalizeCoordinates = "" & sCoordinate520
            Exit Function
        End If

        sAddr = Mid(sCoordinate520, 1, 5)
        sCoord = Mid(sCoordinate520, 6, 20)

        '앞에 공백이 있으면 제거
        Do While Mid(sAddr, 1, 1) = " "
            sAddr = Mid(sAddr, 2)
        Loop

        ' An address made only of padding becomes "0" rather than empty.
        If sAddr = "" Then sAddr = "0"

        '뒤에 공백을 제거 
        Do While Len(sCoord) > 0 AndAlso Mid(sCoord, Len(sCoord), 1) = " "
            sCoord = Mid(sCoord, 1, Len(sCoord) - 1)
        Loop

        MAPNormalizeCoordinates = sAddr & "：" & sCoord

    End Function

    Private Sub frm_4_대리점주문_201803_통합_FormClosed(sender As Object, e As FormClosedEventArgs)

        Me.Hide()

    End Sub

    Private Sub tb_주문입력n_겹치는부분_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Enter acts like Tab and moves focus to the next control in tab order.
        If e.KeyChar = vbCr Then
            SendKeys.Send("{Tab}")
        End If

    End Sub


    ''' <summary>
    ''' Reads at most one row for the current database name and _receiptNumber. Single quotes are
    ''' doubled so both values stay inside their SQL literals. The reader is closed on both paths,
    ''' and a failure is logged rather than raised.
    ''' </summary>
    Public Sub 상점현재상태확인()

        Dim SqlConn1 As New SqlClient.SqlConnection
        Dim SqlReader As SqlClient.SqlDataReader = Nothing
        Dim tmpSql As String = ""

        tmpSql = "select top 1 * from 상점별지불한가격 "
        tmpSql = tmpSql & " where GUBN = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and DAECD = '" & Replace(_receiptNumber, "'", "''") & "' "

        Dim sTemp As String
        sTemp = ""

        Try
            DataAccess2.ServerRegistry.Server01.GetReader(SqlConn1, tmpSql, SqlReader)
            While SqlReader.Read()
                sTemp = "" & SqlReader("GUBN")
            End While
            DataAccess2.ServerRegistry.Server01.CloseReader(SqlConn1, SqlReader)

        Catch ex As Exception
            DataAccess2.ServerRegistry.Server01.CloseReader(SqlConn1, SqlReader)
            App.Configuration.RecordLoader.InsertLogEntry("상점현재상태확인", "현재주문내역", AppGlobals.GlobalState.DatabaseName, "상점별지불한가격", 0, "")
        End Try

    End Sub

    Private Sub tb_거래처명_GotFocus(sender As Object, e As EventArgs)

        ' Arms the search that InputHistoryGotFocusHandler runs the next time the history control
        ' gets focus.
        _searchEnabled = True

    End Sub

    Private Sub txt_거래처명_TextChanged(sender As Object, e As KeyEventArgs)

        ' Down arrow moves into the grid and selects its first row; with an empty grid, focus
        ' stays here.
        If e.KeyCode = Keys.Down Then
            If GetOrderGrid3().RowCount > 0 Then
                GetOrderGrid3().Focus()
                GetOrderGrid3().Rows(0).Selected = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Clears _isReadOnly, then stores the search box text as _receiptNumber only when no grid row
    ''' holds that text in the resource-named column. A match leaves _receiptNumber unchanged.
    ''' </summary>
    Private Sub InputHistoryLostFocusHandler(sender As Object, e As EventArgs)
        _isReadOnly = False

        Dim bExistFlag As Boolean
        bExistFlag = False

        'now check exist
        For nRow = 0 To GetOrderGrid3().RowCount - 1

            If Convert.ToString(GetOrderGrid3().Rows(nRow).Cells(StringTable.StringTable.GetResourceString(1114432)).Value) = GetSearchBox().Text Then
                bExistFlag = True
                Exit For
            End If

        Next

        If bExistFlag = False Then
            _receiptNumber = GetSearchBox().Text
        End If

    End Sub

    Private Sub InputHistoryGotFocusHandler(sender As Object, e As EventArgs)
        If _searchEnabled Then
            업체읽어오기()
        End If

    End Sub

    Private Sub 주소읽어오기()

        ' _isInvoiced is true only during the navigation call. Setting _isUrgent afterwards makes
        ' later calls do nothing until something clears it.
        If _isUrgent = False Then
            _isInvoiced = True
            LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude.Trim, _mapLongitude.Trim, Latitude.Trim, Longitude.Trim, _distanceText, _isInvoiced)
            _isInvoiced = False
            _isUrgent = True

        End If

    End Sub


End Class

End Namespace

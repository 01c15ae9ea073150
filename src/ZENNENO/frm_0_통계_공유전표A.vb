' Loads shared-voucher rows from SQL Server into VoucherGrid for the date range in the two date
' boxes, then colours each row by its status code. There are three views: the whole Deal_공유 table,
' the incoming view and the outgoing view. The global 입공유출공유지정 picks the view at load and on the
' stats button, and the three view buttons call a loader directly. Each loader builds a T-SQL
' batch, fills voucherTable through GetDatatable, binds it, sets column formats, applies the saved
' widths and runs 선별하기. Widths come from a text file read once at load into columnWidths, so
' GridSize읽어오기 must run before any loader. Clicking a cell or a column header repeats the
' colouring pass over every row.
Option Strict Off
Imports System.Data
Imports System.Data.SqlClient
Imports CefSharp
Imports App.Configuration.RecordLoader
Imports AppGlobals.GlobalState
Imports DataAccess2.ServerRegistry.Database
Imports DatePicking.DatePickerHelper
Namespace ZENNENO
Public Class frm_0_통계_공유전표A

  ''' <summary>
  ''' Holds the rows of the last successful query; each loader passes it with voucherAdapter to
  ''' GetDatatable and then binds it as the grid's DataSource, so a failed load leaves the earlier
  ''' result on screen.
  ''' </summary>
  Dim voucherTable As DataTable
  ''' <summary>
  ''' Adapter paired with voucherTable in every GetDatatable call; all three loaders share it.
  ''' </summary>
  Dim voucherAdapter As SqlDataAdapter
  ''' <summary>
  ''' Upper bound used to size columnWidths; with SCope + 1 the array has indexes 0 to 27, while
  ''' both width loops use 0 to 26.
  ''' </summary>
  Const SCope = 26
  ''' <summary>
  ''' Set by 선별하기 from row 0's col일자 on each pass; 선별하기2 does not touch it.
  ''' </summary>
  Dim firstRowDate As Date
  ''' <summary>
  ''' Per-column widths read by GridSize읽어오기 and applied by dbg공유전표현황size조정; an entry that was never
  ''' read stays 0.
  ''' </summary>
  Dim columnWidths(SCope + 1) As Integer

  ''' <summary>
  ''' Colours every row by the integer in col상태2 and writes the elapsed-time text. Codes 1 to 5 each
  ''' have their own colour set, and any other code leaves the row's styles as an earlier pass left
  ''' them. Because it also rewrites cell values (col상태, col접수그룹, col일자), a repeated pass works on
  ''' those rewritten values rather than on the loaded data.
  ''' </summary>
  Sub 선별하기()

    ' With errors skipped, a cell that cannot be converted leaves the target variable unchanged,
    ' so a value can carry over from the previous row instead of stopping the pass.
    On Error Resume Next
    Dim status As Integer

    Dim today As Date
    ' Read once, so every row is measured against the same moment.
    today = Now()

    Dim elapsedDays, rowIndex As Integer
    Dim receiptDate As Date
    Dim baseDate2 As Date

    Dim receiptMinutes, elapsedMinutes As Integer
    Dim baseDate As Date
    Dim receiptTime As Date



    ' Rows are visited in their current display order, so after a header sort the work follows the
    ' sorted rows.
    For rowIndex = 0 To VoucherGrid.RowCount() - 1

      ' Converted to Integer; the whole-table view feeds raw 최근상태 codes here, so 1 to 5 match the
      ' cases below directly.
      status = VoucherGrid.Rows(rowIndex).Cells("col상태2").Value

      receiptDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value

      ' DateDiff with "d" counts calendar-day boundaries crossed, not full 24-hour spans: a
      ' receipt late yesterday evening gives 1 only a few hours later.
      elapsedDays = DateDiff("d", receiptDate, today)

      ' Captured before codes 2 and 3 below can overwrite row 0's col일자 in this pass; on a
      ' repeated pass it reads whatever the earlier pass wrote there.
      If rowIndex = 0 Then

        firstRowDate = VoucherGrid.Rows(rowIndex).Cells("col일자").Value
      End If


      Select Case status
        ' Code 1: white background, and col상태 is replaced with "대기", so the voucher-number check
        ' at the end of the loop always runs for this row.
        Case 1

          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col상태").Value = "대기"
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.White

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.White

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.White

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.White

          ' Zeroed first so that a failed read leaves 0 rather than the previous row's value.
          elapsedMinutes = 0
          elapsedMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Value
          ' A priority flag of 1 turns only col우선구분 LightPink; any other value gets the case's own
          ' colour. Codes 2 and 3 repeat this pattern with their colours.
          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.White
          End If


          ' col접수num is taken as minutes after the receipt date; the zeroing keeps a bad value
          ' from borrowing the previous row's minutes.
          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          baseDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          ' Example: a receipt date at midnight plus 570 minutes gives 09:30 as the displayed time
          ' of day.
          receiptTime = DateAdd("n", receiptMinutes, baseDate)

          ' Over 300 days the text becomes "장기"; otherwise 3 days and 09:30 give "03 일 09:30".
          ' Format "00" only pads to two digits, so 150 days shows as "150".
          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If

        ' Code 2: LightYellow row; col상태 becomes Cyan or LightYellow depending on the group below.
        Case 2
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.LightYellow


          ' Matches the loaded value "입" or an earlier "입대기". This case then replaces the cell with
          ' "입대기" or "출대기", so the cell no longer holds the original group.
          If VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "입" OrElse VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "입대기" Then
            VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "입대기"
            VoucherGrid.Rows(rowIndex).Cells("col상태").Style.BackColor = Color.Cyan
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "출대기"
            VoucherGrid.Rows(rowIndex).Cells("col상태").Style.BackColor = Color.LightYellow
          End If

          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.LightYellow

          ' col일자 now holds the day count as text, e.g. 5 days gives "05", replacing the value the
          ' query put there.
          VoucherGrid.Rows(rowIndex).Cells("col일자").Value = Format(elapsedDays, "00")

          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightYellow
          End If


          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          ' Same time-of-day calculation as code 1, through a separate base-date variable.
          baseDate2 = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          receiptTime = DateAdd("n", receiptMinutes, baseDate2)

          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If


        ' Code 3: RGB 255,192,128 on every listed cell, col상태 included. col접수그룹 and col접수구분 are
        ' not recoloured, so they keep any colour from an earlier pass.
        Case 3
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col상태").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          ' Day count replaces col일자 as in code 2.
          VoucherGrid.Rows(rowIndex).Cells("col일자").Value = Format(elapsedDays, "00")

          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          End If

          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          baseDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          receiptTime = DateAdd("n", receiptMinutes, baseDate)

          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If

        ' Code 4: SkyBlue row. col접수그룹 stays "입" only when it already reads exactly "입". Any other
        ' value, such as "입대기" left by a code-2 pass or an empty cell, becomes "출". Unlike codes 1
        ' to 3, no elapsed text or day count is written.
        Case 4
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col상태").Style.BackColor = Color.SkyBlue


          If VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "입" Then
            VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "입"
            VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.Cyan
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Value = "출"
            VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.SkyBlue
          End If



          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.SkyBlue
        ' Code 5: RGB 255,192,192 on every listed cell. Like code 4, it writes no values, and
        ' col접수그룹 keeps its previous colour.
        Case 5
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col상태").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))


      End Select


      ' Rows whose col상태 is not exactly "처리" get col공유전표번호 tinted RGB 192,192,255 when it differs
      ' from col공유최종전표번호. In the incoming and outgoing views the last number is selected as '', so
      ' any non-empty voucher number is tinted.
      If VoucherGrid.Rows(rowIndex).Cells("col상태").Value <> "처리" Then

        Dim voucherNo, lastVoucherNo As String
        voucherNo = ""
        lastVoucherNo = ""

        ' ToString on a DBNull cell gives an empty string, so two null numbers compare equal and
        ' are not tinted.
        voucherNo = VoucherGrid.Rows(rowIndex).Cells("col공유전표번호").Value.ToString
        lastVoucherNo = VoucherGrid.Rows(rowIndex).Cells("col공유최종전표번호").Value.ToString

        If voucherNo <> lastVoucherNo Then
          VoucherGrid.Rows(rowIndex).Cells("col공유전표번호").Style.BackColor = Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))

        End If

      End If

    Next
  End Sub

  ''' <summary>
  ''' Applies columnWidths to the first 27 grid columns. A stored width under 20, including 0 for an
  ''' entry never read, becomes 100: a stored 15 shows as 100 and a stored 80 stays 80. The
  ''' replacement is written back into columnWidths, so later calls see 100.
  ''' </summary>
  Sub dbg공유전표현황size조정()
    ' If the grid has fewer than 27 columns, the out-of-range assignments are skipped and the rest
    ' still apply.
    On Error Resume Next

    Dim columnIndex As Integer

    For columnIndex = 0 To 26
      If columnWidths(columnIndex) < 20 Then columnWidths(columnIndex) = 100
      VoucherGrid.Columns(columnIndex).Width = columnWidths(columnIndex)
    Next


  End Sub

  ''' <summary>
  ''' Reads 27 widths in column order, one per Input call, from 공유전표보기.sgf in the application
  ''' directory.
  ''' </summary>
  Sub GridSize읽어오기()
    ' If the file is missing or short, the failing steps are skipped and unread entries stay 0;
    ' dbg공유전표현황size조정 then turns them into 100.
    On Error Resume Next

    Dim columnIndex As Integer

    ' File number 1 is fixed here, and a record length of -1 selects the default.
    FileOpen(1, My.Application.Info.DirectoryPath & "\공유전표보기.sgf", OpenMode.Input, , , -1)
    For columnIndex = 0 To 26
      Input(1, columnWidths(columnIndex))

    Next

    ' Releases file number 1 so that a later FileOpen with the same number can succeed.
    FileClose(1)

  End Sub

  Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
    Me.Close()
  End Sub

  Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
    ' Passes the grid and a CSV path in the application directory named from the current time to
    ' the second, so exports made in different seconds get distinct names.
    api엑셀전송Click(VoucherGrid, My.Application.Info.DirectoryPath & "\" & Format(Now, "yyyyMMddHHmmss") & ".csv", True)
  End Sub

  ''' <summary>
  ''' Any click on cell content re-runs the integer-based colouring pass over all rows.
  ''' </summary>
  Private Sub VoucherGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles VoucherGrid.CellContentClick
    선별하기()
  End Sub

  ''' <summary>
  ''' Header clicks re-colour with the text-based pass; layout is suspended while every row is
  ''' restyled and resumed afterwards.
  ''' </summary>
  Private Sub VoucherGrid_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles VoucherGrid.ColumnHeaderMouseClick
    VoucherGrid.SuspendLayout()
    선별하기2()
    VoucherGrid.ResumeLayout()
  End Sub

  Private Sub OutgoingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutgoingButton.Click
    출공유전표보기()
  End Sub

  ''' <summary>
  ''' The three view buttons call a loader directly and leave 입공유출공유지정 unchanged, so load and the
  ''' stats button still follow the global's choice.
  ''' </summary>
  Private Sub AllVouchersButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllVouchersButton.Click
    공유전표읽어오기()
  End Sub

  Private Sub IncomingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncomingButton.Click
    입공유전표보기()
  End Sub

  ''' <summary>
  ''' Same colour layout as 선별하기, but col상태2 is read as text and matched against status codes
  ''' and labels. Unlisted labels leave the row unchanged.
  ''' </summary>
  Sub 선별하기2()

    ' Errors are skipped as in 선별하기. status is declared outside the loop, so a row whose col상태2
    ' value is Nothing fails at ToString and keeps the previous row's status. An empty DBNull
    ' gives "" and matches no case.
    On Error Resume Next
    Dim status As String

    Dim today As Date
    today = Now()


    Dim elapsedDays, rowIndex As Integer
    Dim receiptDate As Date
    Dim baseDate2 As Date

    Dim receiptMinutes, elapsedMinutes As Integer
    Dim baseDate As Date
    Dim receiptTime As Date

    Dim voucherNo As String
    Dim lastVoucherNo As String

    For rowIndex = 0 To VoucherGrid.RowCount() - 1

      ' Text form of col상태2: numeric codes arrive as "1" to "5", and label text arrives as it is.
      status = VoucherGrid.Rows(rowIndex).Cells("col상태2").Value.ToString

      receiptDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value

      elapsedDays = DateDiff("d", receiptDate, today)

      Select Case status
        ' Unlike code 1 in 선별하기, col상태 is neither rewritten nor recoloured here.
        Case "1", "접수대기", "입고대기"
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.White
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.White

          elapsedMinutes = 0
          elapsedMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Value
          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.White
          End If

          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          baseDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          receiptTime = DateAdd("n", receiptMinutes, baseDate)

          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"
          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If

        ' col접수그룹 keeps its text and is tinted LightYellow itself; col상태 gets no colour, unlike
        ' code 2 in 선별하기.
        Case "2", "입고대기중", "출고대기중"

          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col접수그룹").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.LightYellow
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.LightYellow

          VoucherGrid.Rows(rowIndex).Cells("col일자").Value = Format(elapsedDays, "00")

          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightYellow
          End If

          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          baseDate2 = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          receiptTime = DateAdd("n", receiptMinutes, baseDate2)

          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"

          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If

        ' Matches "3" or any of three labels. col상태, col접수그룹 and col접수구분 are not recoloured in
        ' this version.
        Case "3", "입공유전표", "공유전표입력중", "입공유전표처리대기"
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col일자").Value = Format(elapsedDays, "00")

          If VoucherGrid.Rows(rowIndex).Cells("col우선구분").Value = 1 Then
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.LightPink
          Else
            VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
          End If

          receiptMinutes = 0
          receiptMinutes = VoucherGrid.Rows(rowIndex).Cells("col접수num").Value
          baseDate = VoucherGrid.Rows(rowIndex).Cells("col접수일자").Value
          receiptTime = DateAdd("n", receiptMinutes, baseDate)

          If elapsedDays > 300 Then
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "장기"

          Else
            VoucherGrid.Rows(rowIndex).Cells("col접수경과").Value = "" & Format(elapsedDays, "00") & " 일 " & Format(receiptTime, "HH") & ":" & Format(receiptTime, "mm") & ""

          End If

        ' col접수그룹 keeps its text and colour, and col접수구분 is always SkyBlue, without the Cyan
        ' variant that 선별하기 gives "입".
        Case "4", "출공유전표", "공유전표처리완료"
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.SkyBlue

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.SkyBlue
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.SkyBlue
        ' Six keys share the pink colouring; col상태 is not coloured here, unlike code 5 in 선별하기.
        Case "5", "주문보류중", "처리완료", "서류요청중", "서류부족", "Customer Reject"
          VoucherGrid.Rows(rowIndex).Cells("col상태2").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수경과").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문조").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col주문일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col업체코드").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col업체명").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col접수일시").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col요청사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col참고사항").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("colType").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col중문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col영문캐리어").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col수입신고번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수번호").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))

          VoucherGrid.Rows(rowIndex).Cells("col우선구분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col일자").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
          VoucherGrid.Rows(rowIndex).Cells("col접수경과분").Style.BackColor = Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))


      End Select

      ' Same voucher-number tint as at the end of 선별하기.
      If VoucherGrid.Rows(rowIndex).Cells("col상태").Value <> "처리" Then

        voucherNo = ""
        lastVoucherNo = ""
        voucherNo = VoucherGrid.Rows(rowIndex).Cells("col공유전표번호").Value.ToString
        lastVoucherNo = VoucherGrid.Rows(rowIndex).Cells("col공유최종전표번호").Value.ToString

        If voucherNo <> lastVoucherNo Then
          VoucherGrid.Rows(rowIndex).Cells("col공유전표번호").Style.BackColor = Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))

        End If

      End If
    Next
  End Sub

  ''' <summary>
  ''' Widths are read before Show and before the first load, so dbg공유전표현황size조정 already has them
  ''' when a loader calls it.
  ''' </summary>
  Private Sub frm_0_통계_공유전표A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    GridSize읽어오기()
    ' Shows the form before the query runs; both date boxes then start at today, so the first load
    ' covers a single day.
    Show()
    StartDateBox.Text = Format(Now, "yyyy-MM-dd")
    EndDateBox.Text = Format(Now, "yyyy-MM-dd")
    공유전표보기20200224()
  End Sub

  ''' <summary>
  ''' Dispatches on the global 입공유출공유지정: 0 loads the whole table, 1 loads the incoming view, and any
  ''' other value loads the outgoing view.
  ''' </summary>
  Public Sub 공유전표보기20200224()
    If 입공유출공유지정 = 0 Then
      공유전표읽어오기()
    ElseIf 입공유출공유지정 = 1 Then
      입공유전표보기()
    Else
      출공유전표보기()
    End If
  End Sub


  ''' <summary>
  ''' Loads the whole-table view from Deal_공유. Rows need 번호 of at least 3699758 and 공유접수일 within the
  ''' two date strings. The batch first counts rows per 최근상태 and then selects the detail rows.
  ''' </summary>
  Public Sub 공유전표읽어오기()
    On Error Resume Next

    Dim rowNumber As Integer = 0
    Dim fromDate As Date
    Dim toDate As Date

    Dim whereClause As String = ""

    ' Converts text to Date; with errors skipped, text that is not a date leaves the variable at
    ' its default value.
    fromDate = StartDateBox.Text
    toDate = EndDateBox.Text

    whereClause = ""

    Dim AS20strFr = ""
    Dim AS20strTo = ""


    ' Both strings start from fromDate. BuildSuffixedPair is then given both dates and both
    ' strings, and the strings as they stand afterwards are spliced into both WHERE clauses.
    AS20strFr = fromDate & ""
    AS20strTo = fromDate & ""

    BuildSuffixedPair(fromDate, toDate, AS20strFr, AS20strTo)

    bql = "Select 최근상태, 건수 = count(최근상태)" _
    & vbCrLf & " FROM LC_fileMoaDB.dbo.Deal_공유 PT WITH (NOLOCK) " _
    & vbCrLf & " WHERE PT.번호 >= 3699758  and PT.공유접수일 >= '" & AS20strFr & "'  And PT.공유접수일 <= '" & AS20strTo & "'" _
    & vbCrLf & " GROUP BY [최근상태] "


    bql = bql _
    & vbCrLf & " SELECT  PT.접수일시,"


    ' Maps 최근상태 codes to labels; an unlisted code such as 6 comes out as its number in text.
    bql = bql _
    & vbCrLf & " [상태] = CASE PT.최근상태" _
    & vbCrLf & "    When 0 then '접수대기'" _
    & vbCrLf & "    When 1 then '배송대기중'" _
    & vbCrLf & "    WHEN 2 THEN '배송중'" _
    & vbCrLf & "    WHEN 3 THEN '처리완료'" _
    & vbCrLf & "    WHEN 4 THEN '입공유전표처리대기'" _
    & vbCrLf & "    WHEN 5 THEN '출공유전표처리대기'" _
    & vbCrLf & "    WHEN 7 THEN '주문보류중'" _
    & vbCrLf & "    ELSE CAST( PT.최근상태  as nvarchar(10) ) END"

    ' The raw code is kept as 상태2, so 선별하기's integer cases match it directly.
    bql = bql _
    & vbCrLf & " ,[상태2] = PT.최근상태"
    bql = bql _
    & vbCrLf & " ,PT.공유접수일 as [접수일자]"
    bql = bql _
    & vbCrLf & " ,PT.입출고구분"
    bql = bql _
    & vbCrLf & " ,PT.최근 as [최근작업]"
    bql = bql _
    & vbCrLf & " ,PT.접수경과분"
    bql = bql _
    & vbCrLf & " ,PT.우선구분"
    bql = bql _
    & vbCrLf & " ,PT.주문조,  PT.주문번호, PT.주문일시"
    bql = bql _
    & vbCrLf & " ,PT.발송전표번호"
    ' 전표번호 and 마지막전표번호 feed the tint check at the end of the colouring passes.
    bql = bql _
    & vbCrLf & " ,PT.전표번호 as [공유전표번호]"
    bql = bql _
    & vbCrLf & " ,PT.마지막전표번호 as [공유최종전표번호]"
    bql = bql _
    & vbCrLf & " ,PT.업체코드, PT.업체명"

    bql = bql _
    & vbCrLf & " ,PT.공유번호"
    bql = bql _
    & vbCrLf & " ,PT.요청사항, PT.참고사항,  PT.타입, PT.중문캐리어, PT.영문캐리어, PT.수입신고번호, PT.접수번호"

    bql = bql _
    & vbCrLf & " FROM LC_fileMoaDB.dbo.Deal_공유 PT WITH (NOLOCK) "

    ' Same filter as the count query above, so the counts describe the same rows as the detail
    ' list.
    bql = bql _
    & vbCrLf & " WHERE PT.번호 >= 3699758  and PT.공유접수일 >= '" & AS20strFr & "'  And PT.공유접수일 <= '" & AS20strTo & "'"

    ' Largest 접수경과분 first.
    bql = bql _
    & vbCrLf & " ORDER By  PT.접수경과분 Desc "

    ' On failure the method returns before binding, so the grid keeps its earlier rows and
    ' colours.
    If GetDatatable(bql, voucherAdapter, voucherTable) = False Then Exit Sub

    VoucherGrid.DataSource = voucherTable

    If VoucherGrid.SelectedCells.Count > 0 Then
      VoucherGrid.ClearSelection()
    End If

    ' Display formats: col일자 as a whole number, col업체코드 zero-padded to seven digits (4521 shows as
    ' 0004521), and order and share numbers without a format.
    VoucherGrid.Columns("col일자").DefaultCellStyle.Format = "0"
    VoucherGrid.Columns("col업체코드").DefaultCellStyle.Format = "0000000"
    VoucherGrid.Columns("col주문번호").DefaultCellStyle.Format = ""
    VoucherGrid.Columns("col공유번호").DefaultCellStyle.Format = ""
    ' Hides columns this view does not show; neither of the other two loaders changes these
    ' settings back.
    VoucherGrid.Columns("col전표번호").Visible = False
    VoucherGrid.Columns("col상태").Visible = False

    VoucherGrid.Columns("col발송전표번호").Visible = False

    VoucherGrid.Columns("col입출고구분").Visible = False
    VoucherGrid.Columns("col최근작업").Visible = False
    VoucherGrid.Columns("col접수경과분").Visible = False
    VoucherGrid.Columns("col접수번호").Visible = False
    VoucherGrid.Columns("col주문통화").Visible = False
    VoucherGrid.Columns("col주문금액").Visible = False
    VoucherGrid.Columns("col적립금액").Visible = False

    VoucherGrid.Columns("col지사").Visible = False

    VoucherGrid.Columns("col원전표번호").Visible = False
    VoucherGrid.Columns("col최종상태").Visible = False


    ' An empty result skips the width and colour work.
    If VoucherGrid.RowCount < 1 Then Exit Sub

    ' Widths are applied first, and then 선별하기 colours every loaded row.
    dbg공유전표현황size조정()
    선별하기()


  End Sub
  ''' <summary>
  ''' Loads the incoming view V_공유전표, filtering on 접수일시 without the 번호 bound. 공유전표번호 comes from 송장번호
  ''' and 공유최종전표번호 is a constant '', so every row with a non-empty voucher number gets the tint.
  ''' </summary>
  Public Sub 입공유전표보기()

    On Error Resume Next


    Dim rowNumber As Integer = 0
    Dim fromDate As Date
    Dim toDate As Date

    Dim whereClause As String = ""

    fromDate = StartDateBox.Text
    toDate = EndDateBox.Text

    whereClause = ""

    Dim AS20strFr = ""
    Dim AS20strTo = ""


    AS20strFr = fromDate & ""
    AS20strTo = fromDate & ""

    BuildSuffixedPair(fromDate, toDate, AS20strFr, AS20strTo)


    bql = "Select 상태, 건수 = count(상태)" _
    & vbCrLf & " FROM LC_filemoaDB.dbo.V_공유전표 PT WITH (NOLOCK) " _
    & vbCrLf & " WHERE  PT.접수일시 >= '" & AS20strFr & "'  And PT.접수일시 <= '" & AS20strTo & "'" _
    & vbCrLf & " GROUP BY [상태] "


    bql = bql _
    & vbCrLf & " SELECT PT.접수일시,"

    ' The label set differs from the whole-table view: 1 is '입대기', 2 is '출대기', and so on up to 5.
    bql = bql _
    & vbCrLf & " [상태] = CASE PT.상태" _
    & vbCrLf & "    When 0 then '접수대기'" _
    & vbCrLf & "    When 1 then '입대기'" _
    & vbCrLf & "    WHEN 2 THEN '출대기'" _
    & vbCrLf & "    WHEN 3 THEN '서류요청중'" _
    & vbCrLf & "    WHEN 4 THEN '공유전표 입력중'" _
    & vbCrLf & "    WHEN 5 THEN '공유전표 처리대기'" _
    & vbCrLf & "    ELSE CAST( PT.상태  as nvarchar(10) ) END"


    ' 상태2 passes through from the view and is also returned as 상태3.
    bql = bql _
    & vbCrLf & " ,PT.상태2, PT.상태2 as [상태3]"
    bql = bql _
    & vbCrLf & " ,PT.접수일자"
    bql = bql _
    & vbCrLf & " ,PT.접수구분"
    bql = bql _
    & vbCrLf & " ,PT.최근작업"
    bql = bql _
    & vbCrLf & " ,PT.접수경과분"
    bql = bql _
    & vbCrLf & " ,PT.우선구분"
    bql = bql _
    & vbCrLf & " ,PT.주문조,  PT.주문번호, PT.주문일시"
    bql = bql _
    & vbCrLf & " ,PT.송장번호 as [공유전표번호]"
    bql = bql _
    & vbCrLf & " ,'' as [공유최종전표번호]"
    bql = bql _
    & vbCrLf & " ,PT.업체코드, PT.업체명"

    bql = bql _
    & vbCrLf & " ,PT.공유번호"
    bql = bql _
    & vbCrLf & " ,PT.요청사항, PT.참고사항,  PT.타입, PT.중문캐리어, PT.영문캐리어, PT.수입신고번호, PT.접수번호"

    bql = bql _
    & vbCrLf & " FROM LC_filemoaDB.dbo.V_공유전표 PT WITH (NOLOCK) "

    ' Same 접수일시 range as the count query, so the counts match the listed rows.
    bql = bql _
    & vbCrLf & " WHERE  PT.접수일시 >= '" & AS20strFr & "'  And PT.접수일시 <= '" & AS20strTo & "'"

    bql = bql _
    & vbCrLf & " ORDER By  PT.접수경과분 Desc "


    If GetDatatable(bql, voucherAdapter, voucherTable) = False Then Exit Sub

    VoucherGrid.DataSource = voucherTable

    If VoucherGrid.SelectedCells.Count > 0 Then
      VoucherGrid.ClearSelection()
    End If

    ' Only formats are set here; column visibility stays as earlier loads left it.
    VoucherGrid.Columns("col일자").DefaultCellStyle.Format = "0"
    VoucherGrid.Columns("col업체코드").DefaultCellStyle.Format = "0000000"
    VoucherGrid.Columns("col주문번호").DefaultCellStyle.Format = ""
    VoucherGrid.Columns("col공유번호").DefaultCellStyle.Format = ""

    If VoucherGrid.RowCount < 1 Then Exit Sub

    dbg공유전표현황size조정()
    선별하기()

  End Sub

  ''' <summary>
  ''' Outgoing counterpart reading V_출공유전표. 상태2 is the raw 상태 code, and 접수일자 is also returned as 일자,
  ''' which gives col일자 a source in this view.
  ''' </summary>
  Public Sub 출공유전표보기()

    On Error Resume Next

    Dim rowNumber As Integer = 0
    Dim fromDate As Date
    Dim toDate As Date

    Dim whereClause As String = ""

    fromDate = StartDateBox.Text
    toDate = EndDateBox.Text


    whereClause = ""

    Dim AS20strFr = ""
    Dim AS20strTo = ""


    AS20strFr = fromDate & ""
    AS20strTo = fromDate & ""

    BuildSuffixedPair(fromDate, toDate, AS20strFr, AS20strTo)

    bql = "Select 상태, 건수 = count(상태)" _
    & vbCrLf & " FROM LC_filemoaDB.dbo.V_출공유전표 PT WITH (NOLOCK) " _
    & vbCrLf & " WHERE PT.접수일시 >= '" & AS20strFr & "'  And PT.접수일시 <= '" & AS20strTo & "'" _
    & vbCrLf & " GROUP BY [상태] "


    bql = bql _
    & vbCrLf & " SELECT PT.접수일시,"


    bql = bql _
    & vbCrLf & " [상태] = CASE PT.상태" _
    & vbCrLf & "    When 0 then '접수대기'" _
    & vbCrLf & "    When 1 then '입대기'" _
    & vbCrLf & "    WHEN 2 THEN '출대기'" _
    & vbCrLf & "    WHEN 3 THEN '서류요청중'" _
    & vbCrLf & "    WHEN 4 THEN '공유전표 입력중'" _
    & vbCrLf & "    WHEN 5 THEN '공유전표 처리대기'" _
    & vbCrLf & "    ELSE CAST( PT.상태  as nvarchar(10) ) END"

    bql = bql _
    & vbCrLf & " ,[상태2] = PT.상태"
    bql = bql _
    & vbCrLf & " ,PT.접수일자 , PT.접수일자 as [일자]"
    bql = bql _
    & vbCrLf & " ,PT.접수구분"
    bql = bql _
    & vbCrLf & " ,PT.최근작업"
    bql = bql _
    & vbCrLf & " ,PT.접수경과분"
    bql = bql _
    & vbCrLf & " ,PT.우선구분"
    bql = bql _
    & vbCrLf & " ,PT.주문조,  PT.주문번호, PT.주문일시"
    bql = bql _
    & vbCrLf & " ,PT.송장번호 as [공유전표번호]"
    bql = bql _
    & vbCrLf & " ,'' as [공유최종전표번호]"
    bql = bql _
    & vbCrLf & " ,PT.업체코드, PT.업체명"

    bql = bql _
    & vbCrLf & " ,PT.공유번호"
    bql = bql _
    & vbCrLf & " ,PT.요청사항, PT.참고사항,  PT.타입, PT.중문캐리어, PT.영문캐리어, PT.수입신고번호, PT.접수번호"

    bql = bql _
    & vbCrLf & " FROM LC_filemoaDB.dbo.V_출공유전표 PT WITH (NOLOCK) "

    ' Same 접수일시 range as the count query above.
    bql = bql _
    & vbCrLf & " WHERE PT.접수일시 >= '" & AS20strFr & "'  And PT.접수일시 <= '" & AS20strTo & "'"

    bql = bql _
    & vbCrLf & " ORDER By  PT.접수경과분 Desc "

    If GetDatatable(bql, voucherAdapter, voucherTable) = False Then Exit Sub

    VoucherGrid.DataSource = voucherTable

    If VoucherGrid.SelectedCells.Count > 0 Then
      VoucherGrid.ClearSelection()
    End If

    VoucherGrid.Columns("col일자").DefaultCellStyle.Format = "0"
    VoucherGrid.Columns("col업체코드").DefaultCellStyle.Format = "0000000"
    VoucherGrid.Columns("col주문번호").DefaultCellStyle.Format = ""
    VoucherGrid.Columns("col공유번호").DefaultCellStyle.Format = ""
    ' Hiding 상태3 is the only visibility change this loader makes.
    VoucherGrid.Columns("col상태3").Visible = False

    If VoucherGrid.RowCount < 1 Then Exit Sub

    dbg공유전표현황size조정()
    선별하기()

  End Sub

  Private Sub StartDateBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateBox.Click
    ' Clicking the box hands it to PickDateIntoMaskedBox with an empty second argument; the new
    ' range takes effect on the next load.
    PickDateIntoMaskedBox(StartDateBox, "")
  End Sub

  Private Sub EndDateBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateBox.Click
    PickDateIntoMaskedBox(EndDateBox, "")
  End Sub

  ''' <summary>
  ''' Reloads through the global choice, so after one of the view buttons this may switch back to a
  ''' different view.
  ''' </summary>
  Private Sub ViewStatsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewStatsButton.Click
    공유전표보기20200224()
  End Sub
End Class
End Namespace

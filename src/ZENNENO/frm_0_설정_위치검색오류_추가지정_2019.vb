' A modal dialog for finding the map coordinates of an address and maintaining rows in the
' M0_Position_NEW table. 시작 resets state, shows the form, and copies the chosen latitude,
' longitude and address reference back to its ByRef arguments only when a latitude was set.
' Address lookups go through QueryLookupService, and MAPCoordinate520 packs each result into a
' fixed 25-character form that MAPNormalizeCoordinates unpacks for the map URL. The embedded map
' page calls back into ScriptInterface, which writes into the My.Forms default instance of this
' form. Clicking a grid row loads it into the edit boxes and sets msGetID, which decides whether
' saving updates that row or inserts new ones.
Imports System.Data.SqlClient
Imports AppGlobals

Namespace ZENNENO
Public Class frm_0_설정_위치검색오류_추가지정_2019
   ''' <summary>
   ''' Feature number handed to CoInternetSetFeatureEnabled; of the flag constants below, only
   ''' SET_FEATURE_ON_PROCESS is passed, in 시작 and Load.
   ''' </summary>
   Private Const FEATURE_DISABLE_NAVIGATION_SOUNDS As Integer = 21
   Private Const SET_FEATURE_ON_THREAD As Integer = &H1
   Private Const SET_FEATURE_ON_PROCESS As Integer = &H2
   Private Const SET_FEATURE_IN_REGISTRY As Integer = &H4
   Private Const SET_FEATURE_ON_THREAD_LOCALMACHINE As Integer = &H8
   Private Const SET_FEATURE_ON_THREAD_INTRANET As Integer = &H10
   Private Const SET_FEATURE_ON_THREAD_TRUSTED As Integer = &H20
   Private Const SET_FEATURE_ON_THREAD_INTERNET As Integer = &H40
   Private Const SET_FEATURE_ON_THREAD_RESTRICTED As Integer = &H80

   ''' <summary>
   ''' Hold packed coordinates, or empty when none is chosen; 시작 hands values back only when ms위도Ret
   ''' is non-empty.
   ''' </summary>
   Private ms위도Ret As String
   Private ms경도Ret As String
   Private ms주소참조 As String
   ''' <summary>
   ''' Receives the raw map-centre latitude from ScriptInterface, as sServerName receives the raw
   ''' longitude.
   ''' </summary>
   Private ms검색문자열 As String

   Private mZoomLevel As String
   Private sServerName As String

   Private mDataTable As Data.DataTable
   Private mAdapter As SqlClient.SqlDataAdapter

   ''' <summary>
   ''' Zero means no saved row is selected, so saving inserts; a non-zero ID makes saving update
   ''' that row.
   ''' </summary>
   Private msGetID As Long

   ''' <summary>
   ''' Declaration of the urlmon entry point that switches a browser-control feature on or off;
   ''' callers ignore its return value.
   ''' </summary>
   <System.Runtime.InteropServices.DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True)>
   <System.Security.SecurityCritical>
   <System.Security.SuppressUnmanagedCodeSecurity>
   Public Shared Function CoInternetSetFeatureEnabled(ByVal featureEntry As Integer, ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer
   End Function

   Sub New()

      ' 이 호출은 디자이너에 필요합니다.
      InitializeComponent()

      ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
      ms검색문자열 = ""
      sServerName = ""
      msGetID = 0

   End Sub

   ''' <summary>
   ''' Splits at the first comma, then left-pads the part before it with zeros to 5 characters and
   ''' right-pads the part after it with spaces to 20. Example: "37,5665" gives "00037" plus "5665"
   ''' plus 16 spaces, 25 characters in all.
   ''' </summary>
   Public Function MAPCoordinate520(ByVal sCoordinate) As Object
      Dim nFind As Integer
      Dim sSigunGu As String
      Dim sDongHo As String
      Dim sData As String

      ' Prefixing "" makes Nothing and an empty string both return "".
      If "" & sCoordinate = "" Then
         MAPCoordinate520 = ""
         Exit Function
      End If

      nFind = InStr(sCoordinate, ",")
      ' A value with no comma, such as "37.5665", comes back unchanged and unpacked.
      If 1 > nFind Then
         MAPCoordinate520 = sCoordinate
         Exit Function
      End If

      sSigunGu = Mid(sCoordinate, 1, nFind - 1)
      sDongHo = Mid(sCoordinate, nFind + 1)

      ' Only the first 5 characters are kept, so "123456" becomes "12345".
      If Len(sSigunGu) > 5 Then
         '시군구동
         sSigunGu = Mid(sSigunGu, 1, 5)
      End If

      If Len(sDongHo) > 20 Then
         sDongHo = Mid(sDongHo, 1, 20)
      End If

      sData = "00000" & sSigunGu
      ' Takes the last 5 characters: "00000" & "37" is "0000037", and Mid from position 3 yields
      ' "00037".
      sSigunGu = Mid(sData, sData.Length - 4)

      ' Appending 20 spaces and keeping the first 20 characters right-pads the second part to
      ' exactly 20.
      sData = sDongHo & "                    "
      sDongHo = Mid(sData, 1, 20)

      MAPCoordinate520 = sSigunGu & sDongHo
   End Function

   '위도, 경도
   Public Function MAPNormalizeCoordinates(ByVal sCoordinate520)

      ' Only values of exactly 25 characters are unpacked; anything else, such as unpacked text,
      ' passes through as is.
      If Len("" & sCoordinate520) <> 25 Then
         MAPNormalizeCoordinates = "" & sCoordinate520
         Exit Function
      End If

      Dim sSigunGu As Object
      Dim sDong As Object

      sSigunGu = Mid(sCoordinate520, 1, 5)
      sDong = Mid(sCoordinate520, 6, 20)

      ' Strips leading zeros, so "00037" becomes "37"; an all-zero field empties and is then set
      ' to "0".
      Do While Mid(sSigunGu, 1, 1) = "0"
         sSigunGu = Mid(sSigunGu, 2)
      Loop

      If sSigunGu = "" Then sSigunGu = "0"

      ' Removes trailing padding but keeps at least one character.
      Do While Len(sDong) > 1 And Mid(sDong, Len(sDong), 1) = " "
         sDong = Mid(sDong, 1, Len(sDong) - 1)
      Loop

      ' Example: the packed "00037" plus "5665" and padding comes back as "37, 5665", with a comma
      ' and a space.
      MAPNormalizeCoordinates = sSigunGu & ", " & sDong
   End Function

   ''' <summary>
   ''' Navigates the map to the current coordinates, sized 20 pixels narrower and 25 shorter than
   ''' the browser control; it does nothing while no latitude is set.
   ''' </summary>
   Private Sub fun_MAPShowMapForOpenApi()

      If "" & ms위도Ret = "" Then Exit Sub

      wwwMap.Navigate("http://map.example/OIILinkDisplayMap.html?lat=" & MAPNormalizeCoordinates(ms위도Ret) _
                  & "&lng=" & MAPNormalizeCoordinates(ms경도Ret) _
                  & "&width=" & (wwwMap.Width - 20) _
                  & "&height=" & (wwwMap.Height - 25))

   End Sub

   Private Sub fun_MAPRefresh()
      '지도 좌표값 갱신
      fun_MAPShowMapForOpenApi()
   End Sub

   ''' <summary>
   ''' Entry point for callers: blocks until the dialog closes, and leaves the ByRef arguments
   ''' untouched when no latitude was chosen.
   ''' </summary>
   Public Sub 시작(ByRef s위도Ret As String, ByRef s경도Ret As String, ByRef s주소참조 As String)
      '초기화
      GlobalState.gbSearchAddress = False

      Lab_좌표변경.Visible = False

      txtAddress.Text = ""

      ms위도Ret = ""
      ms경도Ret = ""

      txtAddress.Text = ""

      ' Default address reference, kept unless a successful search replaces it with the typed
      ' address.
      ms주소참조 = "npsmil.dm"

      CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
      wwwMap.ObjectForScripting = New ScriptInterface
      ' ms위도Ret was just cleared, so this shows no map until a search or callback sets
      ' coordinates.
      fun_MAPRefresh()

      Me.ShowDialog()

      ' Cancel clears ms위도Ret, so a cancelled dialog leaves the caller's variables unchanged.
      If ms위도Ret <> "" Then

         s위도Ret = ms위도Ret

         s경도Ret = ms경도Ret
         s주소참조 = ms주소참조

      End If
   End Sub

   Private Sub frm_0_설정_위치검색오류_재등록_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

   End Sub

   Private Sub frm_0_설정_위치검색오류_재등록_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

      ' Rebuilds the map URL so the page is reloaded at the new control size.
      fun_MAPShowMapForOpenApi()

   End Sub

   Private Sub frm_0_설정_위치검색오류_재등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
      wwwMap.ObjectForScripting = New ScriptInterface

      ' Shows the current server and database names; the database name is also the default agency
      ' designation for new rows.
      cmb서버선택.Text = GlobalState.서버Name
      txt_대리점지정.Text = GlobalState.DatabaseName

   End Sub

   Private Sub Btn_검색하기_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

      위치검색하기()

   End Sub

   ''' <summary>
   ''' Packs the coordinate boxes before saving. Val stops at the comma, so "37,5665" reads as 37,
   ''' under 200, and is packed; an already packed value reads as about 375665 because Val skips
   ''' blanks, and it is left alone.
   ''' </summary>
   Private Sub btnSavePosition_Click(sender As Object, e As EventArgs) Handles btnSavePosition.Click

      Dim sGuPosition As String
      Dim sWiPosition As String = txt_위도.Text

      sGuPosition = txt_경도.Text
      '
      If Val(sWiPosition) < 200 Then txt_위도.Text = MAPCoordinate520(sWiPosition)
      If Val(sGuPosition) < 200 Then txt_경도.Text = MAPCoordinate520(sGuPosition)

      System.Windows.Forms.Application.DoEvents()

      ' msGetID, set by a grid click and reset by a new search, picks update or insert.
      If msGetID = 0 Then

         신규주소_저장하기()

      Else
         주소_수정하기()
      End If

      Lab_좌표변경.Visible = False
   End Sub

   ''' <summary>
   ''' Doubles single quotes so each value stays inside the quoted SQL literals built below.
   ''' </summary>
   Private Function SqlText(ByVal sValue As String) As String
      Return sValue.Replace("'", "''")
   End Function

   '사용자 지정 저장하기
   Public Sub 주소_수정하기()
      ' Writes all edit-box values into the row whose ID is msGetID, in one batch wrapped in a
      ' transaction, and then reloads the grid.
      Dim SqlQuery As String = ""

      SqlQuery = "begin  begin tran; update M0_Position_NEW"
      SqlQuery += " set 검색문자 = '" & SqlText(txt_검색문자.Text.Trim) & "'"
      SqlQuery += " ,검색주소 = '" & SqlText(txt_검색주소.Text.Trim) & "'"
      SqlQuery += " ,신주소 = '" & SqlText(txt_신주소.Text.Trim) & "'"
      SqlQuery += " ,구주소 = '" & SqlText(txt_구주소.Text.Trim) & "'"
      SqlQuery += " ,위도 = '" & SqlText(txt_위도.Text.Trim) & "'"
      SqlQuery += " ,경도 = '" & SqlText(txt_경도.Text.Trim) & "'"
      SqlQuery += " ,구분동 = '" & SqlText(txt_구분동.Text.Trim) & "'"
      SqlQuery += " ,대리점명지정 = '" & SqlText(txt_대리점지정.Text.Trim) & "'"
      SqlQuery += " ,지역 = '" & SqlText(txt_지역.Text.Trim) & "'"
      SqlQuery += " where id= " & msGetID & " commit tran; end"

      ' Only a return value of -1 is treated as failure.
      If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SqlQuery) <> -1 Then
      Else
         MsgBox("데이터 저장 오류!", MsgBoxStyle.Critical)
      End If

      등록목적지_검색()
      Return
   End Sub

   '사용자 지정 저장하기
   Public Sub 신규주소_저장하기()
      ' Inserts one row per comma-separated name in txt_대리점지정, each with the same other fields;
      ' "A,B" gives two rows. Names are not trimmed, so "A, B" stores " B".
      Dim sAddress As String = Trim(txt_대리점지정.Text)
      Dim sAdress_val(0) As String
      Dim int_Count As Integer
      Dim int_sIDX As Integer

      Dim sAddressList As String = ""
      sAdress_val = sAddress.Split(",")
      int_Count = sAdress_val.Length

      ' Without a search keyword nothing is saved and the grid is not reloaded.
      If txt_검색문자.Text.Trim = "" Then
         Return
      End If

      For int_sIDX = 1 To int_Count
         sAddressList = sAdress_val(int_sIDX - 1)

         GlobalState.msQueryData = ""
         ' Keeps the loop going after a failed insert; Err.Clear before each execute makes
         ' Err.Number reflect only that insert.
         On Error Resume Next
         GlobalState.msQueryData = ""
         GlobalState.msQueryData += " insert M0_Position_NEW  ( 검색문자 , 검색주소 , 신주소 , 구주소 , 위도 , 경도, 구분동 "
         GlobalState.msQueryData += " ,대리점명지정, 지역 )   "
         GlobalState.msQueryData += "          values ("
         GlobalState.msQueryData += " '" & SqlText(txt_검색문자.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_검색주소.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_신주소.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_구주소.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_위도.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_경도.Text.Trim) & "'"
         GlobalState.msQueryData += ", '" & SqlText(txt_구분동.Text.Trim) & "'"
         GlobalState.msQueryData += " , '" & SqlText(sAddressList) & "' "
         GlobalState.msQueryData += ", '" & SqlText(txt_지역.Text.Trim) & "'"
         GlobalState.msQueryData += ")"

         Err.Clear()
         Dim nInsertResult As Long = DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.msQueryData)
         If nInsertResult = -1 Or Err.Number <> 0 Then
            MsgBox("데이터 저장 오류!", MsgBoxStyle.Critical)
         End If
      Next

      등록목적지_검색()

      Return
   End Sub


   ''' <summary>
   ''' Clears both the form's and the global return values, so 시작 copies nothing back.
   ''' </summary>
   Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
      GlobalState.gbSearchAddress = False
      ms위도Ret = ""
      ms경도Ret = ""
      GlobalState.gs위도Ret = ""
      GlobalState.gs경도Ret = ""
      GlobalState.gs주소참조 = ""
      Close()

   End Sub

   Private Sub txtAddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_검색문자열.KeyDown, txtAddress.KeyDown
      ' Enter in the keyword box searches saved rows; Enter in the address box runs a coordinate
      ' lookup.
      If e.KeyCode = Keys.Enter Then
         If sender Is txt_검색문자열 Then
            등록목적지_검색()
         Else
            위치검색하기()
         End If
      End If

   End Sub


   ''' <summary>
   ''' Looks up the typed address, clears the edit fields and resets msGetID to 0, so the next save
   ''' inserts new rows.
   ''' </summary>
   Public Sub 위치검색하기()

      msGetID = 0

      txt_검색주소.Text = ""
      txt_구분동.Text = ""
      txt_구주소.Text = ""

      txt_대리점지정.Text = GlobalState.DatabaseName

      txt_검색문자.Text = ""
      txt_신주소.Text = ""
      txt_지역.Text = ""
      Lab_좌표변경.Visible = False

      Dim bFind As Boolean = False
      Dim sZoom As String = ""
      ms위도Ret = ""
      ms경도Ret = ""

      Dim sx As String = ""
      Dim sy As String = ""
      ' A failed lookup is swallowed and leaves sx and sy empty, which the check below reports.
      Try

         DataAccess.RemoteDataCache.QueryLookupService(txtAddress.Text, sx, sy)

      Catch ex As Exception
         System.Windows.Forms.Application.DoEvents()
         '실패
      End Try

      If sx <> "" And sy <> "" Then
         ms위도Ret = MAPCoordinate520(sx)
         ms경도Ret = MAPCoordinate520(sy)
         ms주소참조 = txtAddress.Text

         Dim sTemp As String
         ' When the packed first value does not begin with "301", the two values are swapped
         ' before display.
         If ms위도Ret.Substring(0, 3) <> "301" Then
            sTemp = ms경도Ret
            ms경도Ret = ms위도Ret
            ms위도Ret = sTemp
         End If
         fun_MAPShowMapForOpenApi()
      End If

      ' On failure the address box is cleared and the coordinate boxes stay empty.
      If ms위도Ret = "" And ms경도Ret = "" Then
         txtAddress.Text = ""
         MsgBox("좌표검색 실패입니다." & vbCrLf & "주소를 다시 입력해 주세요.", MsgBoxStyle.Critical)
         Exit Sub
      End If

      With txt_위도
         .Text = ms위도Ret
      End With

      With txt_경도
         .Text = ms경도Ret
      End With

   End Sub

   Private Sub 검색주소_Click(sender As Object, e As EventArgs) Handles Btn_등록목적지검색.Click
      등록목적지_검색()

   End Sub

   ''' <summary>
   ''' Loads saved rows whose three address columns, joined, contain the keyword (an empty keyword
   ''' matches every row), sorted by 신주소, with memo line breaks shown as ";".
   ''' </summary>
   Public Sub 등록목적지_검색()
      GlobalState.msQueryData = "SELECT ID, 등록날짜, 대리점이름 as 대리점명, 지역 as 지역명, 서버Name as 서버명,  검색문자, 검색주소, 신주소, 구주소, " & _
                " 위도, 경도 " & _
      ",구분동, 대리점명지정, 지역, 서버 " & _
                  "  , replace(확인자료, '" & Chr(13) & Chr(10) & "', ';') as 입력메모"
      GlobalState.msQueryData += " FROM M0_Position_NEW "
      GlobalState.msQueryData += " WHERE  검색주소 + 신주소 + 구주소 like '%" & SqlText(txt_검색문자열.Text.Trim) & "%'"
      GlobalState.msQueryData += " order by 신주소"
      Dim bError As Boolean = Not DataAccess2.ServerRegistry.Server01.GetDatatable(GlobalState.msQueryData, mAdapter, mDataTable)

      If bError = True Then
         MessageBox.Show("데이터 검색 오류!")
      Else
         DBg_등록주소.DataSource = mDataTable

         ' With no rows the method returns before the 구분동 column width is set.
         If DBg_등록주소.RowCount > 0 Then
         Else
            Return
         End If
         DBg_등록주소.Columns("구분동").Width = 200

         DBg_등록주소.ClearSelection()
      End If

   End Sub

   Private Sub DBg_등록주소_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBg_등록주소.CellContentClick

   End Sub

   ''' <summary>
   ''' A right-click moves the current cell to the clicked cell and opens the delete menu at the
   ''' cursor, so deletion acts on that row.
   ''' </summary>
   Private Sub DBg_등록주소_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DBg_등록주소.CellMouseDown
      If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Return

      If e.Button <> System.Windows.Forms.MouseButtons.Right Then Return
      Dim cell As DataGridViewCell = sender.Rows(e.RowIndex).Cells(e.ColumnIndex)
      ' 마우스 오른쪽 버튼을 클릭한 표시를 한다.
      DBg_등록주소.CurrentCell = cell

      Dim mouseLocation As Point = DBg_등록주소.PointToClient(Cursor.Position)
      ' 팝업창
      삭제선택.Show(DBg_등록주소, mouseLocation)

   End Sub

   ''' <summary>
   ''' Copies the clicked row into the edit boxes and stores its ID, so the next save updates this
   ''' row instead of inserting.
   ''' </summary>
   Private Sub DBg_등록주소_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DBg_등록주소.CellMouseUp
      If e.RowIndex < 0 Then Exit Sub

      txt_검색문자.Text = DBg_등록주소.Rows(e.RowIndex).Cells("검색문자").Value.ToString.Trim
      txt_검색주소.Text = DBg_등록주소.Rows(e.RowIndex).Cells("검색주소").Value.ToString.Trim
      txt_신주소.Text = DBg_등록주소.Rows(e.RowIndex).Cells("신주소").Value.ToString.Trim
      txt_구주소.Text = DBg_등록주소.Rows(e.RowIndex).Cells("구주소").Value.ToString.Trim
      txt_위도.Text = DBg_등록주소.Rows(e.RowIndex).Cells("위도").Value.ToString.Trim
      txt_경도.Text = DBg_등록주소.Rows(e.RowIndex).Cells("경도").Value.ToString.Trim
      txt_구분동.Text = DBg_등록주소.Rows(e.RowIndex).Cells("구분동").Value.ToString.Trim
      txt_대리점지정.Text = DBg_등록주소.Rows(e.RowIndex).Cells("대리점명지정").Value.ToString.Trim

      txt_지역.Text = DBg_등록주소.Rows(e.RowIndex).Cells("지역").Value.ToString.Trim
      msGetID = DBg_등록주소.Rows(e.RowIndex).Cells("ID").Value
   End Sub

   Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

   End Sub

   ''' <summary>
   ''' Switches the global server name and reruns ServerSetup.Configure, then reads the global value
   ''' back so the box shows what is in effect.
   ''' </summary>
   Private Sub cmb서버선택_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb서버선택.SelectedIndexChanged
      If cmb서버선택.Text <> GlobalState.서버Name Then
         GlobalState.서버Name = cmb서버선택.Text
         ServerLauncher.ServerSetup.Configure()

         cmb서버선택.Text = GlobalState.서버Name
      End If
   End Sub

   Private Sub 선택삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택삭제ToolStripMenuItem.Click
      If MsgBox("선택한 주소를 정말 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

      Else
         Exit Sub
      End If

      Dim nDeleteID As Long = msGetID
      ' The current grid row's ID wins; msGetID is used only when there is no current row.
      If DBg_등록주소.CurrentRow IsNot Nothing Then nDeleteID = DBg_등록주소.CurrentRow.Cells("ID").Value

      On Error Resume Next
      GlobalState.msQueryData = "DELETE FROM M0_Position_NEW"
      ' Deletes the row under the current cell, only after a Yes confirmation.
      GlobalState.msQueryData += " Where ID = " & nDeleteID & " "

      If DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.msQueryData) <> -1 Then
      Else
         MsgBox("데이터 저장 오류!", MsgBoxStyle.Critical)
      End If
      등록목적지_검색()
   End Sub

   Private Sub wwwMap_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wwwMap.DocumentCompleted


   End Sub

   ''' <summary>
   ''' COM-visible so script in the map page can call these methods through the browser's scripting
   ''' object.
   ''' </summary>
   <System.Runtime.InteropServices.ComVisible(True)>
   Public Class ScriptInterface
      ''' <summary>
      ''' Receives the map centre. It always stores packed copies and the zoom; when the raw values
      ''' differ from the boxes, it shows Lab_좌표변경 and writes the raw values into the boxes, which
      ''' the save handler packs again.
      ''' </summary>
      Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)

         My.Forms.frm_0_설정_위치검색오류_추가지정_2019.ms위도Ret = My.Forms.frm_0_설정_위치검색오류_추가지정_2019.MAPCoordinate520(sCenterLat)
         My.Forms.frm_0_설정_위치검색오류_추가지정_2019.ms경도Ret = My.Forms.frm_0_설정_위치검색오류_추가지정_2019.MAPCoordinate520(sCenterLng)

         Dim sCenterLat01 As String = My.Forms.frm_0_설정_위치검색오류_추가지정_2019.txt_위도.Text
         Dim sCenterLng01 As String = My.Forms.frm_0_설정_위치검색오류_추가지정_2019.txt_경도.Text

         If sCenterLat = sCenterLat01 And sCenterLng01 = sCenterLng Then

         Else
            My.Forms.frm_0_설정_위치검색오류_추가지정_2019.Lab_좌표변경.Visible = True

            My.Forms.frm_0_설정_위치검색오류_추가지정_2019.ms검색문자열 = sCenterLat
            My.Forms.frm_0_설정_위치검색오류_추가지정_2019.sServerName = sCenterLng

            My.Forms.frm_0_설정_위치검색오류_추가지정_2019.txt_위도.Text = sCenterLat
            My.Forms.frm_0_설정_위치검색오류_추가지정_2019.txt_경도.Text = sCenterLng

         End If
         My.Forms.frm_0_설정_위치검색오류_추가지정_2019.mZoomLevel = sZoom

      End Sub

      ''' <summary>
      ''' Drag notifications from the map page are accepted but change nothing.
      ''' </summary>
      Sub wwwCallBackDragStart()

      End Sub

      Sub wwwCallBackDragEnd()

      End Sub

   End Class


End Class
End Namespace

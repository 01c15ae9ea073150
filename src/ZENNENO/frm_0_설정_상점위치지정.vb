' Lets the user pick a store position on an embedded web map and hands the chosen latitude,
' longitude and address back to the caller. 시작 converts the incoming coordinates to a fixed
' 25-character form, falls back to the GlobalState defaults, loads the map page and blocks in
' ShowDialog. While the dialog is open, an address search or the page's ScriptInterface callback
' can replace the coordinates. Saving sets the GlobalState confirmation flag and the shared
' settings; closing without that flag empties the coordinates, so 시작 leaves its ByRef arguments
' untouched.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports AppGlobals
Imports DataAccess

Namespace ZENNENO
Public Class frm_0_설정_상점위치지정
    ''' <summary>
    ''' Called only with the process-wide scope flag, so the setting covers every browser control in
    ''' the process, not just this thread.
    ''' </summary>
    Public Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" (ByVal featureEntry As Integer,
                                                                      ByVal dwFlags As Integer,
                                                                      ByVal fEnable As Boolean) As Integer

    Private Const FEATURE_DISABLE_NAVIGATION_SOUNDS = 21
    Private Const SET_FEATURE_ON_THREAD = &H1
    Private Const SET_FEATURE_ON_PROCESS = &H2
    Private Const SET_FEATURE_IN_REGISTRY = &H4
    Private Const SET_FEATURE_ON_THREAD_LOCALMACHINE = &H8
    Private Const SET_FEATURE_ON_THREAD_INTRANET = &H10
    Private Const SET_FEATURE_ON_THREAD_TRUSTED = &H20
    Private Const SET_FEATURE_ON_THREAD_INTERNET = &H40
    Private Const SET_FEATURE_ON_THREAD_RESTRICTED = &H80

    ''' <summary>
    ''' saLatRet and saLngRet hold the current position, normally in the 25-character form; empty
    ''' means no position, and 시작 copies them back only when they are not empty.
    ''' </summary>
    Private saLatRet, saLngRet, sSearchAddress As String
    Private sZoom As String

    ''' <summary>
    ''' Pads "int:frac" into 5 integer digits plus 20 fraction digits; for example "37:5665" becomes
    ''' "00037" &amp; "56650000000000000000". Input with no colon, such as "37.5665", is returned
    ''' unchanged.
    ''' </summary>
    Public Function MAPCoordinate520(ByVal sCoordinate) As Object
        Dim lngIoc As Integer

        ' Prefixing "" turns Nothing into an empty string, so a missing value returns "" instead
        ' of failing.
        If "" & sCoordinate = "" Then
            MAPCoordinate520 = ""
            Exit Function
        End If
        lngIoc = InStr(sCoordinate, ":")

        If lngIoc < 1 Then
            MAPCoordinate520 = sCoordinate
            Exit Function
        End If


        Dim sTenPlus20, sTenPlus5 As String
        sTenPlus5 = Mid(sCoordinate, 1, lngIoc - 1)
        sTenPlus20 = Mid(sCoordinate, lngIoc + 1)
        If Len(sTenPlus5) > 5 Then sTenPlus5 = Mid(sTenPlus5, 1, 5)
        If Len(sTenPlus20) > 20 Then sTenPlus20 = Mid(sTenPlus20, 1, 20)

        Dim sTemp
        sTemp = "00000" & sTenPlus5
        ' Keeps the last five characters of the zero-padded text, which left-pads the integer part
        ' to five digits.
        sTenPlus5 = Mid(sTemp, Len(sTemp) - 4)

        sTemp = sTenPlus20 & "00000000000000000000"
        sTenPlus20 = Mid(sTemp, 1, 20)

        MAPCoordinate520 = sTenPlus5 & sTenPlus20

    End Function

    ''' <summary>
    ''' Reverses MAPCoordinate520 for exactly 25-character input: "00037" becomes "37" and the
    ''' trailing zeros of the fraction are dropped, giving "37.5665". Any other length is passed
    ''' through as text.
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520) As Object

        If Len("" & sCoordinate520) <> 25 Then
            MAPNormalizeCoordinates = "" & sCoordinate520
            Exit Function
        End If


        Dim sTenPlus20, sTenPlus5
        sTenPlus5 = Mid(sCoordinate520, 1, 5)
        sTenPlus20 = Mid(sCoordinate520, 6, 20)


Loop_Start:
        If Mid(sTenPlus5, 1, 1) = "0" Then
            sTenPlus5 = Mid(sTenPlus5, 2)
            GoTo Loop_Start
        End If
        ' An all-zero integer part becomes "0" rather than empty.
        If sTenPlus5 = "" Then sTenPlus5 = "0"

Loop_Start2:
        ' Always leaves at least one fraction digit, so an all-zero fraction gives "0" and the
        ' result is "0.0" rather than "0.".
        If Len(sTenPlus20) > 1 And Mid(sTenPlus20, Len(sTenPlus20), 1) = "0" Then
            sTenPlus20 = Mid(sTenPlus20, 1, Len(sTenPlus20) - 1)
            GoTo Loop_Start2
        End If

        MAPNormalizeCoordinates = sTenPlus5 & "." & sTenPlus20


    End Function


    ''' <summary>
    ''' Loads the map page centred on the current coordinates and sized a little smaller than the
    ''' browser control; it does nothing while no latitude is set.
    ''' </summary>
    Private Sub MapViewGoogle()
        If "" & saLatRet = "" Then Exit Sub

        wwwMap.Navigate("http://map.example/store_position.html?lat=" & MAPNormalizeCoordinates(saLatRet) & "&lng=" & MAPNormalizeCoordinates(saLngRet) & "&width=" & wwwMap.Width - 20 & "&height=" & wwwMap.Height - 25)

    End Sub


    Private Sub MapSaveImage()
        MapViewGoogle()

    End Sub

    ''' <summary>
    ''' The ByRef arguments are overwritten only when the dialog ends with a saved position.
    ''' </summary>
    Public Sub 시작(ByRef s위도Ret As String, ByRef s경도Ret As String, ByRef s주소참조 As String)

        ' Reset so that a confirmation left over from an earlier opening cannot keep the
        ' coordinates when this dialog is closed.
        GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = False
        Me.txtAddress.Text = Trim(s주소참조)

        saLatRet = MAPCoordinate520(s위도Ret)
        saLngRet = MAPCoordinate520(s경도Ret)

        Me.txtAddress.Text = s주소참조
        sSearchAddress = s주소참조

        ' With no usable starting latitude, the map opens at the GlobalState default position.
        If saLatRet = "" Then
            saLatRet = GlobalState.DefaultLatitude
            saLngRet = GlobalState.DefaultLongitude
        End If

        ' Turns off the click sound that each Navigate call would otherwise play.
        CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        Me.wwwMap.ObjectForScripting = New ScriptInterface()
        MapSaveImage()
        ' Blocks until the form closes. By then FormClosing or Cancel has emptied the coordinates
        ' unless Save set the confirmation flag.
        Call Me.ShowDialog()

        If saLatRet <> "" Then
            s위도Ret = saLatRet
            s경도Ret = saLngRet
            s주소참조 = sSearchAddress
        End If

    End Sub


    ''' <summary>
    ''' Any close without a confirmed save, including the window's close box, discards the position
    ''' so 시작 returns nothing.
    ''' </summary>
    Private Sub 위치_초기화_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not GlobalState.확인_상점위치_신규입력_GPS좌표_변경 Then
            saLatRet = ""
            saLngRet = ""
        End If
    End Sub

    ''' <summary>
    ''' Treats the pair as swapped only when latitude is outside ±90 and longitude is inside it, for
    ''' example 127 and 37.5. Unparsable values return False, so no swap happens.
    ''' </summary>
    Private Function IsLatLngSwapped(ByVal sLat As String, ByVal sLng As String) As Boolean
        Dim dLat, dLng As Double
        If Not Double.TryParse(CStr(MAPNormalizeCoordinates(sLat)), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, dLat) Then Return False
        If Not Double.TryParse(CStr(MAPNormalizeCoordinates(sLng)), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, dLng) Then Return False
        Return Math.Abs(dLat) > 90 AndAlso Math.Abs(dLng) <= 90
    End Function

    ''' <summary>
    ''' Reloads the page so the map dimensions in the query follow the new window size.
    ''' </summary>
    Private Sub 위치_초기화_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        MapViewGoogle()
    End Sub

    Private Sub 위치_초기화_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.txtAddress.Text = "" Then  '주소 참조 정보가 없으면 이렇게
        Else
            ' Clears the address that 시작 stored; Save or a successful search sets it again.
            sSearchAddress = ""
            CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
            Me.wwwMap.ObjectForScripting = New ScriptInterface()
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        위치검색하기()
    End Sub

    ''' <summary>
    ''' An empty address keeps the dialog open and unconfirmed.
    ''' </summary>
    Private Sub btnSavePosition_Click(sender As Object, e As EventArgs) Handles btnSavePosition.Click
        If Me.txtAddress.Text = "" Then
            MsgBox("재차 검색 후 위치를 지정하십시오.", vbCritical)
            GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = False
            Exit Sub
        End If

        ' Must be set before Me.Close so that FormClosing keeps the coordinates.
        GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = True

        ' The shared settings are written only when a coordinate exists. The confirmation is set
        ' either way.
        If saLatRet <> "" Then
            GlobalState.위도좌표 = saLatRet
            GlobalState.경도좌표 = saLngRet
            sSearchAddress = Me.txtAddress.Text
            GlobalState.건물주소 = sSearchAddress
        End If
        Me.Close()
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' 네비로 지정 안했으면, 취소되는 것으로 구현한다... 기존 좌표가 있다하더라도...
        GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = False

        ' Emptying these makes 시작 leave the caller's values unchanged.
        saLatRet = ""
        saLngRet = ""
        GlobalState.위도좌표 = ""
        GlobalState.경도좌표 = ""
        GlobalState.건물주소 = ""
        Me.Close()
    End Sub
    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            위치검색하기()
        End If
    End Sub

    ''' <summary>
    ''' GlobalState.SearchRegion may hold several regions separated by commas. With one region a
    ''' single query is made; with more, each is tried in order until one returns both coordinates.
    ''' </summary>
    Public Sub 위치검색하기()

        Dim saLat, saLng As String
        Dim sArry() As String
        Dim NextAddress, OldAddress As String
        Dim ix As Integer
        Dim FlgOK As Boolean


        OldAddress = Trim(GlobalState.SearchRegion)

        NextAddress = ""
        FlgOK = False

        sArry = OldAddress.Split(",")
        ix = sArry.Length
        ' Kept so that a lookup that throws restores the position shown before the search.
        Dim sPrevLat As String = saLatRet, sPrevLng As String = saLngRet
        ' Cleared first, so a lookup that finds nothing leaves both empty and triggers the message
        ' below.
        saLatRet = ""
        saLngRet = ""

        If ix = 1 Then
            saLat = ""
            saLng = ""
            Try
                RemoteDataCache.QueryLookupService(GlobalState.SearchRegion + "+" + txtAddress.Text, saLat, saLng)
            Catch ex As Exception
                saLatRet = sPrevLat
                saLngRet = sPrevLng
                MsgBox(ex.Message, vbCritical)
                Exit Sub
            End Try

            ' Both values must be present; half a result counts as not found.
            If "" & saLat <> "" And "" & saLng <> "" Then
                saLatRet = MAPCoordinate520(saLat)
                saLngRet = MAPCoordinate520(saLng)
                sSearchAddress = Me.txtAddress.Text

                Dim nTempForceFilpValue As String

                ' When the latitude value is out of range but the longitude is not, latitude and
                ' longitude are swapped.
                If IsLatLngSwapped(saLatRet, saLngRet) Then
                    nTempForceFilpValue = saLngRet
                    saLngRet = saLatRet
                    saLatRet = nTempForceFilpValue
                End If

                MapViewGoogle()
            End If
        Else
            Dim Nx As Integer
            Dim Naddress As String
            ' Nx starts at zero, so with "A,B,C" the queries run for A, then B, then C, and the
            ' loop ends after the third miss.
            Do
                Naddress = sArry(Nx)
                saLat = ""
                saLng = ""
                Try
                    RemoteDataCache.QueryLookupService(Naddress + "," + txtAddress.Text, saLat, saLng)
                Catch ex As Exception
                    saLatRet = sPrevLat
                    saLngRet = sPrevLng
                    MsgBox(ex.Message, vbCritical)
                    Exit Sub
                End Try
                If "" & saLat <> "" And "" & saLng <> "" Then
                    saLatRet = MAPCoordinate520(saLat)
                    saLngRet = MAPCoordinate520(saLng)
                    sSearchAddress = Me.txtAddress.Text


                    Dim nTempForceFilpValue As String
                    If IsLatLngSwapped(saLatRet, saLngRet) Then
                        nTempForceFilpValue = saLngRet
                        saLngRet = saLatRet
                        saLatRet = nTempForceFilpValue
                    End If


                    MapViewGoogle()
                    Exit Do
                Else
                    Nx = Nx + 1
                    If Nx = ix Then Exit Do
                End If

            Loop
        End If
        ' Nothing was found, so the address box is cleared and the map keeps its previous page.
        If saLatRet = "" And saLngRet = "" Then
            Me.txtAddress.Text = ""
            MsgBox("상세 주소를 재확인해 보세요.", vbCritical)
        End If

    End Sub

    ''' <summary>
    ''' ComVisible is needed so the page script can reach these methods through window.external.
    ''' </summary>
    <ComVisible(True)> _
    Public Class ScriptInterface

        ''' <summary>
        ''' The page reports the map centre here, which makes the dragged position the one that Save
        ''' stores. The values pass through MAPCoordinate520, so they are padded only when they use
        ''' the colon separator. The calls write to the form instance held by My.Forms.
        ''' </summary>
        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
            My.Forms.frm_0_설정_상점위치지정.saLatRet = My.Forms.frm_0_설정_상점위치지정.MAPCoordinate520(sCenterLat)
            My.Forms.frm_0_설정_상점위치지정.saLngRet = My.Forms.frm_0_설정_상점위치지정.MAPCoordinate520(sCenterLng)
            My.Forms.frm_0_설정_상점위치지정.sZoom = sZoom
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub


    End Class


End Class
End Namespace

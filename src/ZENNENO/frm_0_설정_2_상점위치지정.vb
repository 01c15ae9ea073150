' Lets the user set a shop's map position in a modal dialog that shows an embedded web map. 시작
' takes the caller's coordinates and address, converts them to the fixed-width 520 form and shows
' the map through the page's script. It then blocks in ShowDialog and copies the results back only
' if Save set GlobalState.mbPositionOK. Coordinates change in two ways: an address search through
' RemoteDataCache.QueryLookupService, or a click callback from the page script into
' ScriptInterface.
Imports System.Runtime.InteropServices
Imports AppGlobals
Imports DataAccess

Namespace ZENNENO
Public Class frm_0_설정_2_상점위치지정
#Region "필수로 선언해야하는 변수"
    ''' <summary>
    ''' Declares the urlmon feature switch; calls in this form pass feature 21 with flag &amp;H2,
    ''' the value of SET_FEATURE_ON_PROCESS below.
    ''' </summary>
    Public Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" (ByVal featureEntry As Integer, ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer
    Private Const INTERNET_OPTION_RESTRICT_FILEDOWNLOAD = 21

    Private Const SET_FEATURE_ON_PROCESS = &H2
    Private Const SET_FEATURE_ON_THREAD = &H1
    Private Const SET_FEATURE_IN_REGISTRY = &H4
    Private Const SET_FEATURE_ON_THREAD_LOCALMACHINE = &H8
    Private Const SET_FEATURE_ON_THREAD_INTRANET = &H10
    Private Const SET_FEATURE_ON_THREAD_TRUSTED = &H20
    Private Const SET_FEATURE_ON_THREAD_INTERNET = &H40
    Private Const SET_FEATURE_ON_THREAD_RESTRICTED = &H80

#End Region
#Region "이벤트에서 위도와 경도를 리턴받기 위한 변수"
    ''' <summary>
    ''' Latitude held in 520 form while the dialog is open; an empty value means no position, which
    ''' wwwDisplay and Save both check.
    ''' </summary>
    Private m위도 As String '이벤트에서 위도와 경도를 리턴받기 위한 변수
    Private m경도 As String '이벤트에서 위도와 경도를 리턴받기 위한 변수
    Private m줌 As String 'Google Map용 줌 변수
    Private m주소 As String
#End Region

    ''' <summary>
    ''' Copy of the converted starting coordinates; it is only assigned in this form.
    ''' </summary>
    Private mtemp위도 As String '아무런 변화시에도 없을경우 이용
    Private mtemp경도 As String

    Sub New()
        mtemp위도 = "" '입력된 좌표
        mtemp경도 = ""
        InitializeComponent()
    End Sub
#Region "GoogleMap 연관 서브루틴 및 함수 모음"
    '지도상의 좌표를 520좌표의 DB입력용 좌표로 변환하기
    Public Function MAPCoordinate520(ByVal sCoordinate)
        ' Turns "int-frac" into 5 zero-padded integer digits plus 20 right-padded fraction digits,
        ' e.g. "37-5175890" gives "00037" & "51758900000000000000". Empty input gives "" and input
        ' without "-" is returned unchanged.
        If "" & sCoordinate = "" Then MAPCoordinate520 = "" : Exit Function
        Dim mpos As Integer
        mpos = InStr(sCoordinate, "-")
        If mpos < 1 Then MAPCoordinate520 = sCoordinate : Exit Function
        Dim d As String, m As String, a As String
        m = Mid(sCoordinate, 1, mpos - 1) : d = Mid(sCoordinate, mpos + 1)
        ' Overlong parts are cut to 5 and 20 characters so the result is always 25 characters
        ' long.
        If Len(m) > 5 Then m = Mid(m, 1, 5)
        If Len(d) > 20 Then d = Mid(d, 1, 20)
        a = "00000" + m
        m = Mid(a, a.Length - 4)
        a = d + "00000000000000000000"
        d = Mid(a, 1, 20)
        MAPCoordinate520 = m + d
    End Function

    '520 좌표를 SQL 검색용 좌표로 변환
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520)
        ' Only 25-character values are decoded; anything else, such as an unconverted decimal
        ' string, passes through as it is.
        If Len("" & sCoordinate520) <> 25 Then MAPNormalizeCoordinates = "" & sCoordinate520 : Exit Function
        Dim d As Object 'String
        Dim m As Object 'String
        m = Mid(sCoordinate520, 1, 5) : d = Mid(sCoordinate520, 6, 20)
        ' Strips leading zeros from the integer part and trailing zeros from the fraction, so
        ' "00037"+"51758900000000000000" becomes "37-517589"; an all-zero integer part becomes
        ' "0".
        Do While Mid(m, 1, 1) = "0"
            m = Mid(m, 2)
        Loop
        If m = "" Then m = "0"
        Do While Len(d) > 1 And Mid(d, Len(d), 1) = "0"
            d = Mid(d, 1, Len(d) - 1)
        Loop
        MAPNormalizeCoordinates = m & "-" & d
    End Function
    Private Sub wwwDisplay()
        If "" & m위도 = "" Then Exit Sub
        Dim a(0) As Object
        ' Builds a displayMap(...) call text with the decoded coordinates and the control size
        ' less 20 and 25 pixels, and passes it as the only argument to the page's
        ' displayMapAddress function.
        a(0) = "displayMap('" & MAPNormalizeCoordinates(m위도) & "','" & MAPNormalizeCoordinates(m경도) & "'," & wwwMap.Width - 20 & "," & wwwMap.Height - 25 & ")"
        wwwMap.Document.InvokeScript("displayMapAddress", a)
    End Sub
    Private Sub www좌표표시()
        wwwDisplay()
    End Sub
    Sub 시작(ByRef s위도Ret As String, ByRef s경도Ret As String, ByRef s주소참조 As String)
        ' Clears the result flag first, so closing the dialog any way other than a successful Save
        ' leaves the ByRef arguments unchanged.
        GlobalState.mbPositionOK = False
        txtAddress.Text = Trim(s주소참조)

        m위도 = MAPCoordinate520(s위도Ret)
        m경도 = MAPCoordinate520(s경도Ret)
        mtemp위도 = m위도 '디버깅목적
        mtemp경도 = m경도 '디버깅목적

        '초기 중앙값 설정
        txtAddress.Text = s주소참조
        m주소 = s주소참조

        '초기에 주어진 좌표값이 없으면.....
        If m위도 = "" Then
            ' With no starting latitude, the global default position is shown instead.
            m위도 = GlobalState.gs기본위도
            m경도 = GlobalState.gs기본경도
        End If

        CoInternetSetFeatureEnabled(INTERNET_OPTION_RESTRICT_FILEDOWNLOAD, &H2, True)
        ' Sets the script callback object before the map is drawn, so the page can call back into
        ' ScriptInterface.
        wwwMap.ObjectForScripting = New ScriptInterface() '//We setjting this COM visible class as part of WebBrowser control

        www좌표표시()
        ' Blocks until the dialog closes; the lines after it run only once Save or Cancel has
        ' closed the form.
        Me.ShowDialog()
        ' Only Save sets mbPositionOK, so otherwise the caller's arguments are left as they were.
        If GlobalState.mbPositionOK Then
            s위도Ret = m위도
            s경도Ret = m경도
            s주소참조 = m주소
        End If
    End Sub
#End Region


    Private Sub frmAddressMap_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmAddressMap_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Redraws the map at the new control size on every resize.
        wwwDisplay()
    End Sub
    Private Sub frmAddressMap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GlobalState.mbPositionOK = False
        ' Runs only when 시작 has already put an address in the box; it clears the stored address
        ' and sets the callback object again.
        If txtAddress.Text <> "" Then
            m주소 = "" '이전좌표를 강제로 스킵...
            CoInternetSetFeatureEnabled(INTERNET_OPTION_RESTRICT_FILEDOWNLOAD, &H2, True)
            wwwMap.ObjectForScripting = New ScriptInterface() '//We setjting this COM visible class as part of WebBrowser control
        End If
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        위치검색하기()
    End Sub
        '저장하기/////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSavePosition.Click
        ' With an empty address box, Save refuses and the dialog stays open.
        If txtAddress.Text = "" Then
            MsgBox("상점의 주소가 입력되지 않았습니다.", vbCritical)
            GlobalState.mbPositionOK = False
            Exit Sub
        End If

        ' The flag becomes True only when a latitude is held; with no position the dialog still
        ' closes, but as not saved.
        If m위도 <> "" Then
            GlobalState.gs검색좌표위도 = m위도
            GlobalState.gs검색좌표경도 = m경도
            m주소 = txtAddress.Text
            GlobalState.gs검색좌표주소Ret = m주소
            GlobalState.mbPositionOK = True
        End If
        Close()
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        GlobalState.mbPositionOK = False
        ' Clears both the form's coordinates and the shared search globals, so nothing from this
        ' session carries over.
        m위도 = ""
        m경도 = ""
        GlobalState.gs검색좌표위도 = ""
        GlobalState.gs검색좌표경도 = ""
        GlobalState.gs검색좌표주소Ret = ""
        Close()
    End Sub
    Private Sub txtAddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            위치검색하기()
            Exit Sub
        End If
    End Sub

#Region "위치 검색하기(KAKAO)폼을 사용 => 주소를 넘겨주면 좌표가 나온다! "

    ''' <summary>
    ''' Geocodes GlobalState.strSearchAddress, not the text box directly. A comma-free value is
    ''' looked up once; a comma list is tried part by part until one part returns both coordinates.
    ''' </summary>
    Public Sub 위치검색하기()
        Dim ms주소 As String
        ms주소 = Trim(GlobalState.strSearchAddress)
        Dim bGetLog As Boolean
        Dim my지번주소 As String
        Dim as지번주소() As String
        Dim ICount As Integer 'as지번주소 배열수
        bGetLog = False
        my지번주소 = ""
        as지번주소 = ms주소.Split(",")
        ICount = as지번주소.Length
        ' The coordinates are cleared first so the final empty check can tell that no lookup
        ' succeeded.
        m위도 = ""
        m경도 = ""

        If ICount = 1 Then
            Dim sTempLat, sTempLong As String
            sTempLat = "" : sTempLong = ""
            Try
                RemoteDataCache.QueryLookupService(GlobalState.strSearchAddress & "대한민국" & txtAddress.Text, sTempLat, sTempLong)
            Catch ex As Exception
                Application.DoEvents()
                MsgBox(ex.Message, vbCritical)
                Exit Sub
            End Try

            '구글좌표
            '37.5175890,127.0285800

            If sTempLat <> "" And sTempLong <> "" Then

                m위도 = MAPCoordinate520(sTempLat)
                m경도 = MAPCoordinate520(sTempLong)

                m주소 = txtAddress.Text

                ' When the latitude's first three characters are not "127", latitude and longitude
                ' are swapped before drawing.
                If m위도.Substring(0, 3) <> "127" Then
                    Dim sChange As String
                    sChange = m경도
                    m경도 = m위도
                    m위도 = sChange
                End If
                wwwDisplay()

            End If

        Else

            Dim _i As Integer
            Dim sLocaldata As String
            Dim sTempLat, sTempLong As String
            Dim sChangeloc As String

            For _i = 0 To ICount - 1
                sLocaldata = as지번주소(_i)

                sTempLat = "" : sTempLong = ""
                ' An exception here is reported and ends this method.
                Try
                    ' Each list part is sent with the 추가검색없음 marker and the text-box address.
                    RemoteDataCache.QueryLookupService(sLocaldata & "추가검색없음" & txtAddress.Text, sTempLat, sTempLong)
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical)
                    Exit Sub
                End Try

                If sTempLat <> "" And sTempLong <> "" Then

                    m위도 = MAPCoordinate520(sTempLat)
                    m경도 = MAPCoordinate520(sTempLong)

                    m주소 = txtAddress.Text

                    ' This branch swaps on a "126" prefix, not the "127" used for single lookups.
                    If m위도.Substring(0, 3) <> "126" Then
                        sChangeloc = m경도
                        m경도 = m위도
                        m위도 = sChangeloc
                    End If
                    wwwDisplay()
                    ' Stops at the first part that gave both coordinates, so later parts are never
                    ' queried.
                    Exit For
                End If
            Next
        End If


        ' A failed search also empties the address box, and Save then refuses until a new address
        ' is typed.
        If m위도 = "" And m경도 = "" Then
            txtAddress.Text = ""
            MsgBox("찾는 주소를 확인할 수 없습니다.", vbCritical)
        End If

    End Sub
#End Region
    Private Sub wwwMap_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wwwMap.DocumentCompleted
    End Sub
#Region "위치 검색하기 폼을 사용 ====> 2019년 1월 월 31일 "
    ''' <summary>
    ''' ComVisible so the WebBrowser can expose it to page script as window.external.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface
        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
            ' Center moves go only into globals and the zoom field; the stored position is not
            ' changed.
            GlobalState.g중심종도 = sCenterLat
            GlobalState.g중심경도 = sCenterLng
            frm_0_설정_2_상점위치지정.m줌 = sZoom
        End Sub
        Public Sub wwwCallBackClick(ByVal sCenterLat As String, ByVal sCenterLng As String)
            ' A map click becomes the new position in 520 form, and Save later copies it out.
            frm_0_설정_2_상점위치지정.m위도 = frm_0_설정_2_상점위치지정.MAPCoordinate520(sCenterLat)
            frm_0_설정_2_상점위치지정.m경도 = frm_0_설정_2_상점위치지정.MAPCoordinate520(sCenterLng)
        End Sub
        Public Sub wwwCallBackDragStart()
        End Sub
        Public Sub wwwCallBackDragEnd()
        End Sub
    End Class
#End Region

End Class
End Namespace

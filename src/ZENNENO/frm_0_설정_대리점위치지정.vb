' Lets the user pick a dealer's position on a map page hosted in an embedded browser, and hands
' the latitude, longitude and address back to the caller. 시작 converts the incoming coordinates to
' a fixed 25-character form, falls back to preset coordinates when latitude is empty, loads the
' map and shows the form modally. While the form is open, the page reports its center through
' ScriptInterface, and an address search can also move the map. 시작 copies the values back only
' when saving set gF_대리점위치지정 and latitude is nonempty.
Imports System.Runtime.InteropServices
Imports AppGlobals

Namespace ZENNENO
Public Class frm_0_설정_대리점위치지정
    ''' <summary>
    ''' Feature id passed to CoInternetSetFeatureEnabled. Enabling it for the process stops the
    ''' click sound that the browser control plays on each Navigate. Of the flag constants below,
    ''' only SET_FEATURE_ON_PROCESS is used.
    ''' </summary>
    Const FEATURE_DISABLE_NAVIGATION_SOUNDS = 21
    Const SET_FEATURE_ON_THREAD = &H1
    Const SET_FEATURE_ON_PROCESS = &H2
    Const SET_FEATURE_IN_REGISTRY = &H4
    Const SET_FEATURE_ON_THREAD_LOCALMACHINE = &H8
    Const SET_FEATURE_ON_THREAD_INTRANET = &H10
    Const SET_FEATURE_ON_THREAD_TRUSTED = &H20
    Const SET_FEATURE_ON_THREAD_INTERNET = &H40
    Const SET_FEATURE_ON_THREAD_RESTRICTED = &H80

    ''' <summary>
    ''' Map page address; 대리점위치지정하기 appends lat, lng, width and height query parameters to it.
    ''' </summary>
    Const HTMLW_번호지도링크 = "http://www.dealermap.example:83/dealer_map.asp"

    ''' <summary>
    ''' Used as the latitude, either in the 25-character form from MAPCoordinate520 or raw when the
    ''' source has no "°". An empty value means there is no position.
    ''' </summary>
    Dim m외부호출Call대리점위경도지정금액 As String
    ''' <summary>
    ''' Used as the longitude, in the same form as the latitude field above.
    ''' </summary>
    Dim m외부호출Call대리점위경도지정주소 As String
    Dim m번지도Zoom As String ' 화면에 줌 넓이
    ''' <summary>
    ''' Address handed back to the caller with the coordinates.
    ''' </summary>
    Dim m번주소검색 As String

    Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" (ByVal featureEntry As Integer, ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer


    ''' <summary>
    ''' Splits on "°" into a whole part of at most 5 characters and a fraction of at most 20. The
    ''' whole part is left-padded and the fraction right-padded with zeros, for example "35°123"
    ''' becomes "00035" + "12300000000000000000". Input without "°" is returned unchanged.
    ''' </summary>
    Public Function MAPCoordinate520(ByVal sCoordinate)

        Dim i0 As Integer
        Dim s1 As String, s2 As String, s3 As String

        If "" & sCoordinate = "" Then
            MAPCoordinate520 = ""
            Exit Function
        End If

        i0 = InStr(sCoordinate, "°")
        If i0 < 1 Then
            MAPCoordinate520 = sCoordinate
            Exit Function
        End If

        s3 = Mid(sCoordinate, 1, i0 - 1)
        s1 = Mid(sCoordinate, i0 + 1)

        If Len(s3) > 5 Then s3 = Mid(s3, 1, 5)
        If Len(s1) > 20 Then s1 = Mid(s1, 1, 20)

        s2 = "00000" + s3
        s3 = Mid(s2, s2.Length - 4)

        s2 = s1 + "000000000000000000000"
        s1 = Mid(s2, 1, 20)

        MAPCoordinate520 = s3 + s1
    End Function

    ''' <summary>
    ''' Reverses MAPCoordinate520. Only strings of exactly 25 characters are parsed; any other
    ''' string passes through. For example, "00035"+"12300000000000000000" gives "35°123". An
    ''' all-zero whole part becomes "0", and at least one fraction character is kept.
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520)
        Dim s1, s2

        If Len("" & sCoordinate520) <> 25 Then
            MAPNormalizeCoordinates = "" & sCoordinate520

            Exit Function
        End If
        s2 = Mid(sCoordinate520, 1, 5)
        s1 = Mid(sCoordinate520, 6, 20)

        While Mid(s2, 1, 1) = "0"
            s2 = Mid(s2, 2)
        End While
        If s2 = "" Then s2 = "0"

        While Len(s1) > 1 And Mid(s1, Len(s1), 1) = "0"
            s1 = Mid(s1, 1, Len(s1) - 1)
        End While

        MAPNormalizeCoordinates = s2 & "°" & s1
    End Function
    Private Sub 대리점위치지정하기()
        If "" & m외부호출Call대리점위경도지정금액 = "" Then
            Exit Sub
        End If
        ' The browser size is sent so the page can fit the map inside the control. SizeChanged
        ' calls this method again so the map follows resizing.
        Call wwwMap.Navigate(HTMLW_번호지도링크 & "?lat=" & MAPNormalizeCoordinates(m외부호출Call대리점위경도지정금액) & "&lng=" & MAPNormalizeCoordinates(m외부호출Call대리점위경도지정주소) & "&width=" & (wwwMap.Width - 20) & "&height=" & (wwwMap.Height - 25))

    End Sub
    Private Sub Npost우편번호을찾기하기()
        대리점위치지정하기()
    End Sub
    Public Sub 시작(ByRef s위도Ret As String, ByRef s경도Ret As String, ByRef s주소참조 As String)

        ' Reset before showing the form, so only a confirmed save in this session allows the
        ' write-back below.
        gF_대리점위치지정 = False
        txtAddress.Text = Trim(s주소참조)

        m외부호출Call대리점위경도지정금액 = MAPCoordinate520(s위도Ret)
        m외부호출Call대리점위경도지정주소 = MAPCoordinate520(s경도Ret)
        txtAddress.Text = s주소참조
        m번주소검색 = s주소참조
        If m외부호출Call대리점위경도지정금액 = "" Then
            m외부호출Call대리점위경도지정금액 = 기본금액_울산
            m외부호출Call대리점위경도지정주소 = 기본주소_울산
        End If

        Call CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        wwwMap.ObjectForScripting = New ScriptInterface

        Call Npost우편번호을찾기하기()
        ' Blocks until the form closes; Load performs the first navigation.
        Me.ShowDialog()
        If gF_대리점위치지정 AndAlso m외부호출Call대리점위경도지정금액 <> "" Then
            s위도Ret = m외부호출Call대리점위경도지정금액
            s경도Ret = m외부호출Call대리점위경도지정주소
            s주소참조 = m번주소검색
        End If
    End Sub

    <System.Runtime.InteropServices.ComVisible(True)> _
    Public Class ScriptInterface

        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
            ' Called by script in the page with the map center. The values are written through the
            ' form's default instance, which updates its fields and labels.
            frm_0_설정_대리점위치지정.m외부호출Call대리점위경도지정금액 = frm_0_설정_대리점위치지정.MAPCoordinate520(sCenterLat)
            frm_0_설정_대리점위치지정.m외부호출Call대리점위경도지정주소 = frm_0_설정_대리점위치지정.MAPCoordinate520(sCenterLng)
            frm_0_설정_대리점위치지정.LAB_위도.Text = frm_0_설정_대리점위치지정.MAPCoordinate520(sCenterLat)
            frm_0_설정_대리점위치지정.LAB_경도.Text = frm_0_설정_대리점위치지정.MAPCoordinate520(sCenterLng)
            frm_0_설정_대리점위치지정.m번지도Zoom = sZoom

        End Sub
        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub
    End Class

    Private Sub frm_0_설정_대리점위치지정_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frm_0_설정_대리점위치지정_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Call 대리점위치지정하기()
    End Sub

    Private Sub frm_0_설정_대리점위치지정_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If txtAddress.Text <> "" Then
            m번주소검색 = ""

            Call CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
            wwwMap.ObjectForScripting = New ScriptInterface
        End If

        If m외부호출Call대리점위경도지정금액 = "" Then
            m외부호출Call대리점위경도지정금액 = m기본금액_대리점
            m외부호출Call대리점위경도지정주소 = m기본주소_대리점
        End If
        LAB_경도.Text = m외부호출Call대리점위경도지정주소
        LAB_위도.Text = m외부호출Call대리점위경도지정금액

        Call 대리점위치지정하기()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        위치검색하기()
    End Sub

    Private Sub btnSavePosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePosition.Click
        ' Answering No keeps the form open and leaves the position unchanged.
        If MsgBox("대리점위치지정을 수정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            MsgBox("취소 되었습니다.", MsgBoxStyle.Critical)
            gF_대리점위치지정 = False
            Exit Sub
        End If
        gF_대리점위치지정 = True

        If m외부호출Call대리점위경도지정금액 <> "" Then
            ' The saved position becomes the fallback that Load uses the next time no latitude is
            ' given.
            m기본금액_대리점 = m외부호출Call대리점위경도지정금액
            m기본주소_대리점 = m외부호출Call대리점위경도지정주소
            m번주소검색 = txtAddress.Text
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gF_대리점위치지정 = False
        ' Clearing latitude makes 시작 skip the write-back even if the flag were set.
        m외부호출Call대리점위경도지정금액 = ""
        m외부호출Call대리점위경도지정주소 = ""
        Me.Close()
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            위치검색하기()
        End If
    End Sub

    Public Sub 위치검색하기()
        Dim is로딩성공 As Boolean = False


        Dim sRet As String
        Dim s검색_주소 As String = ""
        ' Cleared first so that a lookup failure or exception leaves both values empty; a
        ' failed lookup then triggers the message below.
        m외부호출Call대리점위경도지정금액 = "" : m외부호출Call대리점위경도지정주소 = ""
        Dim sY As String = ""
        Dim sX As String = ""
        sRet = ""

        Try
            sRet = ContentLookup.ContentFetcher.SearchAddress(txtAddress.Text, "", "", "", "", "", "") '응답정보
            ' A response without "<Y>" is treated as an unknown address.
            If sRet.IndexOf("<Y>") >= 0 Then


            Else
                MsgBox("존재하지 않는 주소입니다." & vbCrLf & "다론주소로 다시 문의 주십시요...", MsgBoxStyle.Critical)
                Exit Sub

            End If

            sY = App.Configuration.RecordLoader.ExtractValue(sRet, "<X>", "") ' 경도 LNG
            sX = App.Configuration.RecordLoader.ExtractValue(sRet, "<Y>", "") ' 위도 LAT



        Catch ex As Exception
            ' The error is shown and the search ends here, keeping the entered address.
            System.Windows.Forms.Application.DoEvents()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        If sY <> "" And sX <> "" Then
            m외부호출Call대리점위경도지정금액 = MAPCoordinate520(sY)
            m외부호출Call대리점위경도지정주소 = MAPCoordinate520(sX)
            m번주소검색 = txtAddress.Text

            ' The lat field must begin with "37." or the pair is swapped. For example, <X>=127.0
            ' and <Y>=37.5 first give lat "127.0", and the swap turns this into lat "37.5", lng
            ' "127.0".
            If Not m외부호출Call대리점위경도지정금액.Substring(0, 3) = "37." Then
                Dim s As String = m외부호출Call대리점위경도지정주소
                m외부호출Call대리점위경도지정주소 = m외부호출Call대리점위경도지정금액
                m외부호출Call대리점위경도지정금액 = s
            End If

            대리점위치지정하기()
        End If
        ' This is reached when either extracted value is empty, because both fields were cleared
        ' before the lookup.
        If m외부호출Call대리점위경도지정금액 = "" And m외부호출Call대리점위경도지정주소 = "" Then  '없는지점 체크
            txtAddress.Text = ""
            MsgBox("존재하지 않는 지점 혹은 위성 반경 신호의 이유로 인해 타겟이 발각되지 않았습니다.", MsgBoxStyle.Critical)


        End If
    End Sub
End Class
End Namespace

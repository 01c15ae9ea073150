' Builds JavaScript command strings that redraw store, destination and driver markers and route
' lines on an embedded map, and drives the periodic polling that refreshes area data. Each draw
' call escapes its coordinates and names with EscapeJsString, starts the script with a marker
' reset, appends commands for the chosen draw kind, hands the whole script to the map page through
' InvokeScript and appends it to LocationTail_before. StartPolling marks the page ready and starts
' the poll timer. Each tick advances a counter, starts the load and dispatch workers if they are
' idle, and restarts a second refresh timer.
Imports CefSharp
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

    ''' <summary>
    ''' Filled by LoadDataInBackground with the rows returned for the current _filterText, using
    ''' _dataAdapter3 as the adapter for the same query.
    ''' </summary>
    Dim _callTable As DataTable
    Dim _dataAdapter3 As SqlDataAdapter

    ''' <summary>
    ''' Draw kind that selects the branch adding a text marker with no name or coordinate arguments.
    ''' </summary>
    Const DrawTypeCustom As Integer = 99

    ''' <summary>
    ''' Running log of every script sent to the map by the draw method. Each call appends its full
    ''' script, so it grows with every redraw.
    ''' </summary>
    Dim LocationTail_before As String


    ''' <summary>
    ''' I_그리기종류 picks the layout: 0 draws store to destination with a colored line, 2 draws only the
    ''' driver icon, 3 and 4 draw driver, store and destination with two lines, and 9 and others
    ''' draw fixed text markers. Case 1 sends only the marker reset.
    ''' </summary>
    Public Sub 위치그리기_20250625_PS_XML(I_그리기종류 As Integer, S_상점위도1 As String, s_상점경도1 As String, s_목적지위도1 As String,
    s_목적지경도1 As String, s_기사위도1 As String, s_기사경도1 As String, s_상점명 As String, s_기사명 As String, S_RGB As String)

        Dim S_상점위도, S_상점경도 As String
        Dim S_기사위도, s_기사경도 As String
        Dim s_목적지위도, s_목적지경도 As String

        ' Every coordinate is escaped after normalization, so a quote or control character in the
        ' input cannot end the single-quoted JavaScript literal it is placed in.
        S_상점위도 = EscapeJsString(MAPNormalizeCoordinates(S_상점위도1))
        S_상점경도 = EscapeJsString(MAPNormalizeCoordinates(s_상점경도1))
        S_기사위도 = EscapeJsString(MAPNormalizeCoordinates(s_기사위도1))
        s_기사경도 = EscapeJsString(MAPNormalizeCoordinates(s_기사경도1))
        s_목적지위도 = EscapeJsString(MAPNormalizeCoordinates(s_목적지위도1))
        s_목적지경도 = EscapeJsString(MAPNormalizeCoordinates(s_목적지경도1))

        s_상점명 = EscapeJsString(s_상점명)
        s_기사명 = EscapeJsString(s_기사명)


        Dim S_출발지 As String = ""

        Dim REALCODE As String = ""

        ' Every script starts with a reset, so each call replaces the markers left by the previous
        ' call instead of adding to them.
        REALCODE = "MAPMarkerReset();"
        Select Case I_그리기종류
            Case 0
                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "','" & "+" & "',"
                REALCODE = REALCODE & "10,10"
                REALCODE = REALCODE & "); "

                REALCODE = REALCODE & "MAPLineMarkerDel();"

                REALCODE = REALCODE & "MAPLineMarkerAdd( "
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "',"


                ' Known color names map to a trailing numeric triple for the line. For example,
                ' "b_red" appends 1,3,11 and "b_blue" appends 1,3,20.
                Select Case S_RGB
                    Case "b_grey"
                        REALCODE = REALCODE & "1,3,7"
                    Case "b_green"
                        REALCODE = REALCODE & "1,3,14"
                    Case "b_yellow"
                        REALCODE = REALCODE & "1,3,10"
                    Case "b_red"
                        REALCODE = REALCODE & "1,3,11"
                    Case "b_black"
                        REALCODE = REALCODE & "1,3,1"
                    Case "b_blue"
                        REALCODE = REALCODE & "1,3,20"
                    Case Else

                End Select
                REALCODE = REALCODE & "); "


                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_상점명 & "',"
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "10,10"
                REALCODE = REALCODE & "); "

            Case 1

            Case 2
                ' EscapeJsString returns "" for Nothing, so Trim always has a string to work on.
                ' When either driver coordinate is blank, nothing is sent and LocationTail_before
                ' is left unchanged.
                If S_기사위도.Trim = "" Or s_기사경도.Trim = "" Then Exit Sub

                REALCODE = REALCODE & "MAPIconMarkerAdd( "
                REALCODE = REALCODE & "5,6,"
                REALCODE = REALCODE & "'" & s_기사명 & "',"
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "'"
                REALCODE = REALCODE & ")"
                REALCODE = REALCODE & "; "
            ' Draws the driver-to-store leg, then the store-to-destination leg, with different
            ' style triples (1,3,13 and 3,3,3). It then adds the driver icon, the store label and
            ' a destination text marker with a '/' separator.
            Case 3
                REALCODE = REALCODE & "MAPLineMarkerDel();"

                REALCODE = REALCODE & "MAPLineMarkerAdd( "
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "',"
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "1,3,"
                REALCODE = REALCODE & "13"
                REALCODE = REALCODE & "); "

                REALCODE = REALCODE & "MAPLineMarkerDel();"

                REALCODE = REALCODE & "MAPLineMarkerAdd( "
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "',"
                REALCODE = REALCODE & "3,3,"
                REALCODE = REALCODE & "3"
                REALCODE = REALCODE & "); "


                REALCODE = REALCODE & "MAPIconMarkerAdd( "
                REALCODE = REALCODE & "5,6,"
                REALCODE = REALCODE & "'" & s_기사명 & "',"
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "'"
                REALCODE = REALCODE & ")"
                REALCODE = REALCODE & "; "

                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_상점명 & "',"
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "10,10"
                REALCODE = REALCODE & "); "

                REALCODE = REALCODE & "MAPTextMarkerAdd2(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "','" & "" & "',"
                REALCODE = REALCODE & "10,10," & "'대기중','" & "/" & "'"
                REALCODE = REALCODE & "); "

            ' Like case 3, but the route runs store to driver, then driver to destination. The
            ' store label also carries the extra arguments 12,13.
            Case 4
                REALCODE = REALCODE & "MAPLineMarkerDel();"


                REALCODE = REALCODE & "MAPLineMarkerDel();"

                REALCODE = REALCODE & "MAPLineMarkerAdd( "
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "',"
                REALCODE = REALCODE & "3,3,"
                REALCODE = REALCODE & "11); "


                REALCODE = REALCODE & "MAPLineMarkerDel();"

                REALCODE = REALCODE & "MAPLineMarkerAdd( "
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "',"
                REALCODE = REALCODE & "3,3,"
                REALCODE = REALCODE & "3"
                REALCODE = REALCODE & "); "


                REALCODE = REALCODE & "MAPIconMarkerAdd( "
                REALCODE = REALCODE & "5,6,"
                REALCODE = REALCODE & "'" & s_기사명 & "',"
                REALCODE = REALCODE & "'" & S_기사위도 & "','" & s_기사경도 & "'"
                REALCODE = REALCODE & ")"
                REALCODE = REALCODE & "; "


                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_상점명 & "',"
                REALCODE = REALCODE & "'" & S_상점위도 & "','" & S_상점경도 & "',"
                REALCODE = REALCODE & "10,10,"
                REALCODE = REALCODE & "12,13); "

                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & s_목적지위도 & "','" & s_목적지경도 & "','" & "" & "',"
                REALCODE = REALCODE & "10,10," & "'대기중','" & "/" & "'"
                REALCODE = REALCODE & "); "


            Case 9
                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & EscapeJsString(DefaultSlipContent) & "',"
                REALCODE = REALCODE & "10,10); "
            Case DrawTypeCustom
                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "10,10); "
            Case Else
                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "'" & EscapeJsString(DefaultSlipContent) & "',"
                REALCODE = REALCODE & "10,10); "

                REALCODE = REALCODE & "MAPTextMarkerAdd(2,이미지경로,이미지경로,2,2, "
                REALCODE = REALCODE & " 0,10,10, 'DEPT','200',"
                REALCODE = REALCODE & "10,10,"
                REALCODE = REALCODE & "'WM'); "

        End Select

        ' Uses the WinForms HtmlDocument of the map browser. InvokeScript calls the page function
        ' named by jsfunctionname and passes the assembled script as its single argument.
        Dim LocationEx_sub_20220307 As HtmlDocument = GetMapBrowser().Document

        LocationEx_sub_20220307.InvokeScript(jsfunctionname, New Object() {REALCODE})

        ' Pumps pending window messages before returning, so the map control can process the
        ' script's effects immediately.
        Application.DoEvents()

        LocationTail_before = LocationTail_before & REALCODE

    End Sub

    Private Shared Function EscapeJsString(value As String) As String
        If value Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder(value.Length)
        For Each c As Char In value
            Dim code As Integer = AscW(c)
            If c = "\"c Then
                sb.Append("\\")
            ElseIf c = "'"c Then
                sb.Append("\'")
            ElseIf c = """"c Then
                sb.Append("\""")
            ElseIf code < 32 OrElse c = "<"c OrElse c = ">"c OrElse c = "&"c OrElse code = &H2028 OrElse code = &H2029 Then
                sb.Append("\u").Append(code.ToString("x4"))
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    Private Sub ShowAllDriverLocations(sender As Object, e As EventArgs)

        ' Stops the refresh timer before hiding the Chromium browser, so no timed refresh fires
        ' while all driver locations are shown in the other map view.
        GetRefreshTimer().Stop()

        GetChromiumBrowser().Visible = False
        기사_전체기사_위치_지도표시하기_20250625("EX")

    End Sub

    Private Sub StartPolling(sender As Object, e As EventArgs)
        ' Sets IsWebReady before the first tick, so the polling cycle runs only after the page has
        ' signalled it is ready.
        IsWebReady = True
        GetPollTimer().Start()
    End Sub

    Private Sub OnPollTick(sender As Object, e As EventArgs)
        ' Stops the poll timer on each tick. This handler does not restart it, so another poll
        ' needs a separate Start.
        GetPollTimer().Stop()

        ' Cycles the counter through 1 to 100. For example, 100 becomes 101, which is reset to 1.
        _mapZoomLevel += 1

        If _mapZoomLevel > 100 Then
            _mapZoomLevel = 1
        End If

        ' RunWorkerAsync throws if the BackgroundWorker is already running, so a tick that arrives
        ' during a load skips starting another one.
        If get_LoadWorker().IsBusy <> True Then
            get_LoadWorker().RunWorkerAsync()
        End If

        ' Stop followed by Start restarts the second refresh timer's full interval from this tick.
        GetRefreshTimer2().Stop()
        GetRefreshTimer2().Start()

        If GetDispatchWorker().IsBusy <> True Then
            GetDispatchWorker().RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Result protocol for the completion handler: True when the query filled _callTable, and False
    ''' on query failure or any exception. When _filterText is blank, the method exits before
    ''' setting e.Result, so it stays Nothing.
    ''' </summary>
    Private Sub LoadDataInBackground(sender As Object, e As DoWorkEventArgs)
        Try

            If Trim(_filterText) = "" Then Exit Sub

            ' Single quotes in _filterText are doubled so the value stays inside the SQL string
            ' literal. For example, A'1 becomes A''1.
            _sqlQuery = "SELECT AreID,AreNM,orderFlg,callFlg FROM ZENNENO_AreaInfo where AreID = '" & Replace(_filterText, "'", "''") & "' order by firstMDT, regdtm desc "
            DBconnection_관제()
            ' Fills _callTable through _dataAdapter3 on the Server19 connection. A False return is
            ' reported as a failed load.
            If DataAccess2.ServerRegistry.Server19.GetDatatable(_sqlQuery, _dataAdapter3, _callTable) = False Then
                e.Result = False
                Exit Sub
            End If

            e.Result = True
        Catch ex As Exception
            e.Result = False
            Exit Sub
        End Try

    End Sub


End Class
End Namespace

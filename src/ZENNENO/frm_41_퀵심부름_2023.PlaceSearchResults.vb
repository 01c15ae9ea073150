' Handles the result of a place-name search on the errand form, plus its side-panel, grid-click
' and registration handlers. When the global search flag is set, it resets the departure or
' destination search by G_심부름번호 and hides the matching browser. Otherwise it turns the search text
' into two coordinate strings, stores them and the text in fields picked by G_심부름번호 (0, 1 or 2),
' then redraws the map for that index. Both registration handlers use a resource default key when
' the hint box is blank, and otherwise require 담당기사_REC검색 to leave a nonzero count before calling
' Q_콜등록하기_시작(0).
Imports System.Data.SqlClient
Imports System.DirectoryServices
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits Form

    ''' <summary>
    ''' Second converted coordinate of the departure point; only the case-0 branch of the search
    ''' handler assigns it.
    ''' </summary>
    Private G_출발지_지번주소_경도 As String
    ''' <summary>
    ''' Raw search text of the stopover point; only the case-2 branch assigns it.
    ''' </summary>
    Private S_경유지_지번주소 As String

    ''' <summary>
    ''' G_심부름번호 picks the point to update: 0 departure, 1 destination, 2 stopover; any other value
    ''' stores nothing but still reaches the map call below.
    ''' </summary>
    Public Sub Q_심부름_직접검색_명칭검색_결과표시하기20160810(ByVal S_지도_명칭검색결과 As String)
        Dim Check_int As Integer = 0
        Dim 업체명_flag As Boolean = False

        If AppGlobals.GlobalState.B_심부름_직접검색_명칭검색 = True Then
            If AppGlobals.GlobalState.G_심부름번호 = 0 Then
                Call 심부름_출발지_검색초기화()
                GetSenderMapBrowser().Visible = False
            Else
                Call 심부름_도착지_검색초기화()
                GetPreviewBrowser().Visible = False
            End If
        Else
            Dim X_좌표_value As String

            Dim N_점상str As String = ""
            Dim N_점하str As String = ""

            ' Only the search text is passed, and both coordinates are then pulled from the
            ' returned text by two resource-keyed lookups.
            X_좌표_value = ContentLookup.ContentFetcher.Get_XY_좌표(S_지도_명칭검색결과, "", "", "", "", "", "")

            N_점상str = App.Configuration.RecordLoader.ExtractValue(X_좌표_value, StringTable.StringTable.GetResourceString(1162714), "")

            N_점하str = App.Configuration.RecordLoader.ExtractValue(X_좌표_value, StringTable.StringTable.GetResourceString(1162748), "")

            ' If either coordinate is empty, the user is warned and the method leaves before any
            ' field is set or the map is redrawn.
            If (N_점상str = "" Or N_점하str = "") Then
                MsgBox(StringTable.StringTable.GetResourceString(1162782), vbCritical)
                Exit Sub
            End If

            Select Case AppGlobals.GlobalState.G_심부름번호
                Case 0 '출발지 이면
                    DeliveryPhone = MAPCoordinate520(N_점상str)
                    G_출발지_지번주소_경도 = MAPCoordinate520(N_점하str)
                    SearchBox().Text = S_지도_명칭검색결과

                    DepartureAddress = SearchBox().Text

                Case 1 '도착지 이면
                    DestinationLatitude = MAPCoordinate520(N_점상str)
                    DestinationLongitude = MAPCoordinate520(N_점하str)
                    GetAddressBox().Text = S_지도_명칭검색결과

                    CargoSize = S_지도_명칭검색결과

                Case 2 '경유지 이면
                    DestinationLongitude2 = MAPCoordinate520(N_점상str)
                    ContactPhone = MAPCoordinate520(N_점하str)
                    get_AddressInput().Text = S_지도_명칭검색결과

                    S_경유지_지번주소 = S_지도_명칭검색결과
            End Select
            ' Called after the fields are assigned, so the map call runs once the new values are
            ' in place; it runs for every index value.
            Call Q_심부름_퀵_Q_도착지_지도표시_20230602(AppGlobals.GlobalState.G_심부름번호)
        End If

    End Sub
    Private Sub HideSearchPanel2(ByVal sender As Object, ByVal e As System.EventArgs)
        SidePanel().Visible = False
    End Sub
    Private Sub ShowSearchPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        SidePanel().Visible = True
    End Sub
    Private Sub OnSearchGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Header clicks report index -1, and this check stops the Rows lookup from receiving it.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        GetHintBox().Text = get_ResultGrid().Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(1162842)).Value.ToString()
        SidePanel().Visible = False
    End Sub
    Private Sub OnRegisterCallClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resetting the count first means the check below sees 0 unless the lookup changes it;
        ' IndexValue15 ends as 1 for a blank hint and 2 for an entered key.
        CountValue10 = 0
        IndexValue15 = 1

        If GetHintBox().Text.Trim = "" Then
            CallRecordKey = StringTable.StringTable.GetResourceString(1162850)
        Else


            CallRecordKey = GetHintBox().Text
            IndexValue15 = 2
            ' A key equal to this resource string skips the lookup, so it goes straight to
            ' registration.
            If CallRecordKey <> "" And CallRecordKey <> StringTable.StringTable.GetResourceString(1162864) Then
                Call 담당기사_REC검색(CallRecordKey, CountValue10)

                If CountValue10 = 0 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1162878), vbCritical)
                    GetHintBox().Focus()
                    Exit Sub
                End If
            End If
        End If
        Call Q_콜등록하기_시작(0)
    End Sub
    ''' <summary>
    ''' Follows the same flow as OnRegisterCallClick, with its own resource strings for the default
    ''' key, the skip value and the warning.
    ''' </summary>
    Private Sub OnRegisterOrderClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CountValue10 = 0
        IndexValue15 = 1

        If GetHintBox().Text.Trim = "" Then
            CallRecordKey = StringTable.StringTable.GetResourceString(1162944)
        Else
            CallRecordKey = GetHintBox().Text
            IndexValue15 = 2
            CallRecordKey = GetHintBox().Text
            If CallRecordKey <> "" And CallRecordKey <> StringTable.StringTable.GetResourceString(1162958) Then
                Call 담당기사_REC검색(CallRecordKey, CountValue10)

                If CountValue10 = 0 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1162972), vbCritical)
                    GetHintBox().Focus()
                    Exit Sub
                End If
            End If
        End If
        Call Q_콜등록하기_시작(0)
    End Sub
    Private Sub OnVoucherGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Both panels are hidden before the index check, so header clicks still close them.
        HeaderPanel2().Visible = False
        GetCanvasPanel().Visible = False
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim N_Row As Integer = e.RowIndex
        Call Q_해당전표_심부름주문전표_읽어오기(N_Row)

    End Sub
End Class
End Namespace

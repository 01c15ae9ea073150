' Handles clicks on the dealer admin form's icon picture boxes, choosing an action by the clicked
' control's name and then refreshing the notice count display. The actions include slip reloads,
' dispatch and settings dialogs, saving, deleting and exporting drivers, and toggling panels. A
' startup timer tick loads the dispatch and other settings once, marks the form initialized and
' then calls active호출. Two loaders fill AppGlobals.GlobalState from the database: one sets the
' dispatch refusal flag, the other sets surcharge fields by process mode and then DelayLevel.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to RecordLoader.ReadRecordFields with the surcharge array on process modes 0 to 3;
    ''' nothing in this file assigns it directly.
    ''' </summary>
    Private _recordsLoaded As Boolean

    ''' <summary>
    ''' With Option Strict Off, e.name is resolved at run time, so the sender must expose a Name
    ''' property.
    ''' </summary>
    Private Sub OnButtonClick(ByVal e As Object, ByVal g As System.Windows.Forms.MouseEventArgs)

        Dim i1 As Integer = 0

        ' Cleared on entry; only the delete branch sets it True, and every exit from that branch
        ' resets it.
        Me._isMonitoring = False

        ' CType to PictureBox throws InvalidCastException for any other sender, before any branch
        ' runs.
        DealerPanelImages.ImageSwitcher.SetModeImage(CType(e, PictureBox), i1, _cachedFirstStatistic, _callId)

        Dim s클릭아이콘이름 As String = e.name

        ' Stored before the Select so other code can read it; one branch overwrites it with a
        ' different resource string.
        AppGlobals.GlobalState.s마지막클릭아이콘이름 = s클릭아이콘이름

        ' Each Case compares the name to a resource string and the first match wins; empty Cases
        ' do nothing but still reach the notice refresh below.
        Select Case s클릭아이콘이름

            ' The reload flags and 전표읽기모드 = 1 are set before 전표전체다시읽기 so the full re-read runs
            ' with them.
            Case StringTable.StringTable.GetResourceString(695092)
                _needsReload = True
                _includeHidden = True
                대리점_기사읽기_초기화_20210108()
                AppGlobals.GlobalState.전표읽기모드 = 1
                전표전체다시읽기()

            Case StringTable.StringTable.GetResourceString(695114)

            Case StringTable.StringTable.GetResourceString(695136)
                GetPrintPictureBox().Enabled = True
                메세지전송확인() '재연결

            Case StringTable.StringTable.GetResourceString(695158)

            Case StringTable.StringTable.GetResourceString(695180)
                If AppGlobals.GlobalState.logQueries Then
                    My.Forms.Frm_지연시간_전체설정.ShowDialog()
                Else
                    지연시간_설정()
                End If

            Case StringTable.StringTable.GetResourceString(695202)
                대리점_강제배차버턴클릭확인_2017()
                DealerPanelImages.ImageSwitcher.UpdateFlagImage()

            Case StringTable.StringTable.GetResourceString(695224)
                ' The second timer is disabled so it cannot tick while the order call starts, then
                ' re-enabled before partial slips are handled.
                SecondTimer().Enabled = False
                My.Forms.frm_4_대리점주문_201803_통합.주문호출_시작()
                SecondTimer().Enabled = True
                부분전표가들어왔을경우처리()

            Case StringTable.StringTable.GetResourceString(695246)
                My.Forms.frm_41_퀵심부름_2023.Show()

            Case StringTable.StringTable.GetResourceString(695268)
                할인할증버턴클릭확인()

            Case StringTable.StringTable.GetResourceString(695290)

            Case StringTable.StringTable.GetResourceString(695310)
                ' Returns to the first tab, restores the icon images and hides the dispatch
                ' panels; GetIconPictureBox is set twice, so it ends with image 6.
                MainTabControl().SelectedIndex = 0
                AppGlobals.GlobalState.s마지막클릭아이콘이름 = StringTable.StringTable.GetResourceString(695332)
                GetIconPictureBox().Image = My.Forms.frm_버턴모음.버턴이미지1().Image
                LogoPictureBox2().Image = My.Forms.frm_버턴모음.버턴이미지2().Image
                GetPhotoPictureBox().Image = My.Forms.frm_버턴모음.버턴이미지3().Image
                GetBannerPictureBox().Image = My.Forms.frm_버턴모음.버턴이미지4().Image
                GetLogoPictureBox().Image = My.Forms.frm_버턴모음.버턴이미지5().Image
                GetIconPictureBox().Image = My.Forms.frm_버턴모음.버턴이미지6().Image
                _dispatchActive = False
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

            Case StringTable.StringTable.GetResourceString(695352)
                _allDriversSelected = True
                기사_전체기사선택20160328()
                기사_입력항목을clear하기()

            Case StringTable.StringTable.GetResourceString(695374)
                기사_자료저장하기_2017()

            ' Driver deletion proceeds only when field 12 matches. Field 10 must be non-empty, and
            ' when field 10 contains the marker, the date after it must be more than 90 days old.
            Case StringTable.StringTable.GetResourceString(695396)
                _isMonitoring = True
                If OriginalFields(12) = StringTable.StringTable.GetResourceString(695418) Then
                    If OriginalFields(10) <> "" Then
                        Dim 위치 As Integer = OriginalFields(10).IndexOf(StringTable.StringTable.GetResourceString(695424))
                        If 위치 >= 0 Then
                            ' Mid is 1-based and IndexOf is 0-based, so with the marker at index 5
                            ' the ten characters start at 0-based index 8. CDate throws if those
                            ' characters are not a date.
                            Dim 시작일 As Date = CDate(Mid(OriginalFields(10), 위치 + 4, 10))
                            Dim 오늘 As Date = CDate(Format(Now, StringTable.StringTable.GetResourceString(695434)))
                            ' DateDiff by Day counts calendar day boundaries; a start date on the
                            ' 1st with today on the 31st gives 30, which is 90 or less and blocks
                            ' the deletion.
                            Dim 경과일수 As Integer = CInt(DateDiff(DateInterval.Day, 시작일, 오늘))
                            If 경과일수 <= 90 Then
                                MsgBox(StringTable.StringTable.GetResourceString(695458), MsgBoxStyle.Critical)
                                _isMonitoring = False
                                Exit Sub
                            End If
                        End If
                    Else
                        MsgBox(StringTable.StringTable.GetResourceString(695518), MsgBoxStyle.Critical)
                        _isMonitoring = False
                        Exit Sub
                    End If
                    ' Reached when the date check passed or no marker was found; field 12 is then
                    ' replaced before the ID check below.
                    OriginalFields(12) = StringTable.StringTable.GetResourceString(695632)
                Else
                    ' When field 12 does not match, the message is shown, the year combo text is
                    ' set and the driver data is saved instead of deleted.
                    MsgBox(StringTable.StringTable.GetResourceString(695640), MsgBoxStyle.Critical)
                    YearComboBox().Text = StringTable.StringTable.GetResourceString(695732)
                    기사_자료저장하기_2017()
                    _isMonitoring = False
                    Exit Sub
                End If
                ' The delete runs only when _selectedDriverId is 0; any other ID only shows a
                ' message.
                If _selectedDriverId = 0 Then
                    기사_해당기사_삭제하기()
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(695744), MsgBoxStyle.Critical)
                End If
                _isMonitoring = False

            Case StringTable.StringTable.GetResourceString(695854)
                ' Writes the results grid to a path under the application's directory.
                App.Configuration.RecordLoader.ExportGrid(GetGridResults(), My.Application.Info.DirectoryPath + StringTable.StringTable.GetResourceString(695876), True)

            Case StringTable.StringTable.GetResourceString(695900)
                기사_종료하기()

            Case StringTable.StringTable.GetResourceString(695922)
                DealerPanelImages.ImageSwitcher.ToggleLogin()
                대리점_버턴잠금모드_세팅확인하기2017()

            Case StringTable.StringTable.GetResourceString(695942)
                ' Toggles simple dispatch mode and swaps the header text of column 2. Assignments
                ' are read only when the mode is turned on, and the screen mode switch runs in
                ' both cases.
                If Not AppGlobals.GlobalState.간편배차모드 Then
                    AppGlobals.GlobalState.간편배차모드 = True
                    DealerGrid3.Columns(2).HeaderText = StringTable.StringTable.GetResourceString(695962)
                Else
                    AppGlobals.GlobalState.간편배차모드 = False
                    DealerGrid3.Columns(2).HeaderText = StringTable.StringTable.GetResourceString(695982)
                End If
                DealerPanelImages.ImageSwitcher.UpdateFlagImage()
                If AppGlobals.GlobalState.간편배차모드 Then
                    기사배정읽어오기_A()
                    기사배정읽어오기()
                End If
                Call 대리점_간편배차_화면_모드전환()

            Case StringTable.StringTable.GetResourceString(695992)
                _dispatchActive = False
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False

            Case StringTable.StringTable.GetResourceString(696008)
                ' Any value other than 1 becomes 1. The new value is saved, then 기타설정_읽어오기 reloads
                ' it from the database and refreshes the image.
                If AppGlobals.GlobalState.배차거부여부 = 1 Then
                    AppGlobals.GlobalState.배차거부여부 = 0
                Else
                    AppGlobals.GlobalState.배차거부여부 = 1
                End If
                기사_배차거부혀용여부(AppGlobals.GlobalState.배차거부여부)
                기타설정_읽어오기()
                DealerPanelImages.ImageSwitcher.UpdateOrderTypeImage()

            Case StringTable.StringTable.GetResourceString(696028)
                ' A second click while the panel is visible only hides it and rechecks the status.
                If GetDetailPanel().Visible Then
                    GetDetailPanel().Visible = False
                    배달불가동_여부확인_20240930()
                    Exit Sub
                End If
                SecondPanel().Visible = False
                My.Forms.frm_배달불가동설정.배달불가동_설정_시작()
                My.Forms.frm_배달불가동설정.설정패널().Parent = GetDetailPanel()
                GetDetailPanel().Visible = True
                GetDetailPanel().Parent = MainTabControl().TabPages(0)
                ' DoEvents lets the reparented panel process pending messages before it is placed
                ' at (3, 90) and brought to the front.
                Application.DoEvents()
                GetDetailPanel().Top = 90
                GetDetailPanel().Left = 3
                GetDetailPanel().BringToFront()
                배달불가동_여부확인_20240930()

            Case Else

        End Select

        ' Early Exit Sub paths above skip this notice refresh.
        If AppGlobals.GlobalState.대리점일때_공지수 > 0 Then
            Call 공지전달갯수_표시하기_TRUE_20170206()
        Else
            NoteLabel3().Visible = False
        End If


    End Sub
    Private Sub OnStartupTimerTick(ByVal 보낸이 As System.Object, ByVal E As System.EventArgs)

        ' Stopping the timer first makes this handler run once per timer start.
        GetRefreshTimer6().Stop()
        Call 강제배차설정읽어오기()
        Call 기타설정_읽어오기()

        Application.DoEvents()

        ' Set only after both settings loads and DoEvents, just before active호출.
        _isInitialized = True

        Call active호출() '2015.02.25
    End Sub

    '기타설정
    Public Sub 기타설정_읽어오기()
        Dim SAA As String = ""

        Dim dr7 As SqlDataReader = Nothing
        If 1 = 1 Then
            Dim cn As New SqlClient.SqlConnection
            SAA = ""
            SAA = StringTable.StringTable.GetResourceString(696050)
            SAA += StringTable.StringTable.GetResourceString(696134)
            ' The query is built from resource fragments with the current database name
            ' concatenated in.
            SAA = SAA + StringTable.StringTable.GetResourceString(696164) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(696198)

            Dim s기타설정1 As String = DataAccess2.ServerRegistry.Database.GetOneValue(SAA)
            ' Val reads the leading number of the combined text and yields 0 when there is none,
            ' so the flag falls back to 0.
            AppGlobals.GlobalState.배차거부여부 = CInt(Val(StringTable.StringTable.GetResourceString(696206) & ScriptTools.Helpers.ExtractBetween(s기타설정1, StringTable.StringTable.GetResourceString(696212))))

            DealerPanelImages.ImageSwitcher.UpdateOrderTypeImage()
        End If
    End Sub

    Public Sub 할증설정읽어오기()
        Dim 할증항목(25) As String
        ' Modes 1 and 3 read the record fields and apply the shop surcharges, and modes 0 and 2
        ' only read the fields. Any other mode loads settings by slip date instead.
        Select Case AppSession.CommissionState.ProcessMode
            Case 1, 3
                App.Configuration.RecordLoader.ReadRecordFields(할증항목, _recordsLoaded)
                상점할증설정내용읽어오기(할증항목)
            Case 0, 2
                App.Configuration.RecordLoader.ReadRecordFields(할증항목, _recordsLoaded)
            Case Else
                ' In VB string comparison Nothing equals "", so both tests catch the same empty
                ' slip date, and then nothing is loaded.
                If AppGlobals.GlobalState.SlipDate = Nothing Or AppGlobals.GlobalState.SlipDate = "" Then
                Else
                    AppSession.CommissionState.LoadSettingsFromDatabase(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate)
                End If
        End Select

        Dim SAA As String = ""
        SAA = StringTable.StringTable.GetResourceString(696228)
        SAA += StringTable.StringTable.GetResourceString(696334)
        SAA = SAA + StringTable.StringTable.GetResourceString(696404) + CStr(AppGlobals.GlobalState.지사코드) + StringTable.StringTable.GetResourceString(696438)
        SAA += StringTable.StringTable.GetResourceString(696446)
        ' Long.Parse throws FormatException on non-numeric text, and CInt overflows when the value
        ' exceeds the Integer range.
        AppGlobals.GlobalState.DelayLevel = CInt(Long.Parse(StringTable.StringTable.GetResourceString(696492) + DataAccess2.ServerRegistry.Database.GetOneValue(SAA)))
        할증내용화면표시하기()
    End Sub

End Class
End Namespace

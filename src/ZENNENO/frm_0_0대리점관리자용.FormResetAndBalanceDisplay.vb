' Resets the driver input screen from global settings, shows or masks the agency balances behind a
' password, and handles several buttons on the form. 기사_기본폼을_초기화한다 re-enables the panels and
' clears the inputs. It then copies each GlobalState setting into its checkbox, radio button or
' text box and calls the helper display routines. _balanceUnlocked is shared by HandlePasswordGate
' and 대리점_잔액표시_20240923: the handler sets or clears it, then redraws both balance modes. 전표전체다시읽기
' checks _isInitialDataLoaded and _isReadingSlips so a full reread never starts before the first
' load or while another is running.
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.DirectoryServices

Imports CefSharp
Imports CefSharp.WinForms

Imports ZENNENO
Imports AppGlobals
Imports App.Configuration


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    '=================================================================
    '기사용 입력항목을 clear한다
    Public Sub 기사_기본폼을_초기화한다()
        ' The containers are enabled before the inputs are cleared and refilled, so the reset
        ' leaves the screen editable whatever state it was left in.
        Me.FooterPanel.Enabled = True
        Me.Panel12.Enabled = True
        Me.MainPanel.Enabled = True
        Me.StoreComboBox.Enabled = True


        기사_입력항목을clear하기()

        '화면을 초기화한다
        '폼초기화시작여부
        Me._dispatchFormReady = True


        '기사의 grid의 크기방향을 읽어온다
        기사_GridSize읽어오기()


        ' The record is loaded before any of the GlobalState settings below are copied into the
        ' controls.
        RecordLoader.LoadRecord(GlobalState.DatabaseName, GlobalState.환경설정값_추가화면크기적용)

        ' Each of these flags counts as on only when it equals exactly 1; 0, 2 or any other value
        ' unchecks the box.
        If GlobalState.환경설정값_보고전송방향 = 1 Then
            Me.CheckBox3.Checked = True
        Else
            Me.CheckBox3.Checked = False
        End If

        If GlobalState.multiplier = 1 Then
            Me.CheckBox4.Checked = True
        Else
            Me.CheckBox4.Checked = False
        End If

        기사_콜_지연표시_구분하기()

        If GlobalState.환경설정값_날씨별물량표시 = 1 Then
            Me.GetCheckBoxActive().Checked = True
        Else
            Me.GetCheckBoxActive().Checked = False
        End If

        If GlobalState.환경설정값_복합주문표시종류20240813 = 1 Then
            Me.CheckBox2.Checked = True
        Else
            Me.CheckBox2.Checked = False
        End If

        Me.GetNumberInputAmount().Text = GlobalState.환경설정값_고객전화번호_치환

        Call 기사_항목읽기()
        Me.ComboBox6.Text = StringTable.StringTable.GetResourceString(708326)

        ' Panel2 is only disabled here and never enabled again, so when the setting is false it
        ' keeps its current state.
        If GlobalState.환경설정값_통화종료글자표시 Then
            Me.Panel2.Enabled = False
        End If


        ' ServerType 2 hides Panel6, values above 2 show it disabled, and lower values show it
        ' enabled; for example, 11 gives a visible but disabled panel.
        If GlobalState.ServerType = 2 Then
            Me.Panel6.Visible = False
        Else
            Me.Panel6.Visible = True

            If GlobalState.ServerType > 2 Then
                Me.Panel6.Enabled = False
            Else
                Me.Panel6.Enabled = True
            End If
        End If

        ' Values 1 and 11 check only CheckBox5, 2 checks both controls, and 0 and 10 clear both;
        ' any other ServerType leaves both as they were.
        Select Case GlobalState.ServerType
            Case 1, 11
                Me.CheckBox5.Checked = True
                Me.rdoHocHul_Off.Checked = False
            Case 2
                Me.CheckBox5.Checked = True
                Me.rdoHocHul_Off.Checked = True
            Case 0, 10
                Me.rdoHocHul_Off.Checked = False
                Me.CheckBox5.Checked = False
        End Select

        ' A positive value both checks the box and shows the seconds, so 30 shows "30"; zero or a
        ' negative value unchecks it and empties the text.
        If GlobalState.환경설정값_DM_RT > 0 Then
            Me.GetAssignCancelAllowedCheckBox().Checked = True
            Me.GetAssignCancelSecondsInput().Text = GlobalState.환경설정값_DM_RT
        Else
            Me.GetAssignCancelAllowedCheckBox().Checked = False
            Me.GetAssignCancelSecondsInput().Text = ""
        End If
        가배정표시_20240716()


        If GlobalState.pastCallsFirst = 1 Then
            Me.CheckBox1.Checked = True
        Else
            Me.CheckBox1.Checked = False
        End If


        ' Only the value 0 selects this radio button. Setting Checked to False does not select
        ' another button in the group.
        If GlobalState.환경설정값_콜수신동작차수 = 0 Then
            Me.rdoCallConnectActionTime_second.Checked = True
        Else
            Me.rdoCallConnectActionTime_second.Checked = False
        End If


        If GlobalState.환경설정값_접수전거리거부 = 1 Then
            Me.ExportCheck.Checked = True
        Else
            Me.ExportCheck.Checked = False
        End If

        기사거리설정_표시하기_일괄()

        If GlobalState.remainingTimeSort = 1 Then
            Me.GetDefaultCheckBox().Checked = True
        Else
            Me.GetDefaultCheckBox().Checked = False
        End If

        If GlobalState.환경설정값_취소문자설정 = 1 Then
            Me.GetAutoCheckBox3().Checked = True
        Else
            Me.GetAutoCheckBox3().Checked = False
        End If

        If GlobalState.환경설정값_매출문자설정 = 1 Then
            Me.GetAutoSaveCheckBox2().Checked = True
        Else
            Me.GetAutoSaveCheckBox2().Checked = False
        End If

        ' The deposit balance is shown as it is, without the thousands formatting used for the
        ' balance labels.
        Me.GetQuantityInput().Text = GlobalState.depositBalance

        If GlobalState.ownCallSelected = 1 Then
            Me.GetActiveCheckBox3().Checked = True
        Else
            Me.GetActiveCheckBox3().Checked = False
        End If

        기사앱_기사통계항목숨기기설정_20220222()
        기사차감설정보기_20240807()
    End Sub


    ''' <summary>
    ''' Mode 5 writes _balanceAmount2 into the detail label. Any other mode writes the name and
    ''' header labels, using _callBalance or _agencyBalance depending on the setting; for example,
    ''' 1234567 is shown as "1,234,567". While locked, every mode shows "□" in all three labels.
    ''' </summary>
    Public Sub 대리점_잔액표시_20240923(i_종류 As Integer)
        If _balanceUnlocked Then
            If i_종류 = 5 Then
                Me.GetNameLabel7().Font = New System.Drawing.Font("나눔고딕", 10)
                Me.HeaderLabel2.Font = New System.Drawing.Font("나눔고딕", 10)
                Me.GetDetailLabel2().Font = New System.Drawing.Font("나눔고딕", 10)
                Me.GetDetailLabel2().Text = Format(_balanceAmount2, "###,##0")
            Else
                Me.GetNameLabel7().Font = New System.Drawing.Font("돋움", 10)
                Me.HeaderLabel2.Font = New System.Drawing.Font("돋움", 10)
                Me.GetDetailLabel2().Font = New System.Drawing.Font("돋움", 10)
                If GlobalState.환경설정값_통화종료글자표시 Then
                    Me.GetNameLabel7().Text = Format(_callBalance, "###,##0")
                    Me.HeaderLabel2.Text = Format(_callBalance, "###,##0_")
                Else
                    Me.GetNameLabel7().Text = Format(_agencyBalance, "###,##0")
                    Me.HeaderLabel2.Text = Format(_agencyBalance, "###,##0_")
                End If
            End If
        Else
            ' In the locked branch HeaderLabel2 keeps its current font, and only the other two
            ' labels switch to size 12.
            Me.GetNameLabel7().Font = New System.Drawing.Font("돋움", 12)
            Me.GetDetailLabel2().Font = New System.Drawing.Font("돋움", 12)

            Me.GetNameLabel7().Text = "□"
            Me.HeaderLabel2.Text = "□"
            Me.GetDetailLabel2().Text = "□"
        End If
    End Sub
    ''' <summary>
    ''' Works as a toggle: a click while unlocked locks the display and masks it, and a click while
    ''' locked asks for the password.
    ''' </summary>
    Private Sub HandlePasswordGate(sender As Object, e As EventArgs)
        If _balanceUnlocked Then
            _balanceUnlocked = False
            Call 대리점_잔액표시_20240923(1)
            Call 대리점_잔액표시_20240923(5)
        Else
            ' The shared password value is cleared before the dialog opens, so input from an
            ' earlier prompt can't be reused.
            GlobalState.암호값 = ""
            frm_사용자암호입력.ShowDialog()

            Dim sTempA As String = ""
            ' The expected password is read from the server with a query built from a resource
            ' string and the current database name.
            sTempA = DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(708586) + GlobalState.DatabaseName + " and  ID = '대리점열람용' ")

            If (GlobalState.암호값 = sTempA) Then
                '값이 같을 경우
            Else
                ' If the password does not match, the method exits and the display stays locked
                ' and masked.
                MsgBox("잘못된 암호가 입력되었습니다. 다시 시도해주십시요.", vbOKOnly + vbCritical)
                Exit Sub
            End If

            _balanceUnlocked = True
            ' Both modes must be redrawn, because mode 1 fills the name and header labels and mode
            ' 5 fills the detail label.
            Call 대리점_잔액표시_20240923(1)
            Call 대리점_잔액표시_20240923(5)
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the detail panel. Before showing it, the settings form is started, its
    ''' PictureBox3 is moved into the panel, and the panel is placed on the first tab.
    ''' </summary>
    Private Sub OnToggleOverlayClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetDetailPanel().Visible Then
            GetDetailPanel().Visible = False
        Else
            SecondPanel.Visible = False
            frm_배달불가동설정.배달불가동_설정_시작()
            frm_배달불가동설정.PictureBox3.Parent = GetDetailPanel()
            GetDetailPanel().Visible = True
            GetDetailPanel().Parent = Me.MainTabControl.TabPages(0)
            ' Pending messages are processed after the panel is moved to the tab, before its
            ' position is set.
            Application.DoEvents()
            GetDetailPanel().Top = 90
            GetDetailPanel().Left = 3
            GetDetailPanel().BringToFront()
        End If
    End Sub

    Private Sub OnNoopClick(sender As Object, e As EventArgs)
    End Sub
    Private Sub OnStatisticsClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        통계설정_선택_20250404(1)
    End Sub


    ''' <summary>
    ''' The query counts records and stores the result in a global flag, which then picks one of two
    ''' help icons.
    ''' </summary>
    Sub 배달불가동_여부확인_20240930()
        '배달이 불가능한 주소를 확인한다
        Dim n_불가동배달고객수 As Integer = 0
        Dim s_Query As String = ""
        s_Query = StringTable.StringTable.GetResourceString(708806)
        s_Query = s_Query + StringTable.StringTable.GetResourceString(708894) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(708928)
        s_Query += StringTable.StringTable.GetResourceString(708936)

        ' Val gives 0 for an empty or non-numeric result, which sets the flag to false.
        n_불가동배달고객수 = Val("" + DataAccess2.ServerRegistry.Server01.GetOneValue(s_Query))

        If n_불가동배달고객수 > 0 Then
            GlobalState.불가지역배달대리점존재 = True
        Else
            GlobalState.불가지역배달대리점존재 = False
        End If
        If GlobalState.불가지역배달대리점존재 Then
            Me.GetHelpPictureBox().Image = frm_버턴모음.PanelColorChange_20250225.Image
        Else
            Me.GetHelpPictureBox().Image = frm_버턴모음.PanelColorChange_20250306.Image
        End If
    End Sub
    Private Sub OnPlaceholderClick12(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    '관제묶음콜표시
    Private Sub OnOpenGroupSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetBarcodePicture().Image = frm_버턴모음.Panel툴팁메모.Image
        ' The current selection is copied into GlobalState before the settings form is shown, so
        ' the values are already set when it opens.
        GlobalState.업무구분대화상자 = _selectedCount
        GlobalState.전회택시주소 = _selectedCodes
        GlobalState.전회택시화물관련구분 = _branchCode2
        GlobalState.전회택시전화번호 = _callGroupName
        Frm_0_0_설정_관제묶음콜_대기콜_설정하기.Show()
    End Sub


    ''' <summary>
    ''' Hover and move show the tooltip image. The leave and down handlers below restore the blue or
    ''' gray button images.
    ''' </summary>
    Private Sub OnButtonMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetBarcodePicture().Image = frm_버턴모음.Panel툴팁메모.Image
    End Sub
    'blue 색상의 관제묶음표시버튼
    Private Sub OnButtonMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        GetBarcodePicture().Image = frm_버턴모음.ImageBlueRadioImgPanel_20240430.Image
    End Sub
    'gray 색상의 관제묶음표시버튼
    Private Sub OnButtonMouseDown(ByVal sender As Object, ByVal e As System.EventArgs)
        GetBarcodePicture().Image = frm_버턴모음.ImageRadioImgPanel_20240430.Image
    End Sub


    Private Sub OnButtonMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetBarcodePicture().Image = frm_버턴모음.Panel툴팁메모.Image
    End Sub
    ''' <summary>
    ''' 전체다시 읽어오기
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 전표전체다시읽기()
        ' A full reread is ignored until the initial data has loaded.
        If _isInitialDataLoaded = False Then
            Exit Sub
        End If

        ' If a reread is already running, the method only records that the data changed instead of
        ' starting a second one.
        If _isReadingSlips = False Then
            _useDateRange = True
            '현재 다시읽기 전체로 돌아가고 있다
            _isReadingSlips = True
            ' The signal and the disabled picture are set before the reread starts, so the button
            ' can't be pressed again while it runs.
            GlobalState.전표전체읽기취소신호 = True
            Me.GetFifthPicture().Enabled = False

            전표전체다시읽기시작()
            Me.GetFifthPicture().Enabled = True
        Else
            _dataChanged = True
        End If
        ' The picture is enabled again after either branch.
        Me.GetFifthPicture().Enabled = True
    End Sub
End Class
End Namespace

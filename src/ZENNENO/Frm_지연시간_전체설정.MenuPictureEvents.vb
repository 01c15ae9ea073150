' Drives the picture buttons of a form that sets one delivery delay for all checked rows of the
' agency grid at once. Mouse events are passed to the P_메뉴_PIC_ helpers, which choose a pressed or
' hover image by the control's Name, so a renamed control falls to Case Else and keeps its image.
' A click first requires at least one checked row. It then shows the pressed image, asks for
' confirmation and writes the chosen value to GlobalState.DelayLevel. Afterwards each checked row
' is made the current GlobalState.선택사번 in turn for a shift-log call, and the earlier selection is
' restored.
Imports CefSharp
Imports AppGlobals

Namespace ZENNENO
Partial Public Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    Private Sub PictureMouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim index As Integer = 0


        ' Because sender is typed Object, this call binds late to the two-argument overload of
        ' P_메뉴_PIC_MClick, so the sender must be a PictureBox at run time.
        P_메뉴_PIC_MClick(sender, index)
        ' 작업메뉴 is already set to this name inside P_메뉴_PIC_MClick before its checked-row test, so
        ' this assignment repeats it even when that method exits early.
        Dim name As String = sender.Name
        GlobalState.작업메뉴 = name

        Select Case name
            Case "pic_korea"
            Case "pic_AmericaSpain"
            Case "pic_China"
            Case "pic_Japan"
            Case "pic_Mexico"
            Case "pic_Vietnam"
            Case "pic_Thai"
            Case "pic_Ukraine"
            Case "pic_Other"
        End Select

    End Sub

    Private Sub PictureMouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        P_메뉴_PIC_MDown(sender)
    End Sub

    ''' <summary>
    ''' Enter sets the hover image through P_메뉴_PIC_Enter; what Leave shows is decided by
    ''' P_메뉴_PIC_Leave.
    ''' </summary>
    Private Sub PictureEnter(sender As Object, e As EventArgs)
        P_메뉴_PIC_Enter(sender)
    End Sub

    Private Sub PictureLeave(sender As System.Object, e As System.EventArgs)
        P_메뉴_PIC_Leave(sender)
    End Sub


    ''' <summary>
    ''' Main click path. Nothing changes unless at least one row is checked. Each minute button
    ''' toggles: if DelayLevel already holds its value, Yes resets it to 0; otherwise Yes sets it.
    ''' No leaves DelayLevel unchanged. Only one level is held at a time, so pressing 10 while it is
    ''' 5 replaces 5 with 10.
    ''' </summary>
    Public Sub P_메뉴_PIC_MClick(Pic_MClick As PictureBox, ByRef I_index As Integer)

        ' Holds the caller's GlobalState.선택사번 so it can be put back after the per-row loop below
        ' overwrites it.
        Dim 임시시간 As Long
        Dim name As String = Pic_MClick.Name
        GlobalState.작업메뉴 = name
        Dim 지연시간 As String

        ' This tests the same rows that the loop below acts on: rows whose first cell is True.
        Dim 체크여부 As Boolean = False
        ' An empty grid leaves 체크여부 False and shows the warning. Comparing the Object cell with
        ' True treats an empty (Nothing) cell as unchecked.
        For 행번호 As Integer = 0 To GetDataGridViewAgencyList().RowCount - 1
            If GetDataGridViewAgencyList().Rows(행번호).Cells(0).Value = True Then 체크여부 = True
        Next
        If 체크여부 Then
        Else
            MsgBox("하나 이상의  상점을 선택해 주세요.", MsgBoxStyle.Critical)
            ' This exit comes before the pressed image is drawn. With nothing checked, the button
            ' image, DelayLevel and the per-store dialog all stay untouched.
            Exit Sub
        End If

        ' The pressed image is set first, and each Case below then replaces it with the same hover
        ' image that P_메뉴_PIC_Enter uses, before its MsgBox opens.
        Me.P_메뉴_PIC_MDown(Pic_MClick)
        Select Case name
            Case "pic배달지연설명선택"
                '긴급 지연시간 정하기 
                Pic_MClick.Image = GetPictureBox26().Image
                ' The description button toggles between 0 and 1 rather than a minute value, so it
                ' also replaces any minute level. For example, with DelayLevel 15 this branch asks
                ' to enable, and Yes sets 1, dropping 15.
                If GlobalState.DelayLevel = 1 Then
                    If MsgBox("배달시간 설정 기능을 사용하지 않으시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    End If
                Else
                    If MsgBox("배달시간 설정 기능을 사용하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 1
                    Else
                    End If
                End If

            ' Every minute case follows this pattern. Adding a level means adding a Case here and
            ' matching cases in P_메뉴_PIC_MDown and P_메뉴_PIC_Enter, keyed by the exact control
            ' Name.
            Case "pic배달지연5분선택"
                Pic_MClick.Image = Me.GetPictureBoxDelay05Hover().Image
                If GlobalState.DelayLevel = 5 Then
                    If MsgBox("배달지연 5분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 5분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 5
                    Else
                    End If
                End If


            Case "pic배달지연10분선택"
                Pic_MClick.Image = Me.GetPictureBoxDelay10Hover().Image
                If GlobalState.DelayLevel = 10 Then
                    If MsgBox("배달지연 10분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 10분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 10
                    Else
                    End If
                End If

            Case "pic배달지연15분선택"
                Pic_MClick.Image = Me.GetPictureBoxDelay15Hover().Image
                If GlobalState.DelayLevel = 15 Then
                    If MsgBox("배달지연 15분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 15분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 15
                    Else
                    End If
                End If

            Case "pic배달지연20분선택"
                Pic_MClick.Image = Me.GetPictureBoxCheck20().Image
                If GlobalState.DelayLevel = 20 Then
                    If MsgBox("배달지연 20분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 20분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 20
                    Else
                    End If
                End If

            Case "pic배달지연30분선택"
                Pic_MClick.Image = Me.GetPictureBoxDelay30Hover().Image
                If GlobalState.DelayLevel = 30 Then
                    If MsgBox("배달지연 30분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 30분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 30
                    Else
                    End If
                End If

            Case "pic배달지연40분선택"
                Pic_MClick.Image = Me.GetPictureBox22().Image
                If GlobalState.DelayLevel = 40 Then
                    If MsgBox("배달지연 40분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 40분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 40
                    Else
                    End If
                End If

            Case "pic배달지연100분선택"
                Pic_MClick.Image = Me.GetPictureBox30().Image
                If GlobalState.DelayLevel = 100 Then
                    If MsgBox("배달지연 100분설정을 취소하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 0
                    Else
                    End If
                Else
                    If MsgBox("배달지연 100분으로 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GlobalState.DelayLevel = 100
                    Else
                    End If
                End If

            ' Unlike the minute buttons, this opens the per-store delay dialog modally, and the
            ' code after End Select runs only once it closes. This path still requires a checked
            ' row.
            Case "pic상점별설정"
                Pic_MClick.Image = Me.GetPictureBox10().Image
                frm_0_0대리점관리자용.pic상점별거리설정().Visible = False
                frm_0_설정_상점별배달지연설정.ShowDialog()
            Case Else
        End Select

        Call DealerPanelImages.ImageSwitcher.DoNothing()

        ' Runs for every click that passed the row check, including No answers and Case Else
        ' names, with DelayLevel already updated.
        Call P_배달지연버턴설정()
        임시시간 = GlobalState.선택사번
        ' Visits the same rows as the check above. Each checked row's 사번 is made GlobalState.선택사번
        ' just before InitializeShiftLog is called, one row at a time.
        For 번호 As Integer = 0 To GetDataGridViewAgencyList().RowCount - 1

            If GetDataGridViewAgencyList().Rows(번호).Cells(0).Value = True Then
                GlobalState.선택사번 = GetDataGridViewAgencyList().Rows(번호).Cells("사번").Value
                지연시간 = GetDataGridViewAgencyList().Rows(번호).Cells("배달지연시간").Value.ToString
                Call DealerPanelImages.ImageSwitcher.InitializeShiftLog()
            End If

        Next
        ' Restores the value saved in 임시시간, so after the click the global selection is what it was
        ' before.
        GlobalState.선택사번 = 임시시간

    End Sub

    ''' <summary>
    ''' Pressed-image lookup. Names not listed, such as pic상점별설정완료, keep their current image.
    ''' </summary>
    Public Sub P_메뉴_PIC_MDown(Pic_MDown As PictureBox)
        Dim name As String = Pic_MDown.Name

        Select Case name
            Case "pic배달지연설명선택"
                Pic_MDown.Image = GetPictureBox25().Image
            Case "pic배달지연5분선택"
                Pic_MDown.Image = GetPictureBoxDelay05Pressed().Image
            Case "pic배달지연10분선택"
                Pic_MDown.Image = GetPictureBoxDelay10Pressed().Image
            Case "pic배달지연15분선택"
                Pic_MDown.Image = GetPictureBoxMDown15().Image
            Case "pic배달지연20분선택"
                Pic_MDown.Image = GetPictureBoxDelay20Pressed().Image
            Case "pic배달지연30분선택"
                Pic_MDown.Image = GetPictureBoxDelay30Pressed().Image
            Case "pic배달지연40분선택"
                Pic_MDown.Image = GetPictureBox21().Image
            Case "pic배달지연100분선택"
                Pic_MDown.Image = GetPictureBoxMDown100().Image
            Case "pic상점별설정"
                Pic_MDown.Image = GetPictureBox09().Image

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Handles only pic상점별설정완료. Unlike the two-argument overload, it skips the checked-row test and
    ''' the per-row loop, sets the image from frm_버턴모음 and opens the per-store dialog modally. The
    ''' handlers in this file call the two-argument overload, not this one. Any other name only
    ''' updates 작업메뉴.
    ''' </summary>
    Public Sub P_메뉴_PIC_MClick(Pic_MClick As PictureBox, ByRef I_index As Integer, PL_전송할잔여콜수 As Long, PL_전표배정건수 As Long)

        Dim name As String = Pic_MClick.Name
        GlobalState.작업메뉴 = name

        Select Case name
            Case "pic상점별설정완료"
                Pic_MClick.Image = frm_버턴모음.pic상점별설정해제.Image
                frm_0_0대리점관리자용.pic상점별거리설정().Visible = False
                frm_0_설정_상점별배달지연설정.ShowDialog()
            Case Else
        End Select


    End Sub


    ''' <summary>
    ''' Hover-image lookup. Its images match the ones the click cases set after the pressed image.
    ''' pic상점별설정 has no case here, so hovering it leaves its image unchanged.
    ''' </summary>
    Public Sub P_메뉴_PIC_Enter(Pic_Enter As PictureBox)
        Dim name As String = Pic_Enter.Name

        Select Case name

            Case "pic배달지연설명선택"
                Pic_Enter.Image = GetPictureBox26().Image
            Case "pic배달지연5분선택"
                Pic_Enter.Image = GetPictureBoxDelay05Hover().Image
            Case "pic배달지연10분선택"
                Pic_Enter.Image = GetPictureBoxDelay10Hover().Image
            Case "pic배달지연15분선택"
                Pic_Enter.Image = GetPictureBoxDelay15Hover().Image
            Case "pic배달지연20분선택"
                Pic_Enter.Image = GetPictureBoxCheck20().Image
            Case "pic배달지연30분선택"
                Pic_Enter.Image = GetPictureBoxDelay30Hover().Image
            Case "pic배달지연40분선택"
                Pic_Enter.Image = GetPictureBox22().Image
            Case "pic배달지연100분선택"
                Pic_Enter.Image = GetPictureBox30().Image
            Case Else
        End Select
    End Sub

End Class
End Namespace

' Handles the dealer-admin form's option buttons and its idle tracking. A click handler picks a
' branch by the clicked control's Name and asks for Yes/No confirmation. It flips one 0/1 setting
' held in GlobalState, builds an UPDATE in the shared GlobalState.SQL buffer for the SN_USER row
' whose UserIDX equals GlobalState.DatabaseName, and runs it on ServerRegistry.Server01. A log
' entry is written through RecordLoader only after that. Separate leave, mouse and key handlers
' zero _idleTicks, and the first two may also run the permission-input routine.
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Name is read late-bound, so the sender must expose a Name property. Select Case runs the
    ''' first branch whose label matches, and a name matching no label falls to Case Else and does
    ''' nothing.
    ''' </summary>
    Private Sub OnActionButtonClick(sender As Object, e As EventArgs)
        Dim d As String = sender.Name
        Select Case d
            Case "t0ap0E15v1"
                '기기통신기능 ON/OFF
                If MsgBox("통신연결을 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                ' The old value is saved so it can be put back if the update fails. The toggle
                ' maps 1 to 0 and any other value to 1; for example, a stored 2 becomes 1, not 0.
                Dim prevComSellect = GlobalState.ComSellect
                If GlobalState.ComSellect = 1 Then
                    GlobalState.ComSellect = 0
                Else
                    GlobalState.ComSellect = 1
                End If

                ' The in-memory flag is already toggled at this point; it is restored if ExecuteSQL
                ' returns -1.
                GlobalState.SQL = "Update SN_USER set "
                ' Only the integer flag is concatenated here. The user key is quoted on the next
                ' line with single quotes doubled, so a DatabaseName of O'K becomes the literal
                ' 'O''K'.
                GlobalState.SQL = GlobalState.SQL & " CommSe = " & GlobalState.ComSellect & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                ' Only a return of -1 is treated as failure. Any other return counts as success
                ' and moves on to the log write.
                If ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                    GlobalState.ComSellect = prevComSellect
                    Exit Sub
                End If

                ' The new value is passed twice. The entry is written only after the update
                ' succeeds.
                RecordLoader.InsertLogEntry("tbGroup", GlobalState.ComSellect, "", GlobalState.DatabaseName, GlobalState.ComSellect, "일련번호이력사용유무")

            Case ""
                If MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                ' Same toggle rule as above: 1 becomes 0, and everything else becomes 1.
                If GlobalState.OptionSellect2 = 1 Then
                    GlobalState.OptionSellect2 = 0
                Else
                    GlobalState.OptionSellect2 = 1
                End If

                GlobalState.SQL = "Update SN_USER set "
                GlobalState.SQL = GlobalState.SQL & "" & GlobalState.OptionSellect2 & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                End If

                RecordLoader.InsertLogEntry("", GlobalState.OptionSellect2, "", GlobalState.DatabaseName, GlobalState.OptionSellect2, "")

            Case ""
                If MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                If GlobalState.OptionSellect3 = 1 Then
                    GlobalState.OptionSellect3 = 0
                Else
                    GlobalState.OptionSellect3 = 1
                End If

                GlobalState.SQL = "Update SN_USER set "
                GlobalState.SQL = GlobalState.SQL & "" & GlobalState.OptionSellect3 & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                End If

                RecordLoader.InsertLogEntry("", GlobalState.OptionSellect3, "", GlobalState.DatabaseName, GlobalState.OptionSellect3, "")

            Case "Dto6HRwd1D"
                If MsgBox("A/S 입력방식을 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                ' The A/S input-mode flag follows the same confirm, snapshot, toggle, update and
                ' rollback sequence as the communication flag.
                Dim prevBzComSellect = GlobalState.BzComSellect
                If GlobalState.BzComSellect = 1 Then
                    GlobalState.BzComSellect = 0
                Else
                    GlobalState.BzComSellect = 1
                End If

                GlobalState.SQL = "Update SN_USER set "
                GlobalState.SQL = GlobalState.SQL & " BzComSellect = " & GlobalState.BzComSellect & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                If ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                    GlobalState.BzComSellect = prevBzComSellect
                    Exit Sub
                End If

                RecordLoader.InsertLogEntry("A/S 입력방식", GlobalState.BzComSellect, "", GlobalState.DatabaseName, GlobalState.BzComSellect, "일련번호이력사용유무")

            Case ""
                If MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                If GlobalState.OptionSellect5 = 1 Then
                    GlobalState.OptionSellect5 = 0
                Else
                    GlobalState.OptionSellect5 = 1
                End If

                GlobalState.SQL = "Update SN_USER set "
                GlobalState.SQL = GlobalState.SQL & "" & GlobalState.OptionSellect5 & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                If Not ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                End If

                RecordLoader.InsertLogEntry("", GlobalState.OptionSellect5, "", GlobalState.DatabaseName, GlobalState.OptionSellect5, "")

            Case "YWUslUXolQe"
                If MsgBox("일괄 A/S입력을 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If

                Dim prevBulkCOMSellect = GlobalState.BulkCOMSellect
                ' The checkbox state is saved apart from the flag because the branch sets it
                ' directly. On failure both are restored, so the flag and the checkbox stay in
                ' step.
                Dim prevBulkChecked As Boolean = GetCheckBox32().Checked
                If GlobalState.BulkCOMSellect = 1 Then
                    GlobalState.BulkCOMSellect = 0
                    ' Setting Checked in code raises the checkbox's CheckedChanged event when the
                    ' value actually changes, so any handlers attached to it run here too.
                    GetCheckBox32().Checked = False
                Else
                    GlobalState.BulkCOMSellect = 1
                    GetCheckBox32().Checked = True
                End If

                GlobalState.SQL = "Update SN_USER set "
                GlobalState.SQL = GlobalState.SQL & " BulkCOMSellect = " & GlobalState.BulkCOMSellect & " "
                GlobalState.SQL = GlobalState.SQL & " Where UserIDX='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                If ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) = -1 Then
                    GlobalState.BulkCOMSellect = prevBulkCOMSellect
                    GetCheckBox32().Checked = prevBulkChecked
                    Exit Sub
                End If

                ' The new flag value fills both value arguments. Being after the failure exit, the
                ' entry records only changes the database accepted.
                RecordLoader.InsertLogEntry("일괄A/S입력 연결방식", GlobalState.BulkCOMSellect, "", GlobalState.DatabaseName, GlobalState.BulkCOMSellect, "일련번호이력사용유무")

            Case Else
        End Select
    End Sub

    Private Sub OnFormLoad9(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Leaving the form counts as activity. If _permissionPromptNeeded is True, the
    ''' permission-input routine runs first, and then the idle counter is zeroed.
    ''' </summary>
    Private Sub OnFormLeave(sender As Object, e As EventArgs)
        If _permissionPromptNeeded = True Then
            대리점권한설정_사용자입력하기()
        Else
        End If
        _idleTicks = 0
    End Sub

    ''' <summary>
    ''' Mouse events follow the same rule as leaving the form: they run the permission prompt when
    ''' it is pending, then reset the idle counter.
    ''' </summary>
    Private Sub OnMouseActivity(sender As Object, e As MouseEventArgs)
        If _permissionPromptNeeded = True Then
            대리점권한설정_사용자입력하기()
        Else
        End If
        _idleTicks = 0
    End Sub

    ''' <summary>
    ''' Key presses only zero the idle counter and never run the permission prompt, unlike the leave
    ''' and mouse handlers.
    ''' </summary>
    Private Sub OnKeyActivity(sender As Object, e As KeyEventArgs)
        _idleTicks = 0
    End Sub

End Class
End Namespace

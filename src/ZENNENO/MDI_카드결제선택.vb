' An MDI parent window that handles its menu and toolbar commands. It creates numbered blank child
' windows, shows open and save dialogs starting in the user's Documents folder, and shows or hides
' the toolbar and status bar from checked menu items. It also arranges or closes all children with
' the built-in MDI layouts, and can close itself. The only state it keeps is a counter used to
' title new children. Handlers are wired through Handles clauses, so one method can serve several
' controls, such as a menu item and a toolbar button.
Namespace ZENNENO
Public Class MDI_카드결제선택
    ''' <summary>
    ''' Counts the children created over the form's lifetime and is never decremented, so closing
    ''' windows does not free their numbers for reuse.
    ''' </summary>
    Private intChildForms As Integer = 0

    ' Create a new MDI child window.
    Private Sub WindowNewToolStripMenuItem_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles NewWindowMenuItem.Click, NewButton.Click, NewMenuItem.Click
        ' Create a new instance of the form to be created as an MDI child.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it an MDI child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ' Incrementing before building the title makes the first child "Window 1". If windows 1
        ' and 2 are then closed, the next one is still "Window 3".
        intChildForms += 1
        ChildForm.Text = "Window " & intChildForms
        ChildForm.Show()
    End Sub

    ' Open a file.
    Private Sub FileOpen(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles OpenButton.Click, OpenMenuItem.Click
        Dim OpenFileDialog As New System.Windows.Forms.OpenFileDialog

        ' Show the dialog and get result.
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Description and pattern alternate, separated by "|". This gives two choices, with text
        ' files listed first as the default.
        OpenFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        ' Passing Me makes the dialog modal to this form. Cancel returns a result other than OK,
        ' so the branch is skipped.
        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim strFileName As String = OpenFileDialog.FileName
        End If
    End Sub

    ' Save as a file.
    Private Sub SaveFile(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
        Dim SaveFileDialog As New System.Windows.Forms.SaveFileDialog

        ' Show the dialog and get result.
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim strFileName As String = SaveFileDialog.FileName
        End If
    End Sub

    ' Quit the application.
    Private Sub FileExitToolStripMenuItem_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        ' Closing the MDI parent raises closing on its children first, and if any child cancels,
        ' the parent stays open.
        Me.Close()
    End Sub

    ' Display Cut implementation.
    Private Sub EditCutToolStripMenuItem_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles CutMenuItem.Click

    End Sub

    ' Display Copy implementation
    Private Sub EditCopyToolStripMenuItem_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles CopyMenuItem.Click

    End Sub

    ' Display Paste implementation.
    Private Sub EditPasteToolStripMenuItem_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles PasteMenuItem.Click

    End Sub

    Private Sub ViewToolBarToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles ToolBarMenuItem.Click
        ' Visibility is set from the item's Checked value at click time rather than toggled, so
        ' the toolbar and the check mark stay matched.
        ToolStrip.Visible = ToolBarMenuItem.Checked
    End Sub

    Private Sub ViewStatusBarToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles StatusBarMenuItem.Click
        StatusStrip.Visible = StatusBarMenuItem.Checked

    End Sub

    ' Use layout arrange to show windows only
    Private Sub WindowCascadeToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles CascadeMenuItem.Click

        ' LayoutMdi moves only the MDI children of this form.
        Me.LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub WindowTileVerticalToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles TileVerticalMenuItem.Click

        Me.LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub WindowTileHorizontalToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles TileHorizontalMenuItem.Click

        Me.LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub WindowArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles ArrangeIconsMenuItem.Click

        ' Only minimized children are lined up along the bottom of the client area.
        Me.LayoutMdi(MdiLayout.ArrangeIcons)

    End Sub

    Private Sub WindowCloseAllToolStripMenuItem_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles CloseAllMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As System.Windows.Forms.Form In Me.MdiChildren
            ' MdiChildren returns an array, so closing children during the loop does not disturb
            ' it. A child that cancels in its own closing handler stays open.
            ChildForm.Close()
        Next

    End Sub
End Class
End Namespace

' Rebuilds a context menu for the form each time one of its submenus is about to open. First it
' shows or hides fixed menu commands depending on whether several counter and flag fields are
' zero. Then it picks a branch by the opening item's Name and refills that item's dropdown from
' the rows of CallGrid. Each generated entry shows text built from row cells, stores a Long from
' the row in its Tag, and routes clicks to BranchMenuItem_Click. The dropdown is always cleared
' before it is refilled, so the entries reflect the grid as it stands when the menu opens.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles DropDownOpening, so it runs just before the submenu appears. It recomputes
    ''' visibility and rebuilds children on every opening instead of caching them, which keeps the
    ''' menu in step with CallGrid and the counter fields. The sender is expected to be a
    ''' ToolStripMenuItem. Its Name chooses the branch, and its DropDownItems collection is the one
    ''' that gets rebuilt.
    ''' </summary>
    Private Sub SortMenuItem_DropDownOpening(sender As Object, e As EventArgs)

        Dim ts = TryCast(sender, ToolStripMenuItem)
        ' Any sender that is not a ToolStripMenuItem is ignored before any state changes, so
        ' _driverAddressText and menu visibility are left as they were.
        If ts Is Nothing Then Exit Sub
        ' Saves the opening item's caption in a field, so code that runs later from a clicked
        ' entry can read which submenu it came from.
        _driverAddressText = ts.Text

        ' Each counter or flag gates a pair of commands, shown only when its value is nonzero. For
        ' example, with _assignedCount = 3 and _completedCount = 0, Remove and MoveUp are shown
        ' while Print and Clear are hidden.
        If _groupOneEnabled = 0 Then
            SelectAllMenuItem().Visible = False
            MoveDownMenuItem().Visible = False
        Else
            SelectAllMenuItem().Visible = True
            MoveDownMenuItem().Visible = True
        End If

        ' Same rule for the assigned count: at zero, the remove and move-up commands are hidden.
        If _assignedCount = 0 Then
            RemoveMenuItem().Visible = False
            MoveUpMenuItem().Visible = False
        Else
            RemoveMenuItem().Visible = True
            MoveUpMenuItem().Visible = True
        End If

        ' At zero, both print and clear are hidden. Any nonzero value, including a negative one,
        ' shows them.
        If _completedCount = 0 Then
            PrintMenuItem().Visible = False
            ClearMenuItem().Visible = False
        Else
            PrintMenuItem().Visible = True
            ClearMenuItem().Visible = True
        End If

        ' This flag controls only the refresh command, not a pair.
        If _groupFourEnabled = 0 Then
            RefreshMenuItem().Visible = False
        Else
            RefreshMenuItem().Visible = True
        End If

        ' Unlike the other commands, this one is made visible on every opening, whatever the
        ' counters hold.
        MenuItem2().Visible = True

        ' Matching is on ts.Name, not on the caption saved above. A name that matches no case
        ' leaves the dropdown exactly as it was, with nothing cleared or added.
        Select Case ts.Name
            Case StringTable.StringTable.GetResourceString(502612)
                ' This branch only empties the dropdown and adds nothing, so this submenu opens
                ' with no generated entries.
                ts.DropDownItems.Clear()
                Return
            Case StringTable.StringTable.GetResourceString(502632)
                ' Clearing happens before the row-count check. When the grid is empty the dropdown
                ' is left empty rather than showing entries from a previous opening.
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then

                    ' Declared outside the loop and reassigned on each row. Later branches declare
                    ' these variables inside the loop, with the same effect.
                    Dim 가TimeText As String
                    Dim 가Type As Long
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        ' The grid's placeholder row for new input has no real data, so it is
                        ' skipped and never becomes a menu entry.
                        If 나.IsNewRow Then Continue For

                        가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(502644)).Value, StringTable.StringTable.GetResourceString(502656)) +
                               StringTable.StringTable.GetResourceString(502680) +
                               나.Cells(StringTable.StringTable.GetResourceString(502686)).Value.ToString +
                               StringTable.StringTable.GetResourceString(502698) +
                               나.Cells(StringTable.StringTable.GetResourceString(502706)).Value.ToString

                        가Type = 0
                        ' The Tag value defaults to 0. It stays 0 when the checked cell is DBNull,
                        ' and Long.TryParse also writes 0 when the text does not parse as a Long,
                        ' so a bad value never throws here.
                        If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(502716)).Value) Then _
                            Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(502728)).Value.ToString, 가Type)
                        ' The caption is the first cell formatted with a format string, then a
                        ' separator, a second cell, another separator and a third cell. All the
                        ' text parts come from StringTable.
                        Dim tsmi = New ToolStripMenuItem(가TimeText)
                        tsmi.Tag = 가Type
                        ' A fresh handler is attached to each new item. Because the old items were
                        ' cleared, handlers do not pile up on entries that are no longer shown.
                        AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                        ts.DropDownItems.Add(tsmi)

                    Next
                Else
                    ' Leaves the method with the dropdown already cleared. Nothing follows the
                    ' Select, so this has the same effect as falling through.
                    Return
                End If

            ' Builds the same kind of entries as the previous branch, for every non-new row with
            ' no filter. Only the StringTable keys looked up differ.
            Case StringTable.StringTable.GetResourceString(502740)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(502756)).Value, StringTable.StringTable.GetResourceString(502768)) +
                                       StringTable.StringTable.GetResourceString(502792) +
                                       나.Cells(StringTable.StringTable.GetResourceString(502798)).Value.ToString +
                                       StringTable.StringTable.GetResourceString(502810) +
                                       나.Cells(StringTable.StringTable.GetResourceString(502818)).Value.ToString

                        ' Declared and reset to 0 per row, so one row's parsed value never carries
                        ' over to the next.
                        Dim 가Type As Long = 0
                        If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(502828)).Value) Then _
                            Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(502840)).Value.ToString, 가Type)
                        Dim tsmi = New ToolStripMenuItem(가TimeText)
                        tsmi.Tag = 가Type
                        AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                        ts.DropDownItems.Add(tsmi)
                    Next
                Else
                    Return
                End If

            ' From here on, some branches add only the rows whose filter cell equals a looked-up
            ' string. Even when the grid has rows, the dropdown can end up empty if none of them
            ' match.
            Case StringTable.StringTable.GetResourceString(502852)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        ' The cell's Object value is compared with the looked-up string. Rows that
                        ' do not match are passed over silently, and their caption and Tag are
                        ' never computed.
                        If 나.Cells(StringTable.StringTable.GetResourceString(502868)).Value = StringTable.StringTable.GetResourceString(502876) Then
                            Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(502884)).Value, StringTable.StringTable.GetResourceString(502896)) +
                                   StringTable.StringTable.GetResourceString(502920) +
                                   나.Cells(StringTable.StringTable.GetResourceString(502926)).Value.ToString +
                                   StringTable.StringTable.GetResourceString(502938) +
                                   나.Cells(StringTable.StringTable.GetResourceString(502946)).Value.ToString

                            Dim 가Type As Long = 0
                            If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(502956)).Value) Then _
                                Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(502968)).Value.ToString, 가Type)
                            Dim tsmi = New ToolStripMenuItem(가TimeText)
                            tsmi.Tag = 가Type
                            AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                            ts.DropDownItems.Add(tsmi)
                        End If

                    Next
                Else
                    ' With no rows the dropdown stays empty, as in the other branches.
                    Return
                End If

            ' Two different names share this branch, so both submenus get the same filtered list.
            Case StringTable.StringTable.GetResourceString(502980),
                 StringTable.StringTable.GetResourceString(502996)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        ' Filters on its own cell and value keys, which may differ from those in
                        ' the other filtered branches.
                        If 나.Cells(StringTable.StringTable.GetResourceString(503012)).Value = StringTable.StringTable.GetResourceString(503024) Then
                            Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503032)).Value, StringTable.StringTable.GetResourceString(503044)) +
                                   StringTable.StringTable.GetResourceString(503068) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503074)).Value.ToString +
                                   StringTable.StringTable.GetResourceString(503086) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503094)).Value.ToString

                            Dim 가Type As Long = 0
                            If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503104)).Value) Then _
                                Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503116)).Value.ToString, 가Type)
                            Dim tsmi = New ToolStripMenuItem(가TimeText)
                            tsmi.Tag = 가Type
                            AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                            ts.DropDownItems.Add(tsmi)
                        End If

                    Next
                Else
                    Return
                End If

            ' Another two-name branch with its own filter keys. Apart from the keys, its entry
            ' building matches the branches above.
            Case StringTable.StringTable.GetResourceString(503128),
                 StringTable.StringTable.GetResourceString(503144)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        ' Only matching rows become entries, and each one gets the same caption,
                        ' Tag and click wiring as the other branches.
                        If 나.Cells(StringTable.StringTable.GetResourceString(503160)).Value = StringTable.StringTable.GetResourceString(503172) Then
                            Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503180)).Value, StringTable.StringTable.GetResourceString(503192)) +
                                   StringTable.StringTable.GetResourceString(503216) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503222)).Value.ToString +
                                   StringTable.StringTable.GetResourceString(503234) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503242)).Value.ToString

                            Dim 가Type As Long = 0
                            If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503252)).Value) Then _
                                Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503264)).Value.ToString, 가Type)
                            Dim tsmi = New ToolStripMenuItem(가TimeText)
                            tsmi.Tag = 가Type
                            AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                            ts.DropDownItems.Add(tsmi)
                        End If

                    Next
                Else
                    Return
                End If

            ' The last filtered two-name branch. Caption and Tag rules are unchanged.
            Case StringTable.StringTable.GetResourceString(503276),
                 StringTable.StringTable.GetResourceString(503292)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        ' Rows that fail this comparison add nothing, so the number of entries can
                        ' be anywhere from zero up to the number of non-new rows.
                        If 나.Cells(StringTable.StringTable.GetResourceString(503308)).Value = StringTable.StringTable.GetResourceString(503320) Then
                            Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503330)).Value, StringTable.StringTable.GetResourceString(503342)) +
                                   StringTable.StringTable.GetResourceString(503366) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503372)).Value.ToString +
                                   StringTable.StringTable.GetResourceString(503384) +
                                   나.Cells(StringTable.StringTable.GetResourceString(503392)).Value.ToString

                            Dim 가Type As Long = 0
                            If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503402)).Value) Then _
                                Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503414)).Value.ToString, 가Type)
                            Dim tsmi = New ToolStripMenuItem(가TimeText)
                            tsmi.Tag = 가Type
                            AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                            ts.DropDownItems.Add(tsmi)
                        End If

                    Next
                Else
                    Return
                End If

            ' Back to unfiltered listing. Every non-new row becomes an entry, using this branch's
            ' own keys.
            Case StringTable.StringTable.GetResourceString(503426)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503442)).Value, StringTable.StringTable.GetResourceString(503454)) +
                               StringTable.StringTable.GetResourceString(503478) +
                               나.Cells(StringTable.StringTable.GetResourceString(503484)).Value.ToString +
                               StringTable.StringTable.GetResourceString(503496) +
                               나.Cells(StringTable.StringTable.GetResourceString(503504)).Value.ToString

                        Dim 가Type As Long = 0
                        ' As elsewhere, a DBNull or non-numeric cell gives a Tag of 0, so
                        ' BranchMenuItem_Click may receive 0 for such rows.
                        If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503514)).Value) Then _
                            Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503526)).Value.ToString, 가Type)
                        Dim tsmi = New ToolStripMenuItem(가TimeText)
                        tsmi.Tag = 가Type
                        AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                        ts.DropDownItems.Add(tsmi)
                    Next
                Else
                    Return
                End If

            ' Unfiltered branch, identical in structure to the previous one apart from the
            ' StringTable keys.
            Case StringTable.StringTable.GetResourceString(503538)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503556)).Value, StringTable.StringTable.GetResourceString(503568)) +
                               StringTable.StringTable.GetResourceString(503592) +
                               나.Cells(StringTable.StringTable.GetResourceString(503598)).Value.ToString +
                               StringTable.StringTable.GetResourceString(503610) +
                               나.Cells(StringTable.StringTable.GetResourceString(503618)).Value.ToString

                        Dim 가Type As Long = 0
                        If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503628)).Value) Then _
                            Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503640)).Value.ToString, 가Type)
                        Dim tsmi = New ToolStripMenuItem(가TimeText)
                        tsmi.Tag = 가Type
                        AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                        ts.DropDownItems.Add(tsmi)
                    Next
                Else
                    Return
                End If
            ' Final unfiltered branch. With two grid rows, for example, the dropdown ends up with
            ' two entries, each tagged with its row's parsed Long.
            Case StringTable.StringTable.GetResourceString(503652)
                ts.DropDownItems.Clear()
                If CallGrid().RowCount > 0 Then
                    For Each 나 As DataGridViewRow In CallGrid().Rows
                        If 나.IsNewRow Then Continue For

                        Dim 가TimeText = Format(나.Cells(StringTable.StringTable.GetResourceString(503676)).Value, StringTable.StringTable.GetResourceString(503688)) +
                               StringTable.StringTable.GetResourceString(503712) +
                               나.Cells(StringTable.StringTable.GetResourceString(503718)).Value.ToString +
                               StringTable.StringTable.GetResourceString(503730) +
                               나.Cells(StringTable.StringTable.GetResourceString(503738)).Value.ToString

                        Dim 가Type As Long = 0
                        If Not IsDBNull(나.Cells(StringTable.StringTable.GetResourceString(503748)).Value) Then _
                            Long.TryParse(나.Cells(StringTable.StringTable.GetResourceString(503760)).Value.ToString, 가Type)
                        Dim tsmi = New ToolStripMenuItem(가TimeText)
                        tsmi.Tag = 가Type
                        AddHandler tsmi.Click, AddressOf BranchMenuItem_Click
                        ts.DropDownItems.Add(tsmi)
                    Next
                Else
                    ' Ends with an empty dropdown when CallGrid has no rows.
                    Return
                End If
        End Select
    End Sub

End Class
End Namespace

' Sets the form up when it loads, choosing which rate-setting mode it shows from a value stored in
' the database. It reads one column through a query built from resource strings and the dealer id,
' and puts it into MethodType. It then fills the item-name table, and for one particular user it
' forces MethodType to 3. MethodType then decides the selected tab, the suffix label text, which
' loading routines run and which tab pages are removed.
Namespace ZENNENO
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits Form

    ''' <summary>
    ''' Filled from the global database name on each load and placed into the lookup query.
    ''' </summary>
    Private m_sDealerId As String
    Private m_bIsSave As Boolean

    Private Sub HandleFormLoad(sender As Object, e As EventArgs)
        m_sDealerId = AppGlobals.GlobalState.DatabaseName
        m_bIsSave = False
        GetEditRatesButton().Visible = True
        GetSaveButton2().Visible = False

        Dim oFdr As SqlClient.SqlDataReader = Nothing
        Dim cnn As New SqlClient.SqlConnection
        Dim sSql As String = ""

        sSql = StringTable.StringTable.GetResourceString(898362)
        sSql += StringTable.StringTable.GetResourceString(898384)
        sSql += StringTable.StringTable.GetResourceString(898456)
        ' The dealer id is placed between two resource fragments to finish the query text.
        sSql = sSql & StringTable.StringTable.GetResourceString(898518) & m_sDealerId & StringTable.StringTable.GetResourceString(898552)

        ' From here on, runtime errors do not stop the method. They set Err, which is checked only
        ' after the reader is closed.
        On Error Resume Next
        DataAccess2.ServerRegistry.Database.GetReader(cnn, sSql, oFdr)
        ' If GetReader failed or no row came back, MethodType keeps its prior value.
        If Err.Number = 0 AndAlso oFdr.Read Then
            ' Val turns text that is not a number into 0, and CInt rounds to the nearest whole
            ' number, so "2.6" becomes 3.
            MethodType = CInt(Val(oFdr.Item(StringTable.StringTable.GetResourceString(898560))))
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSql) = -1 Then

            Else

            End If
        End If
        ' The reader is closed on every path, and then any error raised in the block above is
        ' shown once and cleared.
        DataAccess2.ServerRegistry.Database.CloseReader(cnn, oFdr)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description)
            Err.Clear()
        End If

        ' An upper bound of 18 gives 19 slots, 0 to 18, and any earlier contents are thrown away.
        ReDim _itemNames(18)
        _itemNames(0) = StringTable.StringTable.GetResourceString(898576)
        _itemNames(1) = StringTable.StringTable.GetResourceString(898586)
        _itemNames(2) = StringTable.StringTable.GetResourceString(898598)
        _itemNames(3) = StringTable.StringTable.GetResourceString(898610)
        _itemNames(4) = StringTable.StringTable.GetResourceString(898626)
        _itemNames(5) = StringTable.StringTable.GetResourceString(898642)
        _itemNames(6) = StringTable.StringTable.GetResourceString(898658)
        _itemNames(7) = StringTable.StringTable.GetResourceString(898674)
        _itemNames(8) = StringTable.StringTable.GetResourceString(898690)
        _itemNames(9) = StringTable.StringTable.GetResourceString(898702)
        _itemNames(10) = StringTable.StringTable.GetResourceString(898714)
        _itemNames(11) = StringTable.StringTable.GetResourceString(898730)
        _itemNames(12) = StringTable.StringTable.GetResourceString(898746)
        _itemNames(13) = StringTable.StringTable.GetResourceString(898762)
        _itemNames(14) = StringTable.StringTable.GetResourceString(898778)
        _itemNames(15) = StringTable.StringTable.GetResourceString(898794)
        _itemNames(16) = StringTable.StringTable.GetResourceString(898802)
        _itemNames(17) = StringTable.StringTable.GetResourceString(898814)
        _itemNames(18) = StringTable.StringTable.GetResourceString(898840)

        _isDataReady = False
        If AppGlobals.GlobalState.CurrentUser = StringTable.StringTable.GetResourceString(898862) Then
            MethodType = 3
        End If

        ' A value outside 0 to 3 matches no case here, so the tab and the label stay as they were.
        Select Case MethodType
            Case 0, 2
                GetTabControl1().SelectedIndex = 0
                GetSuffixLabel2().Text = StringTable.StringTable.GetResourceString(898882)
                Call 대리점할증내용읽기()
            Case 1
                GetTabControl1().SelectedIndex = 1
                GetSuffixLabel2().Text = StringTable.StringTable.GetResourceString(898900)
            Case 3
                GetTabControl1().SelectedIndex = 2
                GetSuffixLabel2().Text = StringTable.StringTable.GetResourceString(898918)
        End Select

        On Error Resume Next
        ' Higher indices are removed first so the lower index still points to the same page. With
        ' three pages, case 1 keeps the original page 1 and case 0 or 2 keeps page 0. For case 0
        ' or 2, 대리점할증내용읽기 runs again here.
        If GetTabControl1().TabPages.Count > 2 Then
            Select Case MethodType
                Case 1

                    Call 상점자료읽기()
                    GetTabControl1().TabPages.RemoveAt(2)
                    GetTabControl1().TabPages.RemoveAt(0)

                Case 0, 2

                    Call 상점자료읽기()
                    Call 대리점할증내용읽기()
                    GetTabControl1().TabPages.RemoveAt(2)
                    GetTabControl1().TabPages.RemoveAt(1)

                ' With three pages, removing index 1 and then index 0 leaves the original page 2.
                Case 3
                    Dim combo As ComboBox = GetStoreSelectComboBox()
                    Call App.Configuration.RecordLoader.PopulateComboWithLookup(combo)
                    Call SetStoreSelectComboBox(combo)
                    Call 상점자료읽기()
                    If GetTabControl1().TabPages.Count > 1 Then GetTabControl1().TabPages.RemoveAt(1)
                    If GetTabControl1().TabPages.Count > 1 Then
                        GetTabControl1().TabPages.RemoveAt(0)
                    Else

                    End If
            End Select
        Else
            ' With two or fewer pages, only this load runs and no page is removed, whatever
            ' MethodType is.
            Call 상점자료읽기()
        End If

    End Sub

End Class
End Namespace

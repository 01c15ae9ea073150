' Loads stores into the form and resets its grids, and on first display points two embedded
' browsers at map pages centred on the global centre coordinates. The _isMapReady flag keeps map
' setup to the first Shown event, and closing resets the active map and tab indexes.
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents StoreNameOrgGrid As System.Windows.Forms.DataGridView

    Shared sPolygonXmlStore As String = ""


    ''' <summary>
    ''' Stores are read before the form is shown, then the rows, the selection and the copy grid's
    ''' row count are cleared.
    ''' </summary>
    Public Sub 기본내용읽기()
        상점읽어오기()
        Me.Show()
        dgv.Rows.Clear()
        RateGrid.ClearSelection()
        dgvCopy.RowCount = 0
        Return
    End Sub

#Region "지도_관련_작업"

    Private Sub InitializeMapBrowsers(sender As Object, e As EventArgs) Handles Me.Shown
        ' The flag is set before navigating, so any later Shown event skips the whole setup.
        If Not _isMapReady Then
            _isMapReady = True
            GetPreviewBrowser().Visible = True
            ' The size passed is the browser's size less 5 pixels, so a 400-pixel-wide browser
            ' sends 395.
            Dim url As String = CStr(StringTable.StringTable.GetResourceString(1183770) & MAPNormalizeCoordinates(AppGlobals.GlobalState.CenterLatitude) & StringTable.StringTable.GetResourceString(1183884) & MAPNormalizeCoordinates(AppGlobals.GlobalState.CenterLongitude) & StringTable.StringTable.GetResourceString(1183898) & (GetPreviewBrowser().Width - 5) & StringTable.StringTable.GetResourceString(1183916) & (GetPreviewBrowser().Height - 5))
            NavigateAndWait(GetPreviewBrowser(), url)
            url = CStr(StringTable.StringTable.GetResourceString(1183936) & MAPNormalizeCoordinates(AppGlobals.GlobalState.CenterLatitude) & StringTable.StringTable.GetResourceString(1184050) & MAPNormalizeCoordinates(AppGlobals.GlobalState.CenterLongitude) & StringTable.StringTable.GetResourceString(1184064) & (GetMapBrowser().Width - 5) & StringTable.StringTable.GetResourceString(1184082) & (GetMapBrowser().Height - 5))
            NavigateAndWait(GetMapBrowser(), url)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), AppGlobals.GlobalState.CenterLatitude, AppGlobals.GlobalState.CenterLongitude)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser(), AppGlobals.GlobalState.CenterLatitude, AppGlobals.GlobalState.CenterLongitude)
        End If
    End Sub

    Private Sub OnFormClosing(sender As Object, EEAE As FormClosingEventArgs) Handles Me.FormClosing
        ' -1 means no map or tab is active.
        _activeMapIndex = -1
        _activeTabIndex = -1


    End Sub


#End Region

End Class
End Namespace

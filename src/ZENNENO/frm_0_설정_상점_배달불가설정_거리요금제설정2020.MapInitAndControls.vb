' A map settings form that centres two embedded browser maps on the globally stored location and
' hides another form's map panel after a settings count check. InitializeMaps shows ReportBrowser,
' sends a moveToLatLng script to each browser sized to that browser, and then passes the same
' coordinates to both through BrowserScriptHelper. A shared flag makes it run at most once while
' that flag stays set.
Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtDealerStoreSearch As System.Windows.Forms.TextBox
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchAllStores As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents RateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ZoneGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DeliveryAreaCombo As System.Windows.Forms.ComboBox
    Friend WithEvents DistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnabledColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gridStoreDeliverable As System.Windows.Forms.DataGridView
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RegionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SummaryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents MapPanel As System.Windows.Forms.Panel
    Friend WithEvents ChartPanel As System.Windows.Forms.Panel
    Friend WithEvents ResetButton2 As System.Windows.Forms.Button
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NoteBox As System.Windows.Forms.RichTextBox

#Region "구글맵_거리구하기"

    ''' <summary>
    ''' Shared, so all instances of this form see one value.
    ''' </summary>
    Shared sPolygonXmlStore As String = ""

#End Region

#Region "지도에서 위경도 터치.."

    ''' <summary>
    ''' Shared across every instance of the form: while it is True, InitializeMaps from any instance
    ''' returns at its first check.
    ''' </summary>
    Private Shared _isSaving As Boolean
    Private Sub InitializeMaps(ByVal sender As Object, ByVal e As System.EventArgs)
        If _isSaving = True Then Exit Sub
        ' Set before any browser work, so a repeat event raised during the navigation calls below
        ' also exits early.
        _isSaving = True

        ReportBrowser().Visible = True

        Dim sJS As String = ""

        ' The size arguments are the browser's size less 5 pixels: a 400 by 300 ReportBrowser
        ' passes 395 and 295.
        sJS = "moveToLatLng('" & MAPNormalizeCoordinates(AppGlobals.GlobalState.LocationX) & "','" & MAPNormalizeCoordinates(AppGlobals.GlobalState.LocationY) & "','" & ReportBrowser().Width - 5 & "','" & ReportBrowser().Height - 5
        NavigateAndWait(ReportBrowser(), sJS)

        ' Uses the same coordinates but HelpBrowser's own size, so each map is scaled to its own
        ' control.
        sJS = "moveToLatLng('" & MAPNormalizeCoordinates(AppGlobals.GlobalState.LocationX) & "','" & MAPNormalizeCoordinates(AppGlobals.GlobalState.LocationY) & "','" & HelpBrowser().Width - 5 & "','" & HelpBrowser().Height - 5
        NavigateAndWait(HelpBrowser(), sJS)


        ' Runs after both NavigateAndWait calls have returned, passing the raw global coordinates
        ' rather than the MAPNormalizeCoordinates results.
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(HelpBrowser(), AppGlobals.GlobalState.LocationX, AppGlobals.GlobalState.LocationY)
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(ReportBrowser(), AppGlobals.GlobalState.LocationX, AppGlobals.GlobalState.LocationY)


    End Sub

    Private Sub ConfirmSettingCount(ByVal sender As Object, ByVal e As System.EventArgs)
        설정_갯수_확인하기()
        ' Acts on the default instance of the other form, and only after the count check has
        ' returned.
        My.Forms.frm_0_0대리점관리자용.PanelMapBox().Visible = False
    End Sub


#End Region


End Class
End Namespace

Namespace ZENNENO
    Partial Public Class frm_0_설정_할증설정하기_2020
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Controls are declared WithEvents so that procedures in this partial class can attach to
        ''' their events with Handles clauses.
        ''' </summary>
        Friend WithEvents _captionLabel64 As System.Windows.Forms.Label
        Friend WithEvents _deliveryFeeProCheck As System.Windows.Forms.CheckBox
        Friend WithEvents _panelThree As System.Windows.Forms.Panel
        Friend WithEvents _surchargePercentPanel As System.Windows.Forms.Panel
        Friend WithEvents _captionLabel66 As System.Windows.Forms.Label
        Friend WithEvents _storeNameOriginalGrid As System.Windows.Forms.DataGridView
        Friend WithEvents _weekdaySurchargePanel As System.Windows.Forms.Panel
        Friend WithEvents _captionLabel76 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel73 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel74 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel75 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel70 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel71 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel72 As System.Windows.Forms.Label
        Friend WithEvents _timeSurchargeProPanel As System.Windows.Forms.Panel
        Friend WithEvents _captionLabel69 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel68 As System.Windows.Forms.Label
        Friend WithEvents _captionLabel67 As System.Windows.Forms.Label
        Friend WithEvents _instantSurchargeProLabel As System.Windows.Forms.Label
        Friend WithEvents _proCombineCheck As System.Windows.Forms.CheckBox
        Friend WithEvents _viewSelectedGroupButton As System.Windows.Forms.Button
        Friend WithEvents _captionLabel77 As System.Windows.Forms.Label
        Friend WithEvents _storeGroupCombo As System.Windows.Forms.ComboBox
        Friend WithEvents _viewAllButton As System.Windows.Forms.Button
        Friend WithEvents _captionLabel65 As System.Windows.Forms.Label
        Friend WithEvents _panelFour As System.Windows.Forms.Panel
        Friend WithEvents _priceGrid As System.Windows.Forms.DataGridView
        Friend WithEvents _instantOnlyButton As System.Windows.Forms.Button
        Friend WithEvents _timeOnlyButton As System.Windows.Forms.Button
        Friend WithEvents _weekdayOnlyButton As System.Windows.Forms.Button

        ''' <summary>
        ''' Turns Enter into Tab, so pressing Enter moves focus to the next control. Other keys pass
        ''' through unchanged. There is no Handles clause, so this runs only where it is attached
        ''' with AddHandler.
        ''' </summary>
        Private Sub HandleEnterKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If e.KeyChar = vbCr Then
                SendKeys.Send("{TAB}")
            End If
        End Sub

        ''' <summary>
        ''' Applies the caller's change text to records for this form's _agencyCode. It logs the
        ''' action, runs two SQL statements built from resource fragments, exports rows stamped with
        ''' the server time, and then reloads the store data.
        ''' </summary>
        Public Sub 상점전체설정변경하기(ByVal S변경내용 As String)
            ' These four values and Jcd25_ID come from the resource table and go unchanged to
            ' InsertLogEntry, which runs before any SQL.
            Dim 발행인 As String = StringTable.StringTable.GetResourceString(1468064)
            Dim 발행지 As String = StringTable.StringTable.GetResourceString(1468076)
            Dim 코드칸 As String = StringTable.StringTable.GetResourceString(1468092)
            Dim 발행번호 As String = StringTable.StringTable.GetResourceString(1468104)

            Dim Check As Boolean

            Dim 오늘날자시간 As String

            ' Jcd25 stays zero here and is passed as that value to the log call.
            Dim Jcd25 As Long = 0
            Dim Jcd25_ID As String = StringTable.StringTable.GetResourceString(1468120)

            App.Configuration.RecordLoader.InsertLogEntry(발행인, 발행지, 코드칸, 발행번호, Jcd25, Jcd25_ID)

            ' Both statements are assembled in the shared GlobalState.SqlQuery field. Other code
            ' reading that field sees this text until the second statement replaces it.
            AppGlobals.GlobalState.SqlQuery = ""
            AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(1468138)
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(1468202) & _agencyCode & StringTable.StringTable.GetResourceString(1468236)

            ' Check is True only when ExecuteSQL returns -1. That case shows a critical message,
            ' but execution still continues to the second statement.
            Check = DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) = -1

            If Check = True Then
                MsgBox(StringTable.StringTable.GetResourceString(1468248), vbCritical)
            End If

            AppGlobals.GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(1468316)
            ' S변경내용 is joined verbatim between resource fragments. For example, if the first
            ' fragment ends where a column list belongs, the caller's text becomes that list, so
            ' it must already be valid SQL for that position.
            AppGlobals.GlobalState.SqlQuery &= S변경내용
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(1468358) & _agencyCode & StringTable.StringTable.GetResourceString(1468398)

            ' The same -1 test applies here. On failure the message is shown, but the export and
            ' reload below still run.
            Check = DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) = -1

            If Check = True Then
                MsgBox(StringTable.StringTable.GetResourceString(1468406), vbCritical)
            End If

            오늘날자시간 = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

            ' The timestamp comes from the database server through GetSqlDateTime, not from the
            ' local clock. After the export, the store data is read again.
            App.Configuration.RecordLoader.ExportAllRows(오늘날자시간)

            상점자료읽기()
        End Sub
    End Class
End Namespace

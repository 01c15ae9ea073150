' Builds date-range title strings from a from/to date pair, loads saved settings from text files
' in the application folder into GlobalState, runs an upgrade check, and fills combo boxes from a
' grid or from SQL queries. Literal text, file names, SQL fragments and column names all come from
' StringTable by numeric key. ResolveDatePeriod's result depends on the current clock hour. Both
' query-based fillers read GlobalState.LoadAllMode to choose between loading every row and
' filtering by a code.
Imports System.IO
Imports System.Data.SqlClient
Imports AppGlobals
Imports My
Imports DataAccess2.ServerRegistry


Namespace App.Configuration
Partial Module RecordLoader

    ''' <summary>
    ''' Appends a fixed string-table suffix to each date, with no shifting, so it gives the same
    ''' shape of result as ResolveDatePeriod's non-early-hours branch minus the one-unit shift of
    ''' the end date.
    ''' </summary>
    Public Sub BuildSuffixedPair(sFrDate As String, sToDate As String, ByRef sTitle As String, ByRef sTitle1 As String)

        sTitle = sFrDate & StringTable.StringTable.GetResourceString(1386224)
        sTitle1 = sToDate & StringTable.StringTable.GetResourceString(1386246)
    End Sub


    ''' <summary>
    ''' Produces a start and end title from two date strings, shifting one end of the range by one
    ''' DateAdd unit depending on the time of day and on whether the range is today only.
    ''' </summary>
    Public Sub ResolveDatePeriod(sFrDate As String, sToDate As String, ByRef sTitle As String, ByRef sTitle1 As String)

        Dim sTodayStr As String
        ' Today's date is formatted with the string-table pattern so it can be compared as text
        ' with sFrDate; the comparison only matches if the caller formats dates with that same
        ' pattern.
        sTodayStr = Format(Now, StringTable.StringTable.GetResourceString(1386268))
        ' True for clock hours 0 through 6, that is until 06:59.
        If Hour(Now) >= 0 And Hour(Now) <= 6 Then

            If sFrDate = sToDate Then

                ' Example: at 03:00 with both dates equal to today, the start moves back one unit
                ' and the end stays today; with both equal to another day, the start stays and the
                ' end moves forward one unit.
                If sTodayStr = sFrDate Then
                    sTitle = DateAdd(StringTable.StringTable.GetResourceString(1386292), -1, sFrDate) & StringTable.StringTable.GetResourceString(1386298)
                    sTitle1 = sFrDate & StringTable.StringTable.GetResourceString(1386320)
                Else
                    sTitle = sFrDate & StringTable.StringTable.GetResourceString(1386342)
                    sTitle1 = DateAdd(StringTable.StringTable.GetResourceString(1386364), 1, sToDate) & StringTable.StringTable.GetResourceString(1386370)
                End If
            Else
                sTitle = sFrDate & StringTable.StringTable.GetResourceString(1386392)
                sTitle1 = DateAdd(StringTable.StringTable.GetResourceString(1386414), 1, sToDate) & StringTable.StringTable.GetResourceString(1386420)
            End If

        Else
            sTitle = sFrDate & StringTable.StringTable.GetResourceString(1386442)
            sTitle1 = DateAdd(StringTable.StringTable.GetResourceString(1386464), 1, sToDate) & StringTable.StringTable.GetResourceString(1386470)
        End If

    End Sub

    ''' <summary>
    ''' Reads one value per Input call, in this fixed order, so the file's line order must match the
    ''' field order.
    ''' </summary>
    Public Sub LoadSettingsFromFile()
        ' With Resume Next, a missing file or a short file does not stop the routine; each failed
        ' statement is skipped and the fields it would have set keep their previous values.
        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1386492), OpenMode.Input)
        Input(1, GlobalState.CurrentUser)
        Input(1, GlobalState.ConfigValue2)
        Input(1, GlobalState.ConfigValue3)
        Input(1, GlobalState.ConfigValue4)
        Input(1, GlobalState.ConfigValue5)
        Input(1, GlobalState.ConfigValue6)
        Input(1, GlobalState.ConfigValue7)
        Input(1, GlobalState.ConfigValue8)
        Input(1, GlobalState.ConfigValue9)
        Input(1, GlobalState.ConfigValue10)
        Input(1, GlobalState.ConfigValue11)
        Input(1, GlobalState.ConfigValue12)
        Input(1, GlobalState.ConfigValue13)
        Input(1, GlobalState.ConfigValue14)
        Input(1, GlobalState.ConfigValue15)
        FileClose(1)

        FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1386524), OpenMode.Input)
        Input(1, GlobalState.ExtraConfigValue)
        FileClose(1)

        ' If the second file could not be read, the field can still be Nothing; it is set to an
        ' empty string so later string use does not meet a null.
        If GlobalState.ExtraConfigValue Is Nothing Then
            GlobalState.ExtraConfigValue = ""
        End If

    End Sub

    ''' <summary>
    ''' Runs the HTTP upgrade form first, then downloads a file only if it is not already present,
    ''' and only then creates the work folder and copies files.
    ''' </summary>
    Public Sub CheckForUpgrade(sUrl As String)

        My.Forms.frmAutoUpgrade1.HttpAutoUpgrade(StringTable.StringTable.GetResourceString(1386558), StringTable.StringTable.GetResourceString(1386658), StringTable.StringTable.GetResourceString(1386680), StringTable.StringTable.GetResourceString(1386780), sUrl)

        If File.Exists(StringTable.StringTable.GetResourceString(1386802)) = False Then
            ScriptTools.Helpers.DownloadFile(StringTable.StringTable.GetResourceString(1386828), StringTable.StringTable.GetResourceString(1386938))
        End If

        CreateWorkFolderAndCopyFiles()

    End Sub


    Public Sub FillComboFromGrid(cboCust As ComboBox, dataView As DataGridView)
        ' The combo is cleared before the empty-grid check, so a grid with no rows leaves it empty
        ' rather than stale.
        If cboCust Is Nothing OrElse dataView Is Nothing Then Return

        ' 清空现有选项，避免重复加载
        cboCust.Items.Clear()

        If dataView.RowCount = 0 Then Return

        ' 提取所有非空名称
        Dim custNames As New List(Of String)
        For i As Integer = 0 To dataView.RowCount - 1
            ' Only the first cell of each row is used; null, DBNull and whitespace-only values are
            ' skipped, while duplicate names are kept.
            Dim val = dataView.Rows(i).Cells(0).Value
            If val IsNot Nothing AndAlso Not IsDBNull(val) Then
                Dim name = val.ToString().Trim()
                If name <> "" Then custNames.Add(name)
            End If
        Next

        ' 批量添加到下拉框
        If custNames.Count > 0 Then cboCust.Items.AddRange(custNames.ToArray)
    End Sub

    Public Sub FillComboFromQuery(cboName As ComboBox, BianHao As String)
        Dim sqlReader As SqlDataReader = Nothing
        Dim oCon As New SqlConnection
        Dim sSaleSQL As String = ""
        Dim tmpobject As Object

        ' When LoadAllMode is 1, an empty code is allowed because no filter on it is applied.
        If GlobalState.LoadAllMode = 1 Then

        Else
            If BianHao = "" Then
                Exit Sub
            End If
        End If

        sSaleSQL = StringTable.StringTable.GetResourceString(1386964)
        If GlobalState.LoadAllMode = 1 Then
            sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387054)
        Else
            ' Single quotes in the code are doubled so it stays inside the quoted SQL literal
            ' between the two fragments.
            sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387092) + BianHao.Replace("'", "''") + StringTable.StringTable.GetResourceString(1387156)
        End If
        sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387164)
        sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387202)

        cboName.Items.Clear()

        Try
            Database.GetReader(oCon, sSaleSQL, sqlReader)

            Do While sqlReader.Read()
                tmpobject = sqlReader(StringTable.StringTable.GetResourceString(1387236))
                cboName.Items.Add(tmpobject)
            Loop

            ' The reader is closed on both the normal and the error path; items already added
            ' before an error stay in the combo.
            Database.CloseReader(oCon, sqlReader)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Database.CloseReader(oCon, sqlReader)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as FillComboFromQuery, but with a different set of string-table SQL fragments and
    ''' a different result column name.
    ''' </summary>
    Public Sub FillComboFromSecondaryQuery(cboName As ComboBox, BianHao As String)
        Dim sqlReader As SqlDataReader = Nothing
        Dim oCon As New SqlConnection
        Dim sSaleSQL As String = ""
        Dim tmpobject As Object

        If GlobalState.LoadAllMode = 1 Then

        Else
            If BianHao = "" Then
                Exit Sub
            End If
        End If
        sSaleSQL = StringTable.StringTable.GetResourceString(1387248)
        If GlobalState.LoadAllMode = 1 Then
            sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387338)
        Else
            sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387376) + BianHao.Replace("'", "''") + StringTable.StringTable.GetResourceString(1387440)
        End If
        sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387448)
        sSaleSQL = sSaleSQL + StringTable.StringTable.GetResourceString(1387486)

        cboName.Items.Clear()

        Try
            Database.GetReader(oCon, sSaleSQL, sqlReader)

            Do While sqlReader.Read()
                tmpobject = sqlReader(StringTable.StringTable.GetResourceString(1387520))
                cboName.Items.Add(tmpobject)
            Loop

            Database.CloseReader(oCon, sqlReader)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Database.CloseReader(oCon, sqlReader)
        End Try

    End Sub

End Module
End Namespace

' Reads configuration and lookup values from SQL Server tables into ByRef parameters and the
' shared AppGlobals.GlobalState fields, and sends a delete-and-update command pair through the
' MQTT bridge. LoadSettings fills DatabaseName and ServiceUnitId from the document row.
' ParseStoredLong reads DatabaseName to qualify its table, and SubmitDelayedCommand reads
' ServiceUnitId to pick its table, so both see the loaded values only after LoadSettings has found
' a row. Each reader method closes its connection and reader through CloseReader once the first
' row has been copied.
Imports System.Data.SqlClient

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub ParseStoredLong(ByRef value As Long, ByVal statusId As String)
        Dim reader As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        Dim sql As String = StringTable.StringTable.GetResourceString(1362166)
        sql &= StringTable.StringTable.GetResourceString(1362362) & QuoteQualifiedName(AppGlobals.GlobalState.DatabaseName) & ".sda_barang_status WHERE sda_barang_status_id='" & Replace(statusId, "'", "''") & "'"
        ' The leading "0" lets an empty result parse to 0, so "" becomes "0" and "42" becomes
        ' "042", which is 42. A sign or any non-digit text makes Long.Parse throw.
        value = Long.Parse("0" & DataAccess2.ServerRegistry.Database.GetOneValue(sql))
    End Sub

    ''' <summary>
    ''' Each dot-separated part is bracket-quoted by QuoteIdentifier, so "sales.dbo" becomes
    ''' "[sales].[dbo]". Empty parts are kept as they are, so "db..t" keeps its double dot, and a
    ''' null or empty name gives "".
    ''' </summary>
    Private Function QuoteQualifiedName(ByVal name As String) As String
        If String.IsNullOrEmpty(name) Then Return ""
        Dim parts() As String = name.Split("."c)
        Using builder As New SqlCommandBuilder
            For i As Integer = 0 To parts.Length - 1
                If parts(i) <> "" Then parts(i) = builder.QuoteIdentifier(parts(i))
            Next
        End Using
        Return String.Join(".", parts)
    End Function

    ''' <summary>
    ''' Reads the first sda_pemdajaan row for the period, with the project's start and end dates
    ''' pulled in by correlated subqueries. If no row matches, the ByRef arguments and globals keep
    ''' whatever they held before.
    ''' </summary>
    Public Sub LoadRecordFields(ByVal periodYear As String, ByVal periodMonth As String, ByRef fktkId As String, ByRef projectId As String, ByRef chronologyId As Integer)
        Dim reader As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        Dim sql As String = ""
        sql = "SELECT tah, bln, sda_pemdajaan_id,sda_kronologi_id, sda_fktk_id,sda_projek_id" + vbCrLf
        sql &= ",(SELECT TOP 1 tgl_awal FROM sda_projek WHERE sda_projek.sda_projek_id=sda_pemdajaan.sda_projek_id) AS tgl_awal" + vbCrLf
        sql &= ",(SELECT TOP 1 tgl_akhir FROM sda_projek WHERE sda_projek.sda_projek_id=sda_pemdajaan.sda_projek_id) AS tgl_akhir" + vbCrLf
        sql &= " FROM sda_pemdajaan" + vbCrLf
        sql &= StringTable.StringTable.GetResourceString(1362710)
        sql &= StringTable.StringTable.GetResourceString(1362774)
        sql &= StringTable.StringTable.GetResourceString(1362842)
        sql &= StringTable.StringTable.GetResourceString(1362924)
        ' Val keeps only the leading numeric part, so "2024x" gives 2024 and an empty string gives
        ' 0. The period values therefore go into the SQL as numbers.
        sql &= " WHERE tah = " & Val(periodYear) & " and bln = " & Val(periodMonth) & vbCrLf
        DataAccess2.ServerRegistry.Database.GetReader(connection, sql, reader)
        ' The Finally makes CloseReader run even when reading or converting a field throws.
        Try
        If reader.Read Then
            ' Each field is appended to a resource string, and Val turns the joined text into a
            ' number, reading only its leading numeric part.
            AppGlobals.GlobalState.StartDate = Val(StringTable.StringTable.GetResourceString(1363024) & reader("tgl_awal"))
            AppGlobals.GlobalState.EndDate = Val(StringTable.StringTable.GetResourceString(1363048) & reader("tgl_akhir"))
            fktkId = reader("sda_fktk_id")
            projectId = reader("sda_projek_id")
            chronologyId = Val(StringTable.StringTable.GetResourceString(1363092) & reader("sda_kronologi_id"))
            AppGlobals.GlobalState.PeriodRecordId = Val(StringTable.StringTable.GetResourceString(1363116) & reader("sda_pemdajaan_id"))
        End If
        Finally
        DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
        End Try
    End Sub

    Public Sub LoadEmployeeRecordId(ByVal employeeNumber As String)
        ' The ID is reset before the blank check, so a blank employee number or an unmatched one
        ' leaves 0.
        AppGlobals.GlobalState.EmployeeRecordId = 0
        If employeeNumber = "" Then Exit Sub
        Dim reader As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        Dim sql As String = ""
        sql = "SELECT sda_fktk_id" + vbCrLf
        sql = sql & " FROM sda_fktk" + vbCrLf
        sql = sql & " WHERE nip = '" & Replace(employeeNumber, "'", "''") & "'"
        ' From here to the end, errors are passed over instead of raised, so a failed query
        ' returns without an exception.
        On Error Resume Next
        DataAccess2.ServerRegistry.Database.GetReader(connection, sql, reader)
        If reader.Read Then
            AppGlobals.GlobalState.EmployeeRecordId = Val(StringTable.StringTable.GetResourceString(1363324) & reader("sda_fktk_id"))
        End If
        DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
    End Sub

    Public Sub SubmitDelayedCommand(ByVal itemId As String, ByVal primaryNumber As Integer, ByVal secondaryNumber As Integer)
        Dim reader As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        Dim primaryCode, secondaryCode, updateSql, deleteSql As String
        ' Str puts a leading space before non-negative numbers, which Trim removes. For example,
        ' 12 becomes "12", naming table sda_fktk_pemdajaan_detil_12.
        Dim serviceUnitText As String = Str(AppGlobals.GlobalState.ServiceUnitId).Trim
        Dim attempt As Integer
        ' Checks up to six times, one second apart, then stops with an error if the broker is
        ' still not connected.
        For attempt = 0 To 5
            If Mqtt.Bridge.MqttService.IsConnected() Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next
        If Not Mqtt.Bridge.MqttService.IsConnected() Then Throw New System.InvalidOperationException("The broker is not connected.")
        deleteSql = ""
        updateSql = ""
        ' Adding 10000 pads the number and Mid drops the leading 1. For example, 7 gives 10007,
        ' which yields "0007". For the secondary number, 7 gives 1007, which yields "007".
        primaryCode = Mid(Str(10000 + primaryNumber).Trim, 2, 4)
        secondaryCode = Mid(Str(1000 + secondaryNumber).Trim, 2, 4)
        ' Only the item's rows, the same sda_barang_id the update below names; on one line, as it
        ' goes out as the topic.
        deleteSql = "DELETE sda_fktk_pemdajaan_detil_" & serviceUnitText & " WHERE sda_barang_id='" & Replace(itemId, "'", "''") & "'"
        ' Active rows for the item are switched off and stamped with the server's current time as
        ' their end date.
        updateSql = "UPDATE  sda_fktk_pemdajaan_detil_" & serviceUnitText & " SET" & vbCrLf
        updateSql = updateSql & " is_aktif=0," & vbCrLf
        updateSql = updateSql & " tgl_akhir=GETDATE()" & vbCrLf
        updateSql = updateSql & "WHERE sda_barang_id='" & Replace(itemId, "'", "''") & "' AND is_aktif=1" & vbCrLf
        ' The delete text is passed first and the update text second.
        Mqtt.Bridge.MqttService.SendCommands(deleteSql, updateSql)
        DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
    End Sub

    ''' <summary>
    ''' Clears the status, message and result first, so an unmatched document number leaves result
    ''' empty.
    ''' </summary>
    Public Sub LoadSettings(ByVal documentNumber As String, ByRef result As String)
        Dim reader As SqlDataReader = Nothing
        Dim connection As New SqlConnection
        AppGlobals.GlobalState.SettingsStatus = 0
        AppGlobals.GlobalState.SettingsMessage = ""
        result = ""
        Dim sql As String = ""
        sql = "SELECT" + vbCrLf
        sql &= "sda_dokumen_fktk_id, sda_fktk_id, no_dokumen" + vbCrLf
        sql &= ",tgl_dokumen,sah_id,sda_dokumen_fktk.sda_kategori_dokumen_id" + vbCrLf
        sql &= ",jabatan,file_url,sda_dokumen_fktk.sda_satuan_kerja_id" + vbCrLf
        sql &= ",sda_subsatuan_kerja,sda_dokumen_fktk.sda_unit_kerja_id,sda_sda_id,is_wegh_id" + vbCrLf
        sql &= ",sda_wilayah_id,sda_dokumen_fktk.sda_area_id" + vbCrLf
        sql &= ",sda_uni_layanan_id,sda_dokumen_fktk.sda_kategori_dokumen_id" + vbCrLf
        sql = sql & " FROM sda_dokumen_fktk" + vbCrLf
        sql = sql & " WHERE no_dokumen = '" & Replace(documentNumber, "'", "''") & "'"
        DataAccess2.ServerRegistry.Database.GetReader(connection, sql, reader)
        Try
        If reader.Read Then
            ' DatabaseName comes from the no_dokumen column, and ParseStoredLong later quotes it
            ' as a table qualifier.
            AppGlobals.GlobalState.DatabaseName = reader("no_dokumen")
            AppGlobals.GlobalState.Position = reader("jabatan")
            AppGlobals.GlobalState.SubWorkUnit = reader("sda_subsatuan_kerja")
            AppGlobals.GlobalState.FileUrl = reader("file_url")
            AppGlobals.GlobalState.DocumentId = Val(StringTable.StringTable.GetResourceString(1363944) & reader("sda_dokumen_fktk_id"))
            AppGlobals.GlobalState.WeighFlag = reader("is_wegh_id")
            AppGlobals.GlobalState.WorkUnitId = reader("sda_unit_kerja_id")
            AppGlobals.GlobalState.DocumentCategoryId = Val(StringTable.StringTable.GetResourceString(1363984) & reader("sda_kategori_dokumen_id"))
            AppGlobals.GlobalState.DocumentRecordId = Val(StringTable.StringTable.GetResourceString(1364008) & reader("sda_fktk_id"))
            AppGlobals.GlobalState.SourceId = reader("sda_sda_id")
            AppGlobals.GlobalState.AreaId = reader("sda_area_id")
            ' ServiceUnitId sets the table suffix that SubmitDelayedCommand builds.
            AppGlobals.GlobalState.ServiceUnitId = Val(reader("sda_uni_layanan_id"))
            ' A non-empty result tells the caller that a row was found.
            result = AppGlobals.GlobalState.DatabaseName
        End If
        Finally
        DataAccess2.ServerRegistry.Database.CloseReader(connection, reader)
        End Try
    End Sub

End Module
End Namespace

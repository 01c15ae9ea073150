Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports AppGlobals
Imports AppSession
Imports DataAccess2
Imports Mqtt.Bridge
Imports ScriptTools

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub ExportCurrentItem(ByVal Payload As String)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        Dim CQL As String
        Dim Topic As String
        Dim LocationID As String = Trim(Str(GlobalState.LocationId))
        Dim I As Integer
        For I = 0 To 5
            If MqttService.CloudServerResponds() = True Then Exit For
            Thread.Sleep(1000)
        Next

        Topic = StringTable.StringTable.GetResourceString(1345974) & LocationID
        CQL = StringTable.StringTable.GetResourceString(1345996) & LocationID & StringTable.StringTable.GetResourceString(1346016) & Payload & StringTable.StringTable.GetResourceString(1346028)
        MqttService.Publish(Topic, CQL)

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub ExportAllRows(ByVal Payload As String)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1346040)
        Dim ItemNo As String
        Dim CQL As String
        Dim Topic As String
        Dim I As Integer
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1346092) & GlobalState.LocationId & StringTable.StringTable.GetResourceString(1346122) & GlobalState.SelectedKey & StringTable.StringTable.GetResourceString(1346152)
        ServerRegistry.Database.GetReader(cn, GlobalState.SqlText, dr)
        While dr IsNot Nothing AndAlso dr.Read
            ItemNo = Trim(Str("" & dr.Item(StringTable.StringTable.GetResourceString(1346188))))
            For I = 0 To 5
                If MqttService.CloudServerResponds() = True Then Exit For
                Thread.Sleep(1000)
            Next

            Topic = StringTable.StringTable.GetResourceString(1346198) & ItemNo
            CQL = StringTable.StringTable.GetResourceString(1346220) & ItemNo & StringTable.StringTable.GetResourceString(1346240) & Payload & StringTable.StringTable.GetResourceString(1346252)
            MqttService.Publish(Topic, CQL)
        End While

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub ExportLinkedRows(ByVal Payload As String)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1346264)
        Dim ItemNo As String
        Dim CQL As String
        Dim Topic As String
        Dim I As Integer
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1346316) & GlobalState.LocationId & StringTable.StringTable.GetResourceString(1346346) & GlobalState.SelectedKey & StringTable.StringTable.GetResourceString(1346376)
        ServerRegistry.Database.GetReader(cn, GlobalState.SqlText, dr)
        While dr IsNot Nothing AndAlso dr.Read
            ItemNo = Trim(Str("" & dr.Item(StringTable.StringTable.GetResourceString(1346412))))
            For I = 0 To 5
                If MqttService.CloudServerResponds() = True Then Exit For
                Thread.Sleep(1000)
            Next

            Topic = StringTable.StringTable.GetResourceString(1346422) & ItemNo
            CQL = StringTable.StringTable.GetResourceString(1346444) & ItemNo & StringTable.StringTable.GetResourceString(1346464) & Payload & StringTable.StringTable.GetResourceString(1346476)
            MqttService.Publish(Topic, CQL)
        End While

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub GetTicker()
        Dim LastTick As String = ServerRegistry.Database.GetSqlDateTime()
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        Dim sql As String
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1346488)
        sql = sql & StringTable.StringTable.GetResourceString(1346508)
        sql = sql & StringTable.StringTable.GetResourceString(1346570)
        sql = sql & StringTable.StringTable.GetResourceString(1346640) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1346674)
        On Error Resume Next
        ServerRegistry.Database.GetReader(cn, sql, dr)

        If dr.Read Then
            GlobalState.CmdTicker = CInt(Val(dr.Item(StringTable.StringTable.GetResourceString(1346682))))
        End If
        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub ExportItemById(ByVal Payload As String, ByVal ItemId As Long)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        Dim CQL As String
        Dim Topic As String
        Dim ItemNo As String = Trim(Str(ItemId))
        Dim I As Integer
        For I = 0 To 5
            If MqttService.CloudServerResponds() = True Then Exit For
            Thread.Sleep(1000)
        Next

        Topic = StringTable.StringTable.GetResourceString(1346694) & ItemNo
        CQL = StringTable.StringTable.GetResourceString(1346716) & ItemNo & StringTable.StringTable.GetResourceString(1346734) & Payload & StringTable.StringTable.GetResourceString(1346746)
        MqttService.Publish(Topic, CQL)

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub ExportItemByKey(ByVal Payload As String, ByVal ItemId As Long)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        Dim CQL As String
        Dim Topic As String
        Dim ItemNo As String = Trim(Str(ItemId))
        Dim I As Integer
        For I = 0 To 5
            If MqttService.CloudServerResponds() = True Then Exit For
            Thread.Sleep(1000)
        Next

        Topic = StringTable.StringTable.GetResourceString(1346758) & ItemNo
        CQL = StringTable.StringTable.GetResourceString(1346780) & ItemNo & StringTable.StringTable.GetResourceString(1346798) & Payload & StringTable.StringTable.GetResourceString(1346810)
        MqttService.Publish(Topic, CQL)

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Public Sub ExportItemByCode(ByVal Payload As String, ByVal ItemId As Long)
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        Dim CQL As String
        Dim Topic As String
        Dim ItemNo As String = Trim(Str(ItemId))
        Dim I As Integer
        For I = 0 To 5
            If MqttService.CloudServerResponds() = True Then Exit For
            Thread.Sleep(1000)
        Next

        Topic = StringTable.StringTable.GetResourceString(1346822) & ItemNo
        CQL = StringTable.StringTable.GetResourceString(1346844) & ItemNo & StringTable.StringTable.GetResourceString(1346862) & Payload & StringTable.StringTable.GetResourceString(1346874)
        MqttService.Publish(Topic, CQL)

        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub


    Private Sub CopyFileIfMissing(ByVal Folder As String, ByVal FileName As String)
        If Not File.Exists(Folder & StringTable.StringTable.GetResourceString(1346886) & FileName) Then Helpers.CopyFile(StringTable.StringTable.GetResourceString(1346892) & FileName, Folder & StringTable.StringTable.GetResourceString(1346960) & FileName)
    End Sub


    Private Sub CreateWorkFolderAndCopyFiles()
        Dim RootFolder As String = StringTable.StringTable.GetResourceString(1346966)
        Try
            Try
                MkDir(RootFolder)
            Catch ex As Exception
            End Try
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1346990))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347042))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347068))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347096))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347122))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347148))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347196))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347222))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347248))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347278))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347304))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347330))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347354))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347384))
            CopyFileIfMissing(RootFolder, StringTable.StringTable.GetResourceString(1347410))
        Catch ex As Exception
        End Try
    End Sub


    Public Sub LoadSettingsFromDatabase()
        Dim ActiveFlag As Integer = 1
        Dim dr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        On Error Resume Next
        GlobalState.TotalCount = 0
        GlobalState.DoneCount = 0
        GlobalState.FailCount = 0
        GlobalState.FailCount = 0
        GlobalState.SkipCount = 0
        GlobalState.DelayLevel = 0
        GlobalState.LastRecordId = 0
        GlobalState.StatusText = ""
        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1347436)
        sql = sql & StringTable.StringTable.GetResourceString(1347528)
        sql = sql & StringTable.StringTable.GetResourceString(1347628)
        sql = sql & StringTable.StringTable.GetResourceString(1347678)
        sql = sql & StringTable.StringTable.GetResourceString(1347740)
        sql = sql & StringTable.StringTable.GetResourceString(1347774)
        sql = sql & StringTable.StringTable.GetResourceString(1347808)
        sql = sql & StringTable.StringTable.GetResourceString(1347854) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1347890) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(1347918)
        ServerRegistry.Database.GetReader(cn, sql, dr)

        If dr IsNot Nothing AndAlso dr.Read Then
            ActiveFlag = CInt(dr.Item(StringTable.StringTable.GetResourceString(1347924)))
            GlobalState.SettingName = "" & dr.Item(StringTable.StringTable.GetResourceString(1347934))
            GlobalState.SettingValue = "" & dr.Item(StringTable.StringTable.GetResourceString(1347946))
            GlobalState.ShiftCount = CInt(Val(StringTable.StringTable.GetResourceString(1347958) & dr.Item(StringTable.StringTable.GetResourceString(1347964))))
            GlobalState.OwnerName = "" & dr.Item(StringTable.StringTable.GetResourceString(1347976))
            GlobalState.DelayLevel = CInt(Val(StringTable.StringTable.GetResourceString(1347988) & dr.Item(StringTable.StringTable.GetResourceString(1347994))))
            GlobalState.LastRecordId = CLng(Val(StringTable.StringTable.GetResourceString(1348002) & dr.Item(StringTable.StringTable.GetResourceString(1348008))))
            GlobalState.RateText = CStr(Val(StringTable.StringTable.GetResourceString(1348020) & dr.Item(StringTable.StringTable.GetResourceString(1348026))))
            GlobalState.CodeText = "" & dr.Item(StringTable.StringTable.GetResourceString(1348042))
            GlobalState.BaseDelayLevel = CInt(Val(StringTable.StringTable.GetResourceString(1348050) & dr.Item(StringTable.StringTable.GetResourceString(1348056))))
            GlobalState.LimitLevel = CInt(Val(StringTable.StringTable.GetResourceString(1348068) & dr.Item(StringTable.StringTable.GetResourceString(1348074))))
            CommissionState.ProcessMode = CInt(Val(StringTable.StringTable.GetResourceString(1348090) & dr.Item(StringTable.StringTable.GetResourceString(1348096))))
            If ActiveFlag = 1 Then
                GlobalState.IsActive = False
            Else
                GlobalState.IsActive = True
            End If
        End If
        ServerRegistry.Database.CloseReader(cn, dr)
    End Sub

End Module
End Namespace

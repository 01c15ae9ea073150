Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.DirectoryServices


Imports System.Windows.Forms
Imports System.Drawing

Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924
    Inherits Form

    Private Long_MasterRoom As Long

    ' 그리드에 표시된 건수

    ' 그리드에 표시된 건수

    Sub 개인_MSG_추가하기()
        Dim Str_SQL As String = ""
        On Error Resume Next

        Str_SQL = ""
        Dim Dou_res As Integer = GetContactGrid().RowCount
        If Dou_res < 1 Then
            Exit Sub
        End If

        Dim S_MSG시간 As String = ""
        For i As Integer = Dou_res - 1 To 0 Step -1

            If GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085138)).Value = Long_MasterRoom Then

                If _lastQuery = (Format(GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085170)).Value, StringTable.StringTable.GetResourceString(1085206))) Then
                Else
                    _lastQuery = Format(GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085230)).Value, StringTable.StringTable.GetResourceString(1085266))

                    GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
                    GetPreviewBox().ScrollToCaret()
                    GetPreviewBox().SelectionLength = 0
                    GetPreviewBox().SelectionBackColor = Color.White
                    GetPreviewBox().SelectionColor = Color.Black

                    If GetPreviewBox().Text.Length = 0 Then
                        GetPreviewBox().SelectedText = _lastQuery + StringTable.StringTable.GetResourceString(1085290)
                    Else
                        GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1085298) + _lastQuery + StringTable.StringTable.GetResourceString(1085306)

                    End If
                End If

                S_MSG시간 = Format(GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085314)).Value, StringTable.StringTable.GetResourceString(1085350))
                GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
                GetPreviewBox().ScrollToCaret()
                GetPreviewBox().SelectionLength = 0

                If GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085364)).Value.ToString = AppGlobals.GlobalState.DatabaseName Then
                    GetPreviewBox().SelectionBackColor = Color.FromArgb(192, 255, 255)
                    GetPreviewBox().SelectionColor = Color.Black
                Else
                    GetPreviewBox().SelectionBackColor = Color.FromArgb(255, 224, 192)
                    GetPreviewBox().SelectionColor = Color.Black
                End If

                GetPreviewBox().SelectedText = GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085400)).Value.ToString + StringTable.StringTable.GetResourceString(1085436)

                GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
                GetPreviewBox().ScrollToCaret()
                GetPreviewBox().SelectionLength = 0

                GetPreviewBox().SelectionBackColor = Color.White
                GetPreviewBox().SelectionColor = Color.Black

                GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1085442) + GetContactGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085448)).Value.ToString + StringTable.StringTable.GetResourceString(1085468)


                GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
                GetPreviewBox().SelectionLength = 0
                GetPreviewBox().SelectionBackColor = Color.LightGray
                GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1085474) + S_MSG시간 + StringTable.StringTable.GetResourceString(1085480)
            End If
        Next
        GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
        GetPreviewBox().ScrollToCaret()

        _filterText = DataAccess2.ServerRegistry.Database.GetSqlDateTime2()

        Str_SQL = StringTable.StringTable.GetResourceString(1085492)
        Str_SQL += StringTable.StringTable.GetResourceString(1085544)
        Str_SQL += StringTable.StringTable.GetResourceString(1085558)

        Str_SQL += StringTable.StringTable.GetResourceString(1085648) & Long_MasterRoom & StringTable.StringTable.GetResourceString(1085702)
        Str_SQL += StringTable.StringTable.GetResourceString(1085710) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1085766)
        Str_SQL += StringTable.StringTable.GetResourceString(1085774)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(Str_SQL) = -1 Then

        End If

    End Sub

    Sub MSG_단체_MSG_추가부분만표시하기()
        Dim Str_SQL As String = ""
        On Error Resume Next

        Dim Dou_res As Integer = GetQueueGrid().RowCount
        If Dou_res < 1 Then
            Exit Sub
        End If


        Dim S_MSG시간 As String = ""
        For i As Integer = Dou_res - 1 To 0 Step -1
            If _groupLastReadTime = (Format(GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085816)).Value, StringTable.StringTable.GetResourceString(1085852))) Then
            Else
                _groupLastReadTime = Format(GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085876)).Value, StringTable.StringTable.GetResourceString(1085912))

                GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
                GetPreviewBox().ScrollToCaret()
                GetPreviewBox().SelectionLength = 0

                GetPreviewBox().SelectionBackColor = Color.White
                GetPreviewBox().SelectionColor = Color.Black

                If GetPreviewBox().Text.Length = 0 Then
                    GetPreviewBox().SelectedText = _groupLastReadTime + StringTable.StringTable.GetResourceString(1085936)
                Else
                    GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1085944) + _groupLastReadTime + StringTable.StringTable.GetResourceString(1085952)

                End If

            End If

            S_MSG시간 = Format(GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1085960)).Value, StringTable.StringTable.GetResourceString(1085996))

            _currentChatText = Format(GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1086010)).Value, StringTable.StringTable.GetResourceString(1086046))

            GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
            GetPreviewBox().ScrollToCaret()
            GetPreviewBox().SelectionLength = 0

            If GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1086096)).Value.ToString = GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1086132)).Value.ToString Then
                GetPreviewBox().SelectionBackColor = Color.FromArgb(192, 255, 255)
                GetPreviewBox().SelectionColor = Color.Black
            Else
                GetPreviewBox().SelectionBackColor = Color.FromArgb(255, 224, 192)
                GetPreviewBox().SelectionColor = Color.Black
            End If

            GetPreviewBox().SelectedText = GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1086172)).Value.ToString + StringTable.StringTable.GetResourceString(1086208)

            GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
            GetPreviewBox().ScrollToCaret()
            GetPreviewBox().SelectionLength = 0

            GetPreviewBox().SelectionBackColor = Color.White
            GetPreviewBox().SelectionColor = Color.Black

            GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1086214) + GetQueueGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(1086220)).Value.ToString + StringTable.StringTable.GetResourceString(1086240)

            GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
            GetPreviewBox().SelectionLength = 0
            GetPreviewBox().SelectionBackColor = Color.LightGray

            GetPreviewBox().SelectedText = StringTable.StringTable.GetResourceString(1086246) + S_MSG시간 + StringTable.StringTable.GetResourceString(1086252)
        Next
        GetPreviewBox().SelectionStart = GetPreviewBox().Text.Length
        GetPreviewBox().ScrollToCaret()

        _filterText = DataAccess2.ServerRegistry.Database.GetSqlDateTime2()

        Str_SQL = StringTable.StringTable.GetResourceString(1086264)
        Str_SQL += StringTable.StringTable.GetResourceString(1086316)
        Str_SQL += StringTable.StringTable.GetResourceString(1086330)

        Str_SQL += StringTable.StringTable.GetResourceString(1086420) & _groupRoomId & StringTable.StringTable.GetResourceString(1086474)
        Str_SQL += StringTable.StringTable.GetResourceString(1086482) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1086538)
        Str_SQL += StringTable.StringTable.GetResourceString(1086546)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(Str_SQL) = -1 Then

        Else

        End If
        GetQueueGrid().DataSource = Nothing
        GetQueueGrid().RowCount = 0
    End Sub

    ' 보내는 문자메세지 관련
    Sub MSG_읽지않은개인메세지_최종읽은_시간확인읽지단체메세지_최종읽은_시간확인_갯수확인()

        AppGlobals.GlobalState.g_str_sql = StringTable.StringTable.GetResourceString(1086588)

        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1086664) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1086726)

        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1086734) & _groupRoomId & StringTable.StringTable.GetResourceString(1086782)

        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1086790)

        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1086838)

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.g_str_sql, _groupAdapter, _groupMessages) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1086908))
        Else

            GetQueueGrid().DataSource = _groupMessages
            _groupRowCount = GetQueueGrid().RowCount
        End If


    End Sub

    ' 보내는 문자메세지 관련
    Sub MSG_읽지않은개인메세지_최종읽은_시간확인()
        AppGlobals.GlobalState.g_str_sql = StringTable.StringTable.GetResourceString(1086946)
        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1087026) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1087088)
        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1087096)
        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1087146) & _groupRoomId & StringTable.StringTable.GetResourceString(1087198)
        AppGlobals.GlobalState.g_str_sql += StringTable.StringTable.GetResourceString(1087206)

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.g_str_sql, _groupAdapter2, _groupTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(1087276))

        Else
            GetContactGrid().DataSource = _groupTable
            _chatRoomId = GetContactGrid().RowCount

        End If
    End Sub

    ' 보내는 문자메세지 관련
    Sub MSG_Room_읽어오기_개인(S_기사ID As String)
        Dim Str_SQL As String = ""

        On Error Resume Next

        Long_MasterRoom = 0
        Str_SQL = StringTable.StringTable.GetResourceString(1087314)
        Str_SQL += StringTable.StringTable.GetResourceString(1087356)
        Str_SQL += StringTable.StringTable.GetResourceString(1087410) + AppGlobals.GlobalState.g_S_기사ID + StringTable.StringTable.GetResourceString(1087472) + S_기사ID.Replace("'", "''") + StringTable.StringTable.GetResourceString(1087482)

        Long_MasterRoom = Long.Parse(StringTable.StringTable.GetResourceString(1087490) + DataAccess2.ServerRegistry.Database.GetOneValue(Str_SQL))

        If Long_MasterRoom = 0 Then

            Str_SQL = StringTable.StringTable.GetResourceString(1087496)
            Str_SQL += StringTable.StringTable.GetResourceString(1087568)
            Str_SQL += StringTable.StringTable.GetResourceString(1087626) + AppGlobals.GlobalState.g_S_기사ID + StringTable.StringTable.GetResourceString(1087640) + S_기사ID.Replace("'", "''") + StringTable.StringTable.GetResourceString(1087650)

            If Not (DataAccess2.ServerRegistry.Database.ExecuteSQL(Str_SQL) = -1) Then
                Long_MasterRoom = 0
                Str_SQL = StringTable.StringTable.GetResourceString(1087662)
                Str_SQL += StringTable.StringTable.GetResourceString(1087704)
                Str_SQL += StringTable.StringTable.GetResourceString(1087758) + AppGlobals.GlobalState.g_S_기사ID + StringTable.StringTable.GetResourceString(1087820) + S_기사ID.Replace("'", "''") + StringTable.StringTable.GetResourceString(1087830)
                Long_MasterRoom = Long.Parse(StringTable.StringTable.GetResourceString(1087838) + DataAccess2.ServerRegistry.Database.GetOneValue(Str_SQL))
            Else
                MsgBox(StringTable.StringTable.GetResourceString(1087844) + AppGlobals.GlobalState.g_S_기사ID + StringTable.StringTable.GetResourceString(1087916) + S_기사ID + StringTable.StringTable.GetResourceString(1087926), MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    ' 보내는 문자메세지 관련
    Sub MSG_Room_읽어오기_단체()
        Dim Str_SQL As String = ""
        On Error Resume Next

        _groupRoomId = 0
        Str_SQL = StringTable.StringTable.GetResourceString(1087934)

        Str_SQL += StringTable.StringTable.GetResourceString(1087976)

        Str_SQL += StringTable.StringTable.GetResourceString(1088030) + AppGlobals.GlobalState.g_S_기사ID + StringTable.StringTable.GetResourceString(1088092)
        _groupRoomId = Long.Parse(StringTable.StringTable.GetResourceString(1088102) + DataAccess2.ServerRegistry.Database.GetOneValue(Str_SQL))

    End Sub
End Class
End Namespace

' Members that the code of frm_1_메세지전송_240924 uses under other names. InitializeComponent
' (DealerManagement/main.Designer.vb) creates the controls below under these names; the code reaches
' them through the Get accessors; the wiring at the end hooks the handlers its files hold to the
' controls and events they serve.
Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924

    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents AutoScrollCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents HistoryTab As System.Windows.Forms.TabPage
    Friend WithEvents ContactGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents ChatTab As System.Windows.Forms.TabPage
    Friend WithEvents GroupOpenFolderButton As System.Windows.Forms.Button
    Friend WithEvents ChatQueryButton As System.Windows.Forms.Button
    Friend WithEvents ForwardColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AttachmentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SettingsTab As System.Windows.Forms.TabPage
    Friend WithEvents DriverMessageButton As System.Windows.Forms.Button
    Friend WithEvents SendButton3 As System.Windows.Forms.Button
    Friend WithEvents CountLabel2 As System.Windows.Forms.Label
    Friend WithEvents LogGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents ContactGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents MessageGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolPanel As System.Windows.Forms.Panel
    Friend WithEvents RecipientGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents TemplateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFolderButton As System.Windows.Forms.Button
    Friend WithEvents MessageSendButton As System.Windows.Forms.Button
    Friend WithEvents MessageInput As System.Windows.Forms.RichTextBox
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents PreviewBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ContactsTab As System.Windows.Forms.TabPage
    Friend WithEvents CountLabel3 As System.Windows.Forms.Label
    Friend WithEvents MessageGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents RetryTimer As System.Windows.Forms.Timer
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel3 As System.Windows.Forms.Label

    Private Function GetPreviewBox() As RichTextBox
        Return PreviewBox
    End Function

    Private Function GetTemplateGrid() As DataGridView
        Return TemplateGrid
    End Function

    Private Function GetRecipientGrid() As DataGridView
        Return RecipientGrid
    End Function

    Private Function GetQueueGrid() As DataGridView
        Return QueueGrid
    End Function

    Private Function GetContactGrid() As DataGridView
        Return ContactGrid
    End Function

    Private Function GetMessageInput() As RichTextBox
        Return MessageInput
    End Function

    Private Function GetHistoryGrid() As DataGridView
        Return HistoryGrid
    End Function

    Private Function GetMainTabs() As TabControl
        Return MainTabs
    End Function

    Private Function GetCountLabel() As Label
        Return CountLabel
    End Function

    Private Function GetNotifyCheckBox() As CheckBox
        Return NotifyCheckBox
    End Function

    Private Function GetAutoScrollCheckBox() As CheckBox
        Return AutoScrollCheckBox
    End Function

    Private Function GetRetryTimer() As Timer
        Return RetryTimer
    End Function

    ' The message list of the message tab: its rows carry comment, file_id and file_org_name.
    Private Function GetMessageListGrid() As DataGridView
        Return MessageGrid
    End Function

    ' The grid in the store tab's panel that the tab change moves between the store and driver tabs.
    Private ReadOnly Property LookupGrid As DataGridView
        Get
            Return ContactGrid3
        End Get
    End Property

    ' The heading over the tabs names the list that the current tab sends to.
    Private ReadOnly Property lbl_보내기조건 As Label
        Get
            Return StatusLabel2
        End Get
    End Property

    ' The main form and the tray notice start this one-shot timer: its tick (OnPollTick) reads the
    ' pushed messages and opens the form when a chat call is over.
    Public Function GetSendTimer() As Timer
        Return RetryTimer
    End Function

    Public ReadOnly Property timerSend As Timer
        Get
            Return RetryTimer
        End Get
    End Property

    Public Function GetSmsTimer() As Timer
        Return PollTimer
    End Function

    ' Shows the message of the list's current row in the preview box.
    Sub 현재라인내용보여주기()
        If GetMessageListGrid().CurrentRow Is Nothing Then Exit Sub
        GetPreviewBox().Text = GetMessageListGrid().CurrentRow.Cells.Item("comment").Value.ToString
    End Sub

    ' Records that this agency read the notice of the given room, as MSG_읽어표시하기_단체 marks the
    ' messages of the group room it shows.
    Sub 해당공지확인하기(ByVal grcou_id As Long)
        Dim conn As New SqlClient.SqlConnection()
        If Not DataAccess2.ServerRegistry.Server01.Connect(conn) Then Exit Sub
        Try
            Using cmd As New SqlClient.SqlCommand("UPDATE ITC_postMessage SET receive_confirm = 1, receive_confirm_datetime = GETDATE() WHERE room_cou_id = @room AND COMPANY_CODE = @company", conn)
                cmd.Parameters.AddWithValue("@room", grcou_id)
                cmd.Parameters.AddWithValue("@company", If(AppGlobals.GlobalState.DatabaseName, ""))
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            conn.Close()
        End Try
    End Sub

    ' Reads the stores and drivers that the tabs list (the two filter boxes narrow the stores), when the
    ' form opens and when the reread button at the bottom is pressed.
    Private Sub OnRereadClick(sender As Object, e As EventArgs)
        상점읽어오기()
        기사읽어오기()
    End Sub

    ' Hooks the handlers that nothing wired to the controls and events they serve.
    Private Sub WireHandlers()
        AddHandler Me.Load, AddressOf OnRereadClick
        AddHandler ReloadButton.Click, AddressOf OnRereadClick
        AddHandler RefreshTimer.Tick, AddressOf OnRefreshTick
        AddHandler RetryTimer.Tick, AddressOf OnPollTick
        AddHandler CancelButton2.Click, AddressOf OnCloseClick
        AddHandler OpenFolderButton.Click, AddressOf OnOpenFolderClick
        AddHandler GroupOpenFolderButton.Click, AddressOf OnOpenGroupFolderClick
        AddHandler MessageSendButton.Click, AddressOf OnSendClick
        AddHandler MessageInput.KeyPress, AddressOf OnInputKeyPress
        AddHandler MessageGrid.CellMouseDown, AddressOf OnMessageCellMouseDown
        AddHandler AttachmentGrid.CellMouseDown, AddressOf OnCheckColumnMouseDown
        AddHandler PreviewBox.LinkClicked, AddressOf OnLinkClicked
        AddHandler MainTabs.SelectedIndexChanged, AddressOf OnModeSelectedIndexChanged
        AddHandler SubjectTextBox.KeyUp, AddressOf OnArticleFilterKeyUp
        AddHandler NameTextBox.KeyUp, AddressOf OnStoreFilterKeyUp
        AddHandler SearchTextBox.KeyUp, AddressOf OnMessageFilterKeyUp
        AddHandler StartDateMaskBox.MouseDown, AddressOf OnIdBoxMouseDown
        AddHandler EndDateMaskBox.MouseDown, AddressOf OnDateBoxMouseDown
        AddHandler ContactGrid3.CellMouseClick, AddressOf OnModeGridCellMouseClick
        AddHandler RecipientGrid.CellMouseClick, AddressOf 읽은_거래처_목록_기사_MouseClick
    End Sub

End Class
End Namespace

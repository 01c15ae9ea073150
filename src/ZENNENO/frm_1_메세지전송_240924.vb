' Declares a Windows Forms form whose fields hold tab pages, data grids with typed columns, rich
' text boxes, masked date boxes, buttons and three timers, plus DataTable and
' SqlClient.SqlDataAdapter pairs and scalar state fields. The constructor builds the controls
' through InitializeComponent and only then calls WireHandlers. Dispose releases the designer's
' component container before handing off to the base form. No field below the control declarations
' is assigned here except through its initializer, so every table and adapter stays Nothing until
' other code fills it.
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose runs even if disposing the component container
        ' throws, so the form's own handle and controls are still released.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is only touched on an explicit
            ' Dispose. The Nothing check covers a form whose designer created no container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after the container is cleaned up, and receives the same
            ' disposing flag.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the assembly reach these controls. WithEvents means assigning a
    ''' new object to the field moves any Handles-clause handlers from the old instance to the new
    ''' one.
    ''' </summary>
    Friend WithEvents lab메세지종류 As System.Windows.Forms.Label
    Friend WithEvents btn_다시읽기 As System.Windows.Forms.Button
    Friend WithEvents Btn_닫기 As System.Windows.Forms.Button
    Friend WithEvents chk배달대행만 As System.Windows.Forms.CheckBox
    Friend WithEvents chk심부름포함 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch these controls
    ''' without marshalling; the same holds for tim_채팅 and tim_다시읽기.
    ''' </summary>
    Friend WithEvents Tim메세지변경 As System.Windows.Forms.Timer
    ''' <summary>
    ''' One TabControl holds the TabPage fields declared below, and each page carries its own grids
    ''' and buttons.
    ''' </summary>
    Friend WithEvents Tab_기사공지_메세지_상점공지_확인 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_기사공지사항 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_기사메세지 As System.Windows.Forms.TabPage
    Friend WithEvents Dbg_채팅_선택_내용 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_채팅액셀전송 As System.Windows.Forms.Button
    Friend WithEvents Btn_MSG_개인_전송 As System.Windows.Forms.Button
    Friend WithEvents Rtxt_MSG_보낼내용 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents R_MSG_내용보기 As System.Windows.Forms.RichTextBox
    Friend WithEvents dbg개인공지 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_읽지않은개인_메세지 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg대리점단체공지 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_채팅_전송처 As System.Windows.Forms.DataGridView
    Friend WithEvents LAB_발송처 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tim_채팅 As System.Windows.Forms.Timer
    Friend WithEvents DBG_읽지않은단체_메세지 As System.Windows.Forms.DataGridView
    Friend WithEvents DB_Push들어온CHAT내용 As System.Windows.Forms.DataGridView
    Friend WithEvents P_채팅선택내용보이기_판넬 As System.Windows.Forms.Panel
    Friend WithEvents TAB_상점공지사항 As System.Windows.Forms.TabPage
    Friend WithEvents tlab_공지전달갯수_상점 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btn_엑셀전송_기사 As System.Windows.Forms.Button
    Friend WithEvents btn전체확인처리_기사 As System.Windows.Forms.Button
    Friend WithEvents btn전송하기_기사 As System.Windows.Forms.Button
    Friend WithEvents rtx공지전송_기사 As System.Windows.Forms.RichTextBox
    Friend WithEvents lab길이 As System.Windows.Forms.Label
    Friend WithEvents rtxt공지사항_기사 As System.Windows.Forms.RichTextBox
    Friend WithEvents dbg_기사읽기_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_전체선택_기사 As System.Windows.Forms.Button
    Friend WithEvents dbg_전송처_기사 As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btn전체확인처리_상점 As System.Windows.Forms.Button
    Friend WithEvents btn전송하기_상점 As System.Windows.Forms.Button
    Friend WithEvents rtx공지전송_상점 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_검색_상점 As System.Windows.Forms.Button
    Friend WithEvents msk시작일자_상점 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자_상점 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rtxt공지사항_상점 As System.Windows.Forms.RichTextBox
    Friend WithEvents dbg_상점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_전송처_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_기사읽기_M_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_기사공지 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_기사메세지 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_검색하기_상점공지 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Btn_전체선택_상점 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents P_공지내용_기사 As System.Windows.Forms.Panel
    Friend WithEvents P_공지내용_상점 As System.Windows.Forms.Panel
    Friend WithEvents dbg_기사_상점_공지내용 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Two six-column sets follow, one with the 상점_ prefix and one with M_. Each runs checkbox,
    ''' four text columns, then a second checkbox column named with 선택보관.
    ''' </summary>
    Friend WithEvents 상점_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 상점_상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점_휴대전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점_전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점_소속대리점 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점_선택보관 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents M_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents M_성명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M_휴대전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M_전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M_소속대리점 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M_선택보관 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btn_전체선텍_메세지 As System.Windows.Forms.Button
    ''' <summary>
    ''' This set mirrors the ones above but swaps in generic text column names and adds a 기사ID text
    ''' column before the trailing 선택보관 checkbox.
    ''' </summary>
    Friend WithEvents 선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기사ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 선택보관 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tlab_공지전달갯수_기사 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tim_다시읽기 As System.Windows.Forms.Timer
    Friend WithEvents dbg_기사_상점_공지내용_원본 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Ten text-only columns share the 공지_ prefix, so no cell in this set is a checkbox.
    ''' </summary>
    Friend WithEvents 공지_전송일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_보냄 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_받음 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_공지내용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_결과 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_확인일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_확인여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 공지_공지종료 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The type is written without the System.Windows.Forms prefix, so it resolves through a
    ''' namespace import to the same Button type as the fields above.
    ''' </summary>
    Friend WithEvents Btn_선택기사_메시지보기 As Button

    ''' <summary>
    ''' Each DataTable here is declared next to a SqlDataAdapter. Both start as Nothing, so code
    ''' must create the pair before calling Fill or reading rows.
    ''' </summary>
    Dim _noticeTable2 As DataTable
    Dim _noticeAdapter2 As SqlClient.SqlDataAdapter
    Dim _courierTable As DataTable
    Dim _courierAdapter As SqlClient.SqlDataAdapter
    Dim _noticeTable As DataTable
    Dim _noticeAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Class-level Dim makes this and the fields below Private to the form.
    ''' </summary>
    Dim _sortExpression As String

    Dim At_Checked_변경_유무 As Boolean = False
    ''' <summary>
    ''' Declared without As, the constant takes Integer from its literal.
    ''' </summary>
    Const _lengthLimit = 8
    ''' <summary>
    ''' A VB array bound is the highest index, not the length. With _lengthLimit = 8 the bound is 9,
    ''' giving ten Integer slots, indexes 0 through 9, all zero at start.
    ''' </summary>
    Dim _columnWidths(_lengthLimit + 1) As Integer

    ''' <summary>
    ''' Both Long values begin at zero, which any check for "not yet set" must treat as the empty
    ''' case.
    ''' </summary>
    Dim _groupRoomId As Long = 0
    Dim Br_ED_Date As Long = 0
    ''' <summary>
    ''' These strings start as "" rather than Nothing, so Length and equality checks work before any
    ''' assignment.
    ''' </summary>
    Dim SelectedRecipient As String = ""
    Dim SelectedMessageId As String = ""

    Dim _chatTable As DataTable
    Dim _chatAdapter As SqlClient.SqlDataAdapter
    Dim MessageTable As DataTable
    Dim MessageDataAdapter As SqlClient.SqlDataAdapter
    Dim _pushMessageTable As DataTable
    Dim _pushAdapter As SqlClient.SqlDataAdapter
    Dim _groupTable As DataTable
    Dim _groupAdapter2 As SqlClient.SqlDataAdapter
    Dim _groupMessages As DataTable
    Dim _groupAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Counters and IDs begin at zero and text state begins empty. _pageIndex is Integer while the
    ''' other counters are Long, so mixing them widens to Long.
    ''' </summary>
    Dim _totalCount As Long = 0
    Dim _currentChatText As String = ""
    Dim _chatRoomId As Long = 0
    Dim _groupRowCount As Long = 0
    Dim _pageIndex As Integer = 0
    Dim _groupLastReadTime As String = ""
    Dim _lastQuery As String = ""
    Dim _articleFilter As String = ""
    Dim _messageFilter As String = ""
    Dim _statusText As String = ""

    ''' <summary>
    ''' This flag and the three mode flags all begin False. Any state read before first assignment
    ''' sees the default for its type.
    ''' </summary>
    Dim At_Checked_공지사항_변경_유무 As Boolean = False
    Dim _isStoreMode As Boolean = False
    Dim _isPersonalMode As Boolean = False
    Dim _allChecked As Boolean = False

    ''' <summary>
    ''' _retryCount and _auxCounter are Integer, while _lastPollTicks is Long, wide enough for tick
    ''' counts.
    ''' </summary>
    Dim _retryCount As Integer = 0
    Dim _lastPollTicks As Long = 0
    Dim _auxCounter As Integer = 0
    ''' <summary>
    ''' This pair of strings both start empty, so comparing them before either is assigned yields
    ''' equality ("" = "" is True).
    ''' </summary>
    Dim CheckedRowKeys As String = ""
    Dim LastCheckedRowKeys As String = ""

    ''' <summary>
    ''' InitializeComponent runs first, so every control field above is assigned by the time
    ''' WireHandlers runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        WireHandlers()
    End Sub
End Class
End Namespace

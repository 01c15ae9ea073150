' Members that the code of frm_5_상점_거리요금제설정2020 uses under other names. Its InitializeComponent
' creates the controls its Get accessors return; the names its code reads and its view does not hold
' stand here as plain controls of the kind the code uses, and the SQL fragments no file holds as
' empty text.
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020

    Private ReadOnly WebBrowserControl_신통합 As New WebBrowser
    Private ReadOnly WebBrowserControl_전체 As New WebBrowser
    Private ReadOnly wb2_5_distance_use_pri_plan_20160629 As New WebBrowser
    Private ReadOnly Timer_설정저장 As New Timer
    Private ReadOnly TabPage3_SearchWeb As New Timer
    Private ReadOnly dgv_정산예외_지역선택 As New DataGridView
    Private ReadOnly DongGrid As DataGridView = NewGrid("배달가능/지역", "선택")
    Private ReadOnly SectionFeeGrid As New DataGridView
    Private ReadOnly C100_구간별요금제SSPL As New DataGridView
    Private ReadOnly DongRateGrid As New DataGridView
    Private ReadOnly dgv_BackJang_List_Exception As New DataGridView
    Private ReadOnly dgv_SangPooList_Bungi As New DataGridView
    Private ReadOnly dgv_DanGol_Region As New DataGridView
    Private ReadOnly dgv_SangPoList_DetailRegion As New DataGridView
    Private ReadOnly dgv As New DataGridView
    ' 기본내용읽기 empties the copy to no rows, so it keeps no new-row line.
    Private ReadOnly dgvCopy As New DataGridView With {.AllowUserToAddRows = False}
    Private ReadOnly tab_상점_배달가능동_List As New DataGridView
    Private ReadOnly BBB_distance_DataGridView1 As New DataGridView
    Private ReadOnly DataGridView_show_for_used_reageon_20160911 As New DataGridView
    Private ReadOnly tpSidoName_Region As New TextBox
    Private ReadOnly tpGuGunName_Region As New TextBox
    Private ReadOnly tpDongName_Region As New TextBox
    Private ReadOnly txt_DongDiv As New TextBox
    Private ReadOnly col_m_상점코드 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_거리 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_상점_배달가능동 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_배달가능동_ID As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_상점_배달가능동_거리 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_상점_배달가능동_순번 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_상점명 As New DataGridViewTextBoxColumn
    Private ReadOnly col_m_완료 As New DataGridViewTextBoxColumn

    ' The distance-fee grid is the view's distance, fee, range and name grid that no other code names.
    Private ReadOnly Property dgv_거리요금설정 As DataGridView
        Get
            Return srviewS_Cust_Distance
        End Get
    End Property

    ' A plain grid with the columns the code reads by name.
    Private Shared Function NewGrid(ParamArray columnNames() As String) As DataGridView
        Dim grid As New DataGridView
        For Each columnName As String In columnNames
            grid.Columns.Add(columnName, columnName)
        Next
        Return grid
    End Function

    ' RateGrid and SearchBox hold no WithEvents (their getters' names are taken by other members), so
    ' their handlers are added here once the view exists, as WithEvents would add them (New calls it).
    Private Sub WireViewHandlers()
        AddHandler RateGrid.CellMouseDown, AddressOf OnGridCellMouseDown
        AddHandler RateGrid.CellMouseDown, AddressOf OnGridCellMouseDownStartTimer
        AddHandler RateGrid.SelectionChanged, AddressOf HighlightSelectedRows
        AddHandler SearchBox.KeyUp, AddressOf SearchKeyUp
    End Sub

    Private Const 추가추출할값_요금제기준설정 As String = ""
    Private Const 추가출력정의 As String = ""
    Private Const 추가읽을값구분 As String = ""

    Private NotInheritable Class m_const
        Public Const strSql01 As String = ""
        Public Const strSql02 As String = ""
    End Class

    Private ReadOnly _mapBrowserView As New WebBrowser

    Private Function GetMapBrowser() As WebBrowser
        Return _mapBrowserView
    End Function

    Private Function GetPreviewBrowser() As System.Windows.Forms.WebBrowser
        Return PreviewBrowser
    End Function

    Private Function GetSaveButton() As System.Windows.Forms.Button
        Return SaveButton
    End Function

    Private Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function

    Private Function GetApplyButton() As System.Windows.Forms.Button
        Return ApplyButton
    End Function

    Private Function GetAmountRadio() As System.Windows.Forms.RadioButton
        Return AmountRadio
    End Function

    Private Function GetRateGrid() As System.Windows.Forms.DataGridView
        Return RateGrid
    End Function

    Private Function get_SearchBox() As TextBox
        Return SearchBox
    End Function

    ' The hidden copy of the store list that the search filters into RateGrid.
    Private Function get_RateGrid() As DataGridView
        Return srviewS_Cust_Fuel_dw
    End Function

    Private Function GetRefreshTimer() As System.Windows.Forms.Timer
        Return RefreshTimer
    End Function

End Class
End Namespace

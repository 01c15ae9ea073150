' Loads the dealer list into a grid, reads that grid back as text, and checks remaining calls to
' decide whether to show the latest urgent notice. The call-check method clears the shared notice
' fields before the notice reader refills them. Because of that reset, a read that returns no rows
' leaves no earlier notice behind. Both queries are built from StringTable pieces joined around
' one global value. The list method walks the same grid that the dealer loader binds.
Imports AppGlobals
Imports DataAccess2
Imports App.DataAccess
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


#Region "선언된 변수들"


    ''' <summary>
    ''' Filled by the dealer query and bound to the grid through _bindingSource.
    ''' </summary>
    Dim _dealerTable2 As DataTable

    ''' <summary>
    ''' Handed to Server14.GetDatatable together with _dealerTable2 when the dealer list is loaded.
    ''' </summary>
    Dim _dealerAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Notice delivery kind: zeroed before each urgent-notice read and then set from the last row
    ''' read.
    ''' </summary>
    Dim i_공지_전달_종류 As Integer

#End Region

#Region "대리점을 읽어 그리드에 저장하기 20250126"


    ''' <summary>
    ''' 대리점을 읽어 그리드에 저장하기 20250126
    ''' </summary>
    ''' <remarks></remarks>
    Sub 대리점읽어_그리드에_저장하기_2025()

        GetDealerReadGrid().VirtualMode = True

        Dim s_sql As String = ""

        s_sql = StringTable.StringTable.GetResourceString(806318)
        s_sql += StringTable.StringTable.GetResourceString(806372)
        s_sql += StringTable.StringTable.GetResourceString(806442)
        s_sql += StringTable.StringTable.GetResourceString(806490)
        ' ReportBuilder.ItemName is spliced between two StringTable pieces in the middle of the
        ' query.
        s_sql += StringTable.StringTable.GetResourceString(806540) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(806574)
        s_sql += StringTable.StringTable.GetResourceString(806666)
        s_sql += StringTable.StringTable.GetResourceString(806706)

        Call DBconnection_대리점()

        ' Both outcomes fall through to the binding below, so a failed load still binds whatever
        ' _dealerTable2 holds.
        If ServerRegistry.Server14.GetDatatable(s_sql, _dealerAdapter, _dealerTable2) Then


        Else


        End If

        _bindingSource.DataSource = _dealerTable2

        ' Clearing Filter shows every loaded row and drops any earlier filter left on the shared
        ' binding source.
        _bindingSource.Filter = ""

        GetDealerReadGrid().DataSource = _bindingSource

    End Sub


#End Region


#Region "읽은 대리점 리스트를 문자열 LIST로 반환하기 20250205"

    ''' <summary>
    ''' 읽은 대리점 리스트를 문자열 LIST로 반환하기 20250205
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function 읽은대리점리스트_반환() As List(Of String)

        Dim o_대리점_리스트 As New List(Of String)

        If IsNothing(GetDealerReadGrid()) OrElse GetDealerReadGrid().RowCount = 0 Then

            Return o_대리점_리스트

        End If

        ' Only cell 0 of each row is read; Nothing, DBNull and blank-after-trim values are
        ' skipped, so the cells "12 ", "" and DBNull yield just "12".
        For i_rows As Integer = 0 To GetDealerReadGrid().RowCount - 1

            Dim o As Object = GetDealerReadGrid().Rows(i_rows).Cells(0).Value

            If IsNothing(o) = False AndAlso IsDBNull(o) = False Then

                Dim s_호점번호_20250205 As String = o.ToString.Trim

                If s_호점번호_20250205 <> "" Then

                    o_대리점_리스트.Add(s_호점번호_20250205)

                End If

            End If


        Next


        Return o_대리점_리스트

    End Function


#End Region

#Region "상점 잔여콜 확인하기"

    ''' <summary>
    ''' 잔여콜 확인하기
    ''' </summary>
    ''' <remarks></remarks>
    Sub 상점_배달원_잔여콜확인하기(s상점배달원유형 As String)


        상점잔여콜확인표시하기2017(s상점배달원유형)

        ' Notice handling runs only while the remaining call count is positive; zero or less just
        ' hides NoteLabel3.
        If GlobalState.RemainingCallCount > 0 Then

            If _alertEnabled Then
                frm_1_메세지전송_240924.GetSendTimer().Start()
            End If


            공지전달갯수_표시하기_TRUE_20170206()


            ' Clearing these fields first means a query with no rows leaves _noticeId at 0, which
            ' the check below treats as no notice.
            _noticeTitle = ""

            i_공지_전달_종류 = 0

            _noticeId = 0

            _noticeContent = ""

            _noticeLink = ""

            긴급_공지읽어오기_20250411_관리자공지()

            ' With no notice the display block below is skipped, but the highlight image update and
            ' the pending auto-send timer at the end of this method still run.
            If _noticeId <> 0 AndAlso _noticeTitle.Trim <> "" Then

            ThirdPanel().Visible = True

            FifteenthLabel().Text = _noticeContent

            MainRichTextBox().Text = _noticeTitle

            If _noticeLink.Trim <> "" Then

                ' The URL notice form opens only when the lower-cased link contains the
                ' StringTable marker; any other link is ignored.
                If _noticeLink.ToLower.IndexOf(StringTable.StringTable.GetResourceString(806740)) >= 0 Then

                    GlobalState.NoticeUrl = _noticeLink

                    GlobalState.NoticeText = _noticeTitle

                    FRM_0_Url공지전달.Show()

                    FRM_0_Url공지전달.Activate()

                End If

            End If

            End If


        Else

            NoteLabel3().Visible = False

        End If

        ' Runs in both branches, after any notice has been shown.
        ImageSwitcher.UpdateHighlightImage()

        '자동푸쉬 뱅크체크에서 자동발송을 받지 않았다면 발송
        If GlobalState.AutoSendPending Then frm_1_메세지전송_240924.GetSendTimer().Start()


    End Sub


#End Region


#Region "긴급공지 읽어오기 20250411 관리자 공지로"

    ''' <summary>
    ''' 긴급공지 읽어오기 20250411 관리자 공지로
    ''' </summary>
    ''' <remarks></remarks>
    Sub 긴급_공지읽어오기_20250411_관리자공지()

        Dim s_sql As String = ""

        Dim rs2 As SqlClient.SqlDataReader = Nothing

        Dim conn_maria As New SqlClient.SqlConnection

        s_sql = StringTable.StringTable.GetResourceString(806752)
        s_sql += StringTable.StringTable.GetResourceString(806952)
        s_sql += StringTable.StringTable.GetResourceString(806988)
        s_sql += StringTable.StringTable.GetResourceString(807008) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(807034)
        s_sql += StringTable.StringTable.GetResourceString(807078)
        s_sql += StringTable.StringTable.GetResourceString(807122)
        s_sql += StringTable.StringTable.GetResourceString(807200)

        Try

            ServerRegistry.Server01.GetReader(conn_maria, s_sql, rs2)

            ' Each row overwrites the same fields, so when several rows come back the last one
            ' read wins.
            Do While rs2.Read

                _noticeTitle = "" & rs2(StringTable.StringTable.GetResourceString(807250))

                _noticeContent = "" & rs2(StringTable.StringTable.GetResourceString(807262))

                ' The column text is converted implicitly to Integer; non-numeric text throws, and
                ' the Catch below closes the reader while keeping the fields already set.
                i_공지_전달_종류 = "" & rs2(StringTable.StringTable.GetResourceString(807274))

                _noticeId = "" & rs2(StringTable.StringTable.GetResourceString(807286))

                ' Fix truncates toward zero the number formed from the StringTable prefix joined
                ' to the column value.
                _noticeOrder = Fix(StringTable.StringTable.GetResourceString(807294) & rs2(StringTable.StringTable.GetResourceString(807300)))

                _noticeLink = "" & rs2(StringTable.StringTable.GetResourceString(807312))

            Loop

            ServerRegistry.Server01.CloseReader(conn_maria, rs2)

        Catch ex As Exception

            ' Closing here too releases the reader and connection when the read or a conversion
            ' fails.
            ServerRegistry.Server01.CloseReader(conn_maria, rs2)

        End Try

    End Sub

#End Region

End Class

End Namespace

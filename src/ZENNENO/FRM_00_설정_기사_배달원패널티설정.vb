' Shows registered drivers in a grid, applies the options checked on the form to the selected rows
' with one SQL statement per row, then sends an MQTT notice and reloads the grid. Load and the
' button handler both call 등록기사읽기, which fills MYDS through YDS22 and binds it to dbg기사용. The
' button handler runs up to three independent blocks over the selected rows and then calls
' 기사패널티PUSH, which publishes one message per RIdx row read from RCT_STAT. The blocks share the
' global SqlQuery and the Database helper.
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlDataReader
Imports AppGlobals
Imports DataAccess2.ServerRegistry
Imports Mqtt.Bridge
Imports App.Configuration

Namespace ZENNENO
Public Class FRM_00_설정_기사_배달원패널티설정
    ''' <summary>
    ''' Holds the grid rows. It is refilled by GetDatatable on each reload and bound as the grid's
    ''' DataSource.
    ''' </summary>
    Dim MYDS As DataTable
    Dim YDS22 As SqlDataAdapter


    Dim RCV_CODE As Long

    Const MAXROW = 4

    Dim SEQ1 As Integer
    Dim DGS_SEQ1 As Long
    Dim DGS_SEQ2 As Long

    Dim De_STIME1 As String
    Dim De_ETIME1 As String
    Dim RCV_STIME1 As Long
    Dim RCV_ETIME1 As String

    Private Sub FRM_00_설정_기사_배달원패널티설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        등록기사읽기()
        Me.Text = DatabaseName & "-" & "기사 패널티 설정"

    End Sub


    Public Sub 등록기사읽기()
        Dim Sang As String = ""

        ' When SysAdmin is True, an OFC_CODE filter is appended, with quotes doubled so the office
        ' code stays inside the SQL literal. Otherwise Sang stays empty and no office filter is
        ' added.
        If SysAdmin = True Then
            Sang = "WHERE OFC_CODE = '" & Replace(SysOfficeCode1, "'", "''") & "' " & vbCrLf
        End If

        Dim WHER1 As String = ""
        Dim SQLSTR As String

        WHER1 = "" & DatabaseName & ""
        WHER1 = WHER1 & Sang
        SQLSTR = ""
        SQLSTR = SQLSTR & ""
        SQLSTR = SQLSTR & ""
        SQLSTR = SQLSTR & ""
        SQLSTR = SQLSTR & WHER1 & ""
        ' On failure the method leaves before rebinding, so the grid keeps showing its previous
        ' rows.
        If Database.GetDatatable(SQLSTR, YDS22, MYDS) = False Then
            MessageBox.Show("조회 에러")
            Exit Sub
        End If

        dbg기사용.DataSource = MYDS

        ' These column indexers throw if the query result lacks the named column. The button
        ' handler also reads the RCV_CODE and CUSTOMER cells.
        dbg기사용.Columns("RCV_CODE").Width = 120
        dbg기사용.Columns("RCV_NAME").Width = 120
        dbg기사용.Columns("RCV_PANALTY").Width = 50
        dbg기사용.Columns("RCV_PANALTY").Visible = False

        ' No row starts selected, and the button handler acts only on selected rows, so nothing is
        ' applied until the user picks rows.
        dbg기사용.ClearSelection()

    End Sub

    Sub 기사패널티PUSH()
        Dim T_RS As SqlConnection
        Dim RC_RS As SqlDataReader = Nothing
        Dim T_DateD As String

        T_RS = New SqlConnection
        ' Any runtime error below skips to the next statement, so one failed read or publish does
        ' not stop the method.
        On Error Resume Next
        ' 현재시간 
        T_DateD = Format(Now, "yyyyMMddHHmmss")

        SqlQuery = ""
        SqlQuery = SqlQuery & "SELECT RIdx FROM RCT_STAT " & vbCrLf
        SqlQuery = SqlQuery & "WHERE RCT_STAT.RCV_CODE = '" & Replace(DatabaseName, "'", "''") & "' " & vbCrLf

        Database.GetReader(T_RS, SqlQuery, RC_RS)
        ' A missing reader means the query failed. The connection is closed and nothing is
        ' published.
        If RC_RS Is Nothing Then
            Database.CloseReader(T_RS, RC_RS)
            MessageBox.Show("조회 에러")
            Exit Sub
        End If

        Dim RIdx As String
        Dim MQTT_TOPIC_CODE As String
        Dim NQQRY01 As String
        Dim PEMQ As Integer

        Do While RC_RS IsNot Nothing AndAlso RC_RS.Read()

            ' Str puts a leading space before a positive number, and Trim removes it before the
            ' value goes into the topic.
            RIdx = Trim(Str("" & RC_RS.Item("RIdx")))

            ' Checks the connection up to six times, sleeping one second after each failed check.
            ' The publish below runs whether or not a check succeeded.
            For PEMQ = 0 To 5
                If Is_Connection_Available() = True Then
                    Exit For
                Else
                    Threading.Thread.Sleep(1000)
                End If
            Next PEMQ

            ' For example, RIdx 17 gives topic "ASMR/17" and payload "ASMR;17;" followed by the
            ' timestamp and a closing semicolon.
            MQTT_TOPIC_CODE = "ASMR/" & RIdx
            NQQRY01 = "ASMR;" & RIdx & ";" & T_DateD & ";"
            Publish_MqttAgentNew(MQTT_TOPIC_CODE, NQQRY01)
        Loop
        Database.CloseReader(T_RS, RC_RS)
    End Sub

    Private Sub btn시간설정_Click(sender As Object, e As EventArgs) Handles btn시간설정.Click
        ' Only a Yes answer runs the three option blocks. The push and reload at the end run
        ' whatever the answer.
        If MsgBox("", MsgBoxStyle.YesNo) = vbYes Then

            '목적지 감추기 설정 ---------------------------------------------------
            If CHK목적지감추기적용.Checked = True Then
                Dim COUNT0 As Integer
                Dim T_RCV_CODE As Long
                Dim SQLW_CUSTOMER As String
                Dim TMPSQL1 As String

                '선택라인 읽기
                '================================================================
                For COUNT0 = 0 To dbg기사용.RowCount - 1
                    If dbg기사용.Rows(COUNT0).Selected = True Then
                        ' CLng throws on an empty or non-numeric cell, and this handler has no
                        ' error trap.
                        T_RCV_CODE = CLng(dbg기사용.Rows(COUNT0).Cells("RCV_CODE").Value)

                        '배달원 구분
                        '----------------------------------------------------------------
                        SQLW_CUSTOMER = dbg기사용.Rows(COUNT0).Cells("CUSTOMER").Value.ToString.Trim

                        SqlQuery = ""

                        ' And binds tighter than Or, so rows matching (기사 with 회원만) or (not 기사
                        ' with 전체) are skipped and get no statement.
                        If SQLW_CUSTOMER = "기사" And CMB목적지감추기.Text = "회원만" Or
                            SQLW_CUSTOMER <> "기사" And CMB목적지감추기.Text = "전체" Then

                        Else
                            TMPSQL1 = ""

                            If CMB목적지감추기.Text = "" Then
                                TMPSQL1 = TMPSQL1 & ""
                            ElseIf CMB목적지감추기.Text = "" Then
                                TMPSQL1 = TMPSQL1 & ""
                            End If

                            ' The code is appended as an unquoted number, since T_RCV_CODE is a
                            ' Long.
                            TMPSQL1 = TMPSQL1 & "" & T_RCV_CODE

                            SqlQuery = TMPSQL1
                            ' A return of -1 is taken as failure, so a log entry is written only
                            ' when the statement succeeded.
                            If Database.ExecuteSQL(SqlQuery) <> -1 Then
                                InsertLogEntry("", SQLW_CUSTOMER, CMB목적지감추기.Text, "", T_RCV_CODE, "")
                            Else
                            End If
                        End If
                        '================================================================

                    End If
                Next

            End If

            '콜을 종료후 다음 콜을 배차 불가 시간 설정 ---------------------------------------------------
            If CHK콜제한적용.Checked = True Then
                Dim COUNT0 As Integer
                Dim T_RCV_CODE As Long
                Dim TMPSQL1 As String

                '선택라인 읽기
                '================================================================
                For COUNT0 = 0 To dbg기사용.RowCount - 1
                    If dbg기사용.Rows(COUNT0).Selected = True Then
                        ' Like the first block, this block updates each selected row separately.
                        ' The statement it builds depends on cmb시간.Text.
                        T_RCV_CODE = CLng(dbg기사용.Rows(COUNT0).Cells("RCV_CODE").Value)

                        SqlQuery = ""
                        TMPSQL1 = ""

                        Select Case cmb시간.Text
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case Else
                                TMPSQL1 = TMPSQL1 & ""
                        End Select

                        TMPSQL1 = TMPSQL1 & "" & T_RCV_CODE

                        SqlQuery = TMPSQL1
                        If Database.ExecuteSQL(SqlQuery) <> -1 Then
                        Else
                        End If
                    End If
                Next

            End If

            '전화번호 검사 설정 ---------------------------------------------------
            If chk전화번호검사.Checked = True Then
                Dim COUNT0 As Integer
                Dim T_RCV_CODE As Long
                Dim TMPSQL1 As String

                '선택라인 읽기
                '================================================================
                For COUNT0 = 0 To dbg기사용.RowCount - 1
                    If dbg기사용.Rows(COUNT0).Selected = True Then
                        ' This block builds its statement from cmb전화번호확인.Text and runs it once per
                        ' selected row, ignoring the result.
                        T_RCV_CODE = CLng(dbg기사용.Rows(COUNT0).Cells("RCV_CODE").Value)

                        SqlQuery = ""
                        TMPSQL1 = ""

                        Select Case cmb전화번호확인.Text
                            Case ""
                                TMPSQL1 = TMPSQL1 & ""
                            Case Else
                                TMPSQL1 = TMPSQL1 & ""
                        End Select

                        TMPSQL1 = TMPSQL1 & "" & T_RCV_CODE

                        SqlQuery = TMPSQL1
                        If Database.ExecuteSQL(SqlQuery) <> -1 Then
                        Else
                        End If
                    End If
                Next

            End If

        End If


        기사패널티PUSH()
        등록기사읽기()

    End Sub

End Class
End Namespace

' Reads and assigns virtual bank accounts by building SQL as text and running it on
' ServerRegistry.Server11 after ReportBuilder.ConfigureSecondaryServer. A caller first stores
' agency, store, driver and user names with 가상계좌_start. The count routine fills the grid and a
' caller's combo box with banks that have usage rows, and it enables the 신한 button, whose click
' runs the assignment routine. Assignment takes its filters from shared Defaults and GlobalState
' fields. It writes the bank code, bank name and account number it finds back into
' Defaults.LastUpdateTicks, ServerVersion and ServerRegion. Each variable text value placed inside
' a quoted SQL literal passes through SqlText first.
Option Explicit On

Imports System.Data.SqlClient

Imports System.Drawing
Imports System.Windows.Forms
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace ZENNENO
Public Class FRM_WC_가상계좌_은행별할당

    ''' <summary>
    ''' mTable and mAdapter receive the result set from GetDatatable, and mTable then becomes the
    ''' grid's data source.
    ''' </summary>
    Dim mTable As DataTable
    Dim mAdapter As SqlDataAdapter
    ''' <summary>
    ''' These names are filled by 가상계좌_start, which also resets 가상계좌_변수 to empty on each call.
    ''' </summary>
    Dim M_상점명 As String = ""
    Dim M_대리점명 As String = ""
    Dim M_기사명 As String = ""
    Dim M_사용자명 As String = ""
    Dim M_가상계좌_변수 As String = ""
    Dim M_가상계좌_할당종류 As Integer = 0

    Private Sub FORM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    '▣▣▣ 상점에 대해서 할당할 수 있는 가상계좌 갯수 알아오기
    Public Sub 상점_가상계좌_은행별_배당갯수_읽어오기(ByRef CMB_은행별갯수 As ComboBox)
        ' Counts usage rows per bank and adds to the combo box only the banks whose count is above
        ' zero. The query right-joins the usage table onto the bank table and counts a usage
        ' column. A bank with no usage rows still comes back with count 0 and is skipped, while a
        ' bank with 3 usage rows shows 3 and is added.
        Dim DongLoop As Integer
        Dim DongMsg As String
        Dim M_갯수 As Integer
        Dim I As Integer
        Dim Msg_Temp As String
        Dim 가능은행코드변수 As String
        Dim 가능은행명변수 As String
        Dim M_할당전화번호 As String

        Call ReportBuilder.ConfigureSecondaryServer()

        DongMsg = ""
        가능은행코드변수 = ""
        M_할당전화번호 = ""

        GlobalState.SqlCmd = ""

        DongMsg = Format(Now, "MM")

        'sql문 작성
        GlobalState.SqlCmd = "SELECT AXIS.MAP_가능은행명, count(DIY.GOR_주민번호) as  R_카운트 FROM  WC_가상계좌_사용정보 as DIY "
        GlobalState.SqlCmd &= "RIGHT JOIN (select * from WC_가상계좌_할당기관별 "
        ' Every bank row with a non-null code passes this subquery, and grouping by code and name
        ' then gives one row per code and name pair.
        GlobalState.SqlCmd &= " where MAP_은행코드 in(select MAP_은행코드 from WC_가상계좌_할당기관별 Group by MAP_은행코드)) as AXIS "
        GlobalState.SqlCmd &= "on(AXIS.MAP_은행코드 = DIY.MAP_은행코드)  "
        GlobalState.SqlCmd &= "group by AXIS.MAP_은행코드, AXIS.MAP_가능은행명 "

        ' On failure only a message is shown, and the grid and combo box keep their previous
        ' contents.
        If ServerRegistry.Server11.GetDatatable(GlobalState.SqlCmd, mAdapter, mTable) = False Then
            MessageBox.Show("가상계좌 사용 명세표 읽기 실패!")
        Else
            Me.DBG_가상계좌_갯수.DataSource = mTable
            Me.DBG_가상계좌_갯수.ClearSelection()

            ' The combo box is cleared only when rows came back, so an empty result leaves the old
            ' entries in place.
            If Me.DBG_가상계좌_갯수.RowCount > 0 Then
                CMB_은행별갯수.Items.Clear()
                For DongLoop = 0 To Me.DBG_가상계좌_갯수.RowCount - 1
                    가능은행명변수 = Me.DBG_가상계좌_갯수.Rows(DongLoop).Cells("가능은행명칭").Value.ToString

                    M_갯수 = CInt(Me.DBG_가상계좌_갯수.Rows(DongLoop).Cells("R_카운트").Value)


                    Msg_Temp = ""
                    If M_갯수 > 0 Then
                        I = 0
                        If M_갯수 > 0 Then
                            I = 1
                            ' Banks with count 0 never reach this branch, so the button keeps
                            ' whatever state an earlier bank set.
                            Me.Btn_신한.Enabled = True
                            Btn_신한.BackColor = Color.FromArgb(192, 255, 192)
                        Else
                            Me.Btn_신한.Enabled = False
                            Btn_신한.BackColor = Color.FromArgb(255, 192, 192)
                        End If
                        Msg_Temp = " 총 갯수: "

                        If I = 1 Then
                            CMB_은행별갯수.Items.Add(가능은행명변수)
                        End If

                    End If
                Next DongLoop
            End If
            DBG_가상계좌_갯수.ClearSelection()

            ' Toggling Enabled and calling DoEvents processes pending window messages, so the grid
            ' is redrawn before the method returns.
            DBG_가상계좌_갯수.Enabled = False
            DBG_가상계좌_갯수.Enabled = True
            Application.DoEvents()
        End If

    End Sub

    '▣▣▣ 상점에 대해서 할당할 수 있는 가상계좌 갯수와 가능은행코드변수를 변수에 담아서 돌려준다...
    Public Sub WC_해당은행_가상계좌번호_할당하기(ByVal S_선택은행 As String)
        ' Looks for a candidate account through the store and parent-account tables. If one is
        ' found, it reads that account's details. If not, it inserts a counter row and reads by
        ' bank code. Results go to shared Defaults fields rather than a return value.
        Dim mysql As SqlConnection = New SqlConnection()
        Dim dataReader As SqlDataReader = Nothing


        ' ServerPort 1 leaves at once, before ConfigureSecondaryServer runs. ServerPort 3 filters
        ' stores by the agency name in ProxyPassword, and any other port filters by the store name
        ' in ProxyUser. Both forms limit stores to the agency code in DatabaseName, exclude bank
        ' codes 01 and 26, and match the first character of the store code to GUN_모계좌.
        Select Case Defaults.ServerPort - 1
            Case 0
                Exit Sub
            Case 2
                GlobalState.SqlCmd = "SELECT H.ACH_가상계좌번호 as R_카운트1, J.MAP_가능은행코드 as R_카운트2, J.MAP_가능은행명 as R_카운트3 "
                GlobalState.SqlCmd &= "FROM (Select SKD.GUN_모계좌, SKD.MAP_은행코드 FROM WC_모계좌_은행할당정보 as SKD RIGHT JOIN (SELECT * FROM TB_상점 Where SSD_대리점코드<> '4500149505' "
                GlobalState.SqlCmd &= " and SSD_대리점코드 = '" & SqlText(GlobalState.DatabaseName) & "' "
                GlobalState.SqlCmd &= " )as V on( substring(V.SSD_상점코드,1,1) = SKD.GUN_모계좌) "
                GlobalState.SqlCmd &= " where V.SSD_대리점명 = '" & SqlText(Defaults.ProxyPassword) & "' group by SKD.GUN_모계좌, SKD.MAP_은행코드 ) as F inner join (SELECT * FROM WC_가상계좌_할당기관별 where MAP_은행코드 <> '01' and MAP_은행코드 <> '26' ) as  J ON ( F.MAP_은행코드 = J.MAP_은행코드 ) inner join WC_가상계좌_사용정보 AS H ON(H.MAP_은행코드 = J.MAP_은행코드) "

            Case Else
                GlobalState.SqlCmd = "SELECT H.ACH_가상계좌번호 as R_카운트1, J.MAP_가능은행코드 as R_카운트2, J.MAP_가능은행명 as R_카운트3 "
                GlobalState.SqlCmd &= "FROM (Select SKD.GUN_모계좌, SKD.MAP_은행코드 FROM WC_모계좌_은행할당정보 as SKD RIGHT JOIN (SELECT * FROM TB_상점 Where SSD_대리점코드<> '4500149505' "
                GlobalState.SqlCmd &= " and SSD_대리점코드 = '" & SqlText(GlobalState.DatabaseName) & "' "
                GlobalState.SqlCmd &= " )as V on( substring(V.SSD_상점코드,1,1) = SKD.GUN_모계좌) "
                GlobalState.SqlCmd &= " where  V.SSD_상점명 = '" & SqlText(Defaults.ProxyUser) & "' group by SKD.GUN_모계좌, SKD.MAP_은행코드 ) as F inner join (SELECT * FROM WC_가상계좌_할당기관별 where MAP_은행코드 <> '01' and MAP_은행코드 <> '26' ) as  J ON ( F.MAP_은행코드 = J.MAP_은행코드 ) inner join WC_가상계좌_사용정보 AS H ON(H.MAP_은행코드 = J.MAP_은행코드) "
        End Select
        ' This is appended after either branch, so both queries sort by assignment number before
        ' the first value is taken.
        GlobalState.SqlCmd &= " ORDER BY  ACH_할당번호"

        ReportBuilder.ConfigureSecondaryServer()

        Dim M_임시변수 As String = ServerRegistry.Server11.GetOneValue(GlobalState.SqlCmd)

        ' A non-empty first value means a usable account was found, and it is read by its account
        ' number. An empty value creates a counter row instead and reads by the bank code in
        ' UpdateUrl.
        If M_임시변수 <> "" Then
            GlobalState.SqlCmd = "SELECT H.ACH_가상계좌번호 as R_카운트1, J.MAP_가능은행코드 as R_카운트2, J.MAP_가능은행명 as R_카운트3 FROM WC_가상계좌_사용정보 AS H "
            GlobalState.SqlCmd &= "inner join WC_가상계좌_할당기관별 as J ON(H.MAP_은행코드 = J.MAP_은행코드) "
            GlobalState.SqlCmd &= " WHERE  H.ACH_가상계좌번호 = '" & SqlText(M_임시변수) & "' "
            GlobalState.SqlCmd &= " ORDER BY ACH_할당번호"

            Try
                ServerRegistry.Server11.GetReader(mysql, GlobalState.SqlCmd, dataReader)
                ' If several rows match, the loop keeps the last row's values. R_카운트2 passes
                ' through Val, so a code such as "04" becomes 4 and a non-numeric code becomes 0.
                While dataReader.Read
                    Defaults.LastUpdateTicks = CLng(Val("" & dataReader("R_카운트2")))
                    Defaults.ServerVersion = CStr(dataReader("R_카운트3"))
                    Defaults.ServerRegion = CStr(dataReader("R_카운트1"))
                End While
                ServerRegistry.Server01.CloseReader(mysql, dataReader)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(mysql, dataReader)
                RecordLoader.InsertLogEntry("[L0022]", " ", GlobalState.DatabaseName, "", 0, "")
                Exit Sub
            End Try
            MsgBox("가상계좌 은행변수: " & GlobalState.DatabaseName & " : " & Defaults.ProxyPassword & ": " & Defaults.ProxyUser & ": " & Defaults.ServerPort & ": " & Defaults.ServerVersion & ": " & Defaults.LastUpdateTicks, MsgBoxStyle.Critical)
        Else


            GlobalState.SqlCmd = ""
            ' The new counter row starts at 0, takes its bank code from UpdateUrl and has an empty
            ' assigner name. An insert failure is only reported, and the read below still runs.
            GlobalState.SqlCmd = "INSERT INTO WC_가상계좌_할당개수 "
            GlobalState.SqlCmd &= "(ACH_할당개수, MAP_거래사업자상호, GOR_주민번호, GOR_지사, MAP_은행코드, ACH_할당자명) "
            GlobalState.SqlCmd &= "VALUES('0', "
            GlobalState.SqlCmd &= "'" & SqlText(Defaults.ProxyPassword) & "', "
            GlobalState.SqlCmd &= "'" & SqlText(GlobalState.MyDongNumb) & "', "
            GlobalState.SqlCmd &= "'" & SqlText(GlobalState.DatabaseName) & "', "
            GlobalState.SqlCmd &= "'" & SqlText(Defaults.UpdateUrl) & "', "
            GlobalState.SqlCmd &= "'' "
            GlobalState.SqlCmd &= ")"

            If ServerRegistry.Server11.ExecuteSQL(GlobalState.SqlCmd) <> -1 Then
            Else
                MsgBox("가상계좌 변수 읽기 실패 - 갯수: ", MsgBoxStyle.Critical)
            End If

            GlobalState.SqlCmd = "SELECT ACH_가상계좌번호 as R_카운트1, SKD.MAP_은행코드 as R_카운트2, SKD.MAP_가능은행명 as R_카운트3 FROM WC_가상계좌_사용정보 as AXIS "
            GlobalState.SqlCmd &= "inner join WC_가상계좌_할당기관별 as SKD ON (AXIS.MAP_은행코드 = SKD.MAP_은행코드) "
            GlobalState.SqlCmd &= "WHERE SKD.MAP_은행코드 = '" & SqlText(Defaults.UpdateUrl) & "' "
            GlobalState.SqlCmd &= "ORDER BY ACH_할당번호"

            ' This reset means an empty result below leaves 0, so no code from an earlier call can
            ' trigger the update.
            Defaults.LastUpdateTicks = 0

            Try
                ServerRegistry.Server11.GetReader(mysql, GlobalState.SqlCmd, dataReader)
                While dataReader.Read
                    Defaults.LastUpdateTicks = CLng(Val("" & dataReader("R_카운트2")))
                    Defaults.ServerVersion = CStr(dataReader("R_카운트3"))
                    Defaults.ServerRegion = CStr(dataReader("R_카운트1"))
                End While
                ServerRegistry.Server01.CloseReader(mysql, dataReader)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(mysql, dataReader)
                RecordLoader.InsertLogEntry("[L0022]", " ", GlobalState.DatabaseName, "", 0, "")
                Exit Sub
            End Try

            ' The counter rises only if the last row read carried a positive numeric bank code.
            ' When no row is read, LastUpdateTicks stays 0.
            If Defaults.LastUpdateTicks > 0 Then
                GlobalState.SqlCmd = ""
                GlobalState.SqlCmd = "update WC_가상계좌_할당개수 "
                GlobalState.SqlCmd &= "set ACH_할당개수 = ACH_할당개수 + 1 "
                GlobalState.SqlCmd &= "WHERE GOR_주민번호 = '" & SqlText(GlobalState.MyDongNumb) & "' "
                GlobalState.SqlCmd &= "and GOR_지사 = '" & SqlText(GlobalState.DatabaseName) & "' "
                ' ServerPort 2 and 3 narrow the update to rows with the agency name in
                ' ProxyPassword and an empty assigner name and business number. Other ports update
                ' every row for this number, branch and bank code.
                Select Case Defaults.ServerPort
                    Case 2
                        GlobalState.SqlCmd &= "and MAP_거래사업자상호 = '" & SqlText(Defaults.ProxyPassword) & "' "
                        GlobalState.SqlCmd &= "and ACH_할당자명 = '' "
                        GlobalState.SqlCmd &= "and MAP_거래사업자번호 = '' "
                    Case 3
                        GlobalState.SqlCmd &= "and MAP_거래사업자상호 = '" & SqlText(Defaults.ProxyPassword) & "' "
                        GlobalState.SqlCmd &= "and ACH_할당자명 = '' "
                        GlobalState.SqlCmd &= "and MAP_거래사업자번호 = '' "
                End Select
                ' The bank code is appended unquoted as a number, so a code read as "04" becomes
                ' the condition MAP_은행코드 = 4.
                GlobalState.SqlCmd &= "and MAP_은행코드 = " & Defaults.LastUpdateTicks

                If ServerRegistry.Server11.ExecuteSQL(GlobalState.SqlCmd) <> -1 Then
                Else
                    MessageBox.Show("가상계좌 변수 업데이트 실패 - 갯수: " & Defaults.LastUpdateTicks)
                End If
            End If
        End If
    End Sub

    Public Sub WC가상계좌연결테이블_할당취소하기(ByVal S_계좌번호 As String, ByVal s_대리점명 As String, ByVal s_상점명 As String, ByVal s_기사명 As String, ByVal s_가상계좌사용자종류 As String)
        ' Deletes link-table rows for one account number and agency name. Kind "상점" adds a
        ' store-name match and "기사" adds a driver-name match. Any other kind deletes every row for
        ' that account and agency.
        Dim Msg As String


        Call ReportBuilder.ConfigureSecondaryServer()

        Msg = ""
        Dim M_날짜 As String = ""
        Dim M_시간 As String = ""

        GlobalState.SqlCmd = ""
        GlobalState.SqlCmd = "DELETE FROM WC가상계좌_연결테이블 "
        GlobalState.SqlCmd &= "WHERE ACH_계좌번호 = '" & SqlText(S_계좌번호) & "' "

        If s_가상계좌사용자종류 = "상점" Then
            GlobalState.SqlCmd &= "and MAP_상점명 = '" & SqlText(s_상점명) & "' "
        ElseIf s_가상계좌사용자종류 = "기사" Then
            GlobalState.SqlCmd &= "and MAP_기사명 = '" & SqlText(s_기사명) & "' "
        End If

        GlobalState.SqlCmd &= "and MAP_대리점명 = '" & SqlText(s_대리점명) & "' "


        ' A failed delete is reported.
        If ServerRegistry.Server11.ExecuteSQL(GlobalState.SqlCmd) <> -1 Then
            Exit Sub
        Else
            MsgBox("WC가상계좌_연결테이블 할당취소에서 오류 발생!!", MsgBoxStyle.Critical)
        End If

    End Sub

    '▣▣▣ 상점으로 폼을 초기화 시키는 부분.....
    Public Sub 가상계좌_start(ByVal S_대리점명 As String, ByVal S_상점명 As String, ByVal S_기사명 As String, ByVal S_사용자명 As String, ByVal I_할당종류 As Integer)
        ' This only stores the caller's values, and nothing is loaded until the count or
        ' assignment routines run.
        Me.M_대리점명 = S_대리점명
        Me.M_상점명 = S_상점명
        Me.M_가상계좌_변수 = ""
        Me.M_사용자명 = S_사용자명
        Me.M_기사명 = S_기사명
        Me.M_가상계좌_할당종류 = I_할당종류
    End Sub

    Private Sub Btn_신한_Click(sender As Object, e As EventArgs) Handles Btn_신한.Click
        Dim 선택은행 As String
        선택은행 = sender.Text
        WC_해당은행_가상계좌번호_할당하기(선택은행)
    End Sub

    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubles single quotes so a value such as a'b becomes a''b and stays inside its quoted
        ' SQL literal.
        Return Replace(value, "'", "''")
    End Function
End Class
End Namespace

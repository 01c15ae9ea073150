' A form for assigning two icons, a progress icon and a waiting icon, to each row of a dealer's
' icon settings. On load it first fills IconImageList and three item lists from the resources C11
' to C50. It then reads the dealer's rows from mom.아이콘관리 into SourceGrid, copies the trimmed names
' into ImageGrid, and turns each "Cxx.ico" name into an image by looking up the "Cxx" key.
' Clicking an icon cell stores it in MapCell and opens IconDropDown under it. A choice from the
' dropdown writes both the image and its file name back to that row. Saving deletes the dealer's
' rows, inserts one row per grid row, and closes the form.
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Drawing.Drawing2D
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class FRM_0_0_2_아이콘등록
    ''' <summary>
    ''' Display names such as "C12.ico", added in step with the three lists, so its Count bounds the
    ''' indexes the DrawItem handlers will paint.
    ''' </summary>
    Private arrIcons As New List(Of String)
    ''' <summary>
    ''' The icon cell last clicked in ImageGrid; a dropdown choice is written into it, and it stays
    ''' set after the dropdown hides.
    ''' </summary>
    Dim MapCell As DataGridViewCell
    ''' <summary>
    ''' Dealer name used for the label and as the exact 대리점명 filter in both the read and the delete
    ''' on save.
    ''' </summary>
    Dim 선택된대리점및위치 As String = ""

    ''' <summary>
    ''' Location copied from GlobalState.위치; while it is empty, no rows are read.
    ''' </summary>
    Dim 기본위치 As String = ""

    ''' <summary>
    ''' Icons are loaded before the data is read so that the image keys already exist when the grid
    ''' names are turned into images.
    ''' </summary>
    Private Sub FRM_0_0_2_아이콘등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.선택된대리점및위치 = GlobalState.DatabaseName '--------------전역변수로 처리함

        DealerNameLabel.Text = Me.선택된대리점및위치

        해당대리점_내용기록하기()


        대리점_자료읽기()
    End Sub


    ''' <summary>
    ''' Overwrites the shared GlobalState connection values on every call: ServerName becomes host
    ''' plus ",512" and DB_Name becomes host plus ",1433\TALMETRA_2009". The port is 1433, or 5606
    ''' when C:\DOOR_service.txt exists. These values are then passed to SetServer. It runs before
    ''' the read and before the save.
    ''' </summary>
    Sub DBconnection_아이콘대리점()
        GlobalState.SqlPort = 1433
        GlobalState.ServerName = ""
        GlobalState.ServerName = ServerLauncher.ServerSetup.DatabaseHost() & "," & "512"

        GlobalState.DB_Name = ServerLauncher.ServerSetup.DatabaseHost() & "," & "1433" & "\TALMETRA_2009"
        If System.IO.File.Exists("C:\DOOR_service.txt") = True Then
            GlobalState.SqlPort = 5606
        End If

        ServerRegistry.DatabaseClient.SetServer(GlobalState.ServerName, GlobalState.DB_Name, GlobalState.SQLAaccount, GlobalState.SQLApass, GlobalState.SqlPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub


    Dim DT_아이콘_대리점 As DataTable
    Dim DA_아이콘_대리점 As SqlDataAdapter

    ''' <summary>
    ''' 기본위치 must be set here first, because the read exits at once when it is empty.
    ''' </summary>
    Public Sub 대리점_자료읽기()
        Me.기본위치 = GlobalState.위치
        아이콘_설정대리점_읽어오기()
    End Sub

    ''' <summary>
    ''' Reads the rows matching both location and dealer name, doubling single quotes so that O'Neil
    ''' is sent as O''Neil. It then mirrors SourceGrid into ImageGrid and resolves the icons.
    ''' </summary>
    Public Sub 아이콘_설정대리점_읽어오기()
        If String.IsNullOrEmpty(Me.기본위치) Then Exit Sub

        Try
            DBconnection_아이콘대리점()

            Dim sb As New StringBuilder
            Dim Str As String
            sb.AppendLine("SELECT *   ")
            sb.AppendLine("FROM mom.아이콘관리 ")
            ' 대리점명 is matched exactly.
            sb.AppendLine("WHERE 대리점위치='" & Replace(Me.기본위치, "'", "''") & "' ")

            '대리점 친구 만 처리 할수 있게 한다...
            '아래부분이 핵심임
            sb.AppendLine("and 대리점명 = '" & Replace(Me.선택된대리점및위치, "'", "''") & "' ")

            Str = sb.ToString

            ' A False result is reported and ends the read, leaving SourceGrid bound to whatever
            ' it had before.
            If ServerRegistry.DatabaseClient.GetDatatable(sb.ToString, DA_아이콘_대리점, DT_아이콘_대리점) = False Then
                MsgBox("아이콘_설정대리점_읽어오기 중 Error 발생" & vbCrLf & "연결상태를 점검후 다시 시도 하시기 바랍니다.", vbCritical)
                Exit Sub
            End If

            SourceGrid.DataSource = DT_아이콘_대리점
        Catch ex As Exception
            ' After an exception the code still falls through to the row check below, so rows
            ' already shown in SourceGrid are copied again.
            MsgBox("환경설정 읽어오기 과정에 문제가 발생 했습니다." & vbCrLf & ex.Message, vbCritical)
        End Try

        ' With no rows, ImageGrid keeps its previous contents and no icons are re-resolved.
        If SourceGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If


        ' ImageGrid gets exactly as many rows as SourceGrid, and row i takes row i's trimmed
        ' names. The source columns 진행아이콘 and 대기아이콘 hold file names, which go into the ...이름
        ' columns.
        ImageGrid.RowCount = SourceGrid.RowCount
        For nextCount As Integer = 0 To (ImageGrid.RowCount - 1)
            ImageGrid.Rows(nextCount).Cells("대리점명").Value = SourceGrid.Rows(nextCount).Cells("대리점명").Value.ToString.Trim
            ImageGrid.Rows(nextCount).Cells("진행아이콘이름").Value = SourceGrid.Rows(nextCount).Cells("진행아이콘").Value.ToString.Trim
            ImageGrid.Rows(nextCount).Cells("대기아이콘이름").Value = SourceGrid.Rows(nextCount).Cells("대기아이콘").Value.ToString.Trim
        Next

        해당대리점_내용_아이콘_다시적용하기()
    End Sub

    ''' <summary>
    ''' Loads up to 40 icons, named C11 through C50. A resource that returns Nothing is skipped, so
    ''' arrIcons and the lists hold only the names that exist. Each image is stored under the key
    ''' without ".ico", the same key that GetFileNameWithoutExtension later recovers from "C12.ico".
    ''' </summary>
    Public Sub 해당대리점_내용기록하기()
        IconImageList.Images.Clear()
        arrIcons.Clear()

        ' Set before any Add, so every image is stored at 32x32.
        IconImageList.ImageSize = New Size(32, 32)

        PreviewListBox.DrawMode = DrawMode.OwnerDrawFixed
        PreviewListBox.ItemHeight = 36

        Dim resourceName As String
        Dim displayName As String

        For index As Integer = 11 To 50
            resourceName = "C" & index.ToString
            displayName = resourceName & ".ico"

            Try
                ' Get the icon from the resources
                Dim oIcon As Image = My.Resources.ResourceManager.GetObject(resourceName)

                If oIcon IsNot Nothing Then
                    IconImageList.Images.Add(resourceName, oIcon)
                    arrIcons.Add(displayName)

                    IconDropDown.Items.Add(displayName)
                    IconListBox.Items.Add(displayName)
                    PreviewListBox.Items.Add(displayName)
                Else
                End If

            Catch ex As Exception
                MessageBox.Show("Error getting icon from resources: " + resourceName + vbCrLf + ex.Message, _
                                              "Error", _
                                              MessageBoxButtons.OK, _
                                              MessageBoxIcon.Error)
            End Try
        Next

        IconDropDown.DrawMode = DrawMode.OwnerDrawFixed
        ' 32 + 4 gives 36 pixels, which leaves a 2-pixel margin above and below each 32-pixel
        ' icon.
        IconDropDown.ItemHeight = IconImageList.ImageSize.Height + 4

        IconListBox.DrawMode = DrawMode.OwnerDrawFixed
        IconListBox.ItemHeight = IconImageList.ImageSize.Height + 4

        ' A 34-pixel row leaves a 1-pixel margin around the 32-pixel icon drawn in CellPainting.
        ImageGrid.RowTemplate.Height = 34

        해당대리점_내용_아이콘_다시적용하기()

        ' Hidden until an icon cell is clicked.
        IconDropDown.Visible = False

        PreviewPictureBox.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' For each real row, the name column decides the image column, once for the progress pair and
    ''' once for the waiting pair. For example, "C12.ico" gives the key "C12" and that image. A name
    ''' such as "C99.ico" with no loaded image, or an empty name, clears the image cell.
    ''' </summary>
    Private Sub 해당대리점_내용_아이콘_다시적용하기()
        '' 아이콘리스트를 기반으로 각 셀에 아이콘 설정
        For Each dbr As DataGridViewRow In ImageGrid.Rows
            If Not dbr.IsNewRow Then
                Dim dbc_imagename As DataGridViewCell = dbr.Cells("진행아이콘이름")
                Dim dbc_imageico As DataGridViewCell = dbr.Cells("진행아이콘")

                Dim str As String = CType(dbc_imagename.Value, String)
                If Not String.IsNullOrEmpty(str) Then
                    'Key를 추출
                    Dim key As String = IO.Path.GetFileNameWithoutExtension(str)
                    If IconImageList.Images.ContainsKey(key) Then
                        '' 매핑된 이미지가 있다면 아이콘 설정
                        dbc_imageico.Value = IconImageList.Images(key)
                    Else
                        ' 매핑된 이미지가 없다면 xxx.ico에 기존 아이콘 제거
                        dbc_imageico.Value = Nothing
                    End If
                Else
                    ' Key가 없거나 Empty 이라면
                    ' xxx.ico에 기존 아이콘 제거
                    dbc_imageico.Value = Nothing
                End If


                Dim dbc_imagename_2 As DataGridViewCell = dbr.Cells("대기아이콘이름")
                Dim dbc_imageico_2 As DataGridViewCell = dbr.Cells("대기아이콘")

                Dim str_2 As String = CType(dbc_imagename_2.Value, String)
                If Not String.IsNullOrEmpty(str_2) Then
                    'Key를 추출
                    Dim key_2 As String = IO.Path.GetFileNameWithoutExtension(str_2)
                    If IconImageList.Images.ContainsKey(key_2) Then
                        '' 매핑된 이미지가 있다면 아이콘 설정
                        dbc_imageico_2.Value = IconImageList.Images(key_2)
                    Else
                        ' 매핑된 이미지가 없다면 xxx.ico에 기존 아이콘 제거
                        dbc_imageico_2.Value = Nothing
                    End If
                Else
                    ' Key가 없거나 Empty 이라면
                    ' xxx.ico에 기존 아이콘 제거
                    dbc_imageico_2.Value = Nothing
                End If

            End If
        Next
    End Sub


    ''' <summary>
    ''' Only the two image columns open the dropdown; clicks on the header row are ignored. The cell
    ''' rectangle is relative to the grid, so the grid's Left and Top are added to place the
    ''' dropdown just below the cell in the grid's parent.
    ''' </summary>
    Private Sub ImageGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles ImageGrid.CellClick
        If e.RowIndex >= 0 Then
            Dim dbc_이미지 As DataGridViewCell = ImageGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If dbc_이미지.OwningColumn.Name = "진행아이콘" OrElse _
                dbc_이미지.OwningColumn.Name = "대기아이콘" Then
                MapCell = dbc_이미지

                Dim rect As Rectangle = ImageGrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                IconDropDown.Location = New Point(ImageGrid.Left + rect.Left, ImageGrid.Top + rect.Bottom)
                IconDropDown.Width = 180
                IconDropDown.Height = 250
                IconDropDown.Visible = True
                IconDropDown.Focus()
            Else
                ' Clicking any other data cell closes a dropdown that is still open.
                IconDropDown.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing "C12.ico" puts image C12 into MapCell and writes "C12.ico" into that row's matching
    ''' name column, which is the value the save reads. Choosing the item that is already selected
    ''' raises no event, so in that case the dropdown closes only through Leave.
    ''' </summary>
    Private Sub IconDropDown_SelectedIndexChanged(sender As Object, e As EventArgs) Handles IconDropDown.SelectedIndexChanged
        If IconDropDown.SelectedIndex >= 0 Then
            Dim str As String = IconDropDown.SelectedItem.ToString()

            '' 선택 값으로부터 Key를 추출
            Dim key As String = IO.Path.GetFileNameWithoutExtension(str)

            '' Key가 멀티맵에 있다면
            If MapCell IsNot Nothing AndAlso IconImageList.Images.ContainsKey(key) Then
                '' 기존 값에 Key로 매핑된 아이콘 설정
                MapCell.Value = IconImageList.Images(key)

                If MapCell.OwningColumn.Name = "진행아이콘" Then
                    ImageGrid.Rows(MapCell.RowIndex).Cells("진행아이콘이름").Value = str

                ElseIf MapCell.OwningColumn.Name = "대기아이콘" Then
                    ImageGrid.Rows(MapCell.RowIndex).Cells("대기아이콘이름").Value = str
                End If
            End If

            ' Hidden after any valid selection, even when MapCell was Nothing and nothing was
            ' written.
            IconDropDown.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Losing focus closes the dropdown without changing any cell.
    ''' </summary>
    Private Sub IconDropDown_Leave(sender As Object, e As EventArgs) Handles IconDropDown.Leave
        IconDropDown.Visible = False
    End Sub

    ''' <summary>
    ''' Draws the icon 4 pixels from the left and centred vertically; with a 36-pixel item, y = top
    ''' + (36 - 32) \ 2 = top + 2. The text starts at left + 42 and is centred by its measured
    ''' height.
    ''' </summary>
    Private Sub IconDropDown_DrawItem(sender As Object, e As DrawItemEventArgs) Handles IconDropDown.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()

        ' Items and arrIcons are filled together, so this bound matches the item count.
        If e.Index >= 0 AndAlso e.Index < arrIcons.Count Then

            Dim strItem As String = IconDropDown.Items(e.Index).ToString()

            Dim strKey As String = IO.Path.GetFileNameWithoutExtension(strItem)
            If IconImageList.Images.ContainsKey(strKey) Then
                Dim oImage As Image = IconImageList.Images(strKey)

                Dim iconSize As Integer = 32

                Dim x As Integer = e.Bounds.Left + 4
                Dim y As Integer = e.Bounds.Top + (e.Bounds.Height - iconSize) \ 2

                Dim textX As Integer = x + iconSize + 6
                Dim textSize As SizeF = e.Graphics.MeasureString(strItem, e.Font)
                Dim textY As Single = e.Bounds.Top + (e.Bounds.Height - textSize.Height) / 2

                '아이콘을 그린다
                e.Graphics.DrawImage(oImage, New Rectangle(x, y, iconSize, iconSize))

                '텍스트를 그린다
                Dim textBrush As New SolidBrush(e.ForeColor)
                Try
                    e.Graphics.DrawString(strItem, e.Font, textBrush, textX, textY)
                Finally
                    If textBrush IsNot Nothing Then
                        textBrush.Dispose()
                    End If
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same layout as the dropdown, but with an 8-pixel gap before the text, so the text starts at
    ''' left + 44.
    ''' </summary>
    Private Sub PreviewListBox_DrawItem(sender As Object, e As DrawItemEventArgs) Handles PreviewListBox.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()

        If e.Index >= 0 AndAlso e.Index < arrIcons.Count Then

            Dim strItem As String = PreviewListBox.Items(e.Index).ToString()

            Dim strKey As String = IO.Path.GetFileNameWithoutExtension(strItem)
            If IconImageList.Images.ContainsKey(strKey) Then
                Dim oImage As Image = IconImageList.Images(strKey)

                Dim iconSize As Integer = 32

                Dim x As Integer = e.Bounds.Left + 4
                Dim y As Integer = e.Bounds.Top + (e.Bounds.Height - iconSize) \ 2
                '아이콘을 그린다
                e.Graphics.DrawImage(oImage, New Rectangle(x, y, iconSize, iconSize))


                Dim textX As Integer = x + iconSize + 8
                Dim textSize As SizeF = e.Graphics.MeasureString(strItem, e.Font)
                Dim textY As Single = e.Bounds.Top + (e.Bounds.Height - textSize.Height) / 2

                Dim textBrush As New SolidBrush(e.ForeColor)
                Try
                    e.Graphics.DrawString(strItem, e.Font, textBrush, textX, textY)
                Finally
                    If textBrush IsNot Nothing Then
                        textBrush.Dispose()
                    End If
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the chosen icon in PreviewPictureBox, which was set to Zoom at load so the 32-pixel
    ''' image is scaled to the box; an unknown key clears the box.
    ''' </summary>
    Private Sub PreviewListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PreviewListBox.SelectedIndexChanged

        If PreviewListBox.SelectedIndex >= 0 Then
            Dim str As String = PreviewListBox.SelectedItem.ToString()

            '' 선택 값으로부터 Key를 추출
            Dim key As String = IO.Path.GetFileNameWithoutExtension(str)
            If IconImageList.Images.ContainsKey(key) Then
                PreviewPictureBox.BackgroundImage = IconImageList.Images(key)
            Else
                PreviewPictureBox.BackgroundImage = Nothing
            End If
        End If

    End Sub


    ''' <summary>
    ''' Paints the two icon columns by hand. It draws the background, then the cell's image at 32x32
    ''' and vertically centred, then only the border and focus. Handled = True suppresses the
    ''' default image drawing, so a cell whose value is Nothing shows only its background.
    ''' </summary>
    Private Sub ImageGrid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles ImageGrid.CellPainting
        If e.RowIndex >= 0 Then
            Dim colName As String = ImageGrid.Columns(e.ColumnIndex).Name
            If colName = "진행아이콘" OrElse _
                colName = "대기아이콘" Then
                e.PaintBackground(e.ClipBounds, True)

                Dim oImage As System.Drawing.Image = TryCast(e.FormattedValue, Image)

                If oImage IsNot Nothing Then
                    Dim iconSize As Integer = 32

                    Dim x As Integer = e.CellBounds.Left + 4
                    Dim y As Integer = e.CellBounds.Top + (e.CellBounds.Height - iconSize) \ 2

                    e.Graphics.DrawImage(oImage, New System.Drawing.Rectangle(x, y, iconSize, iconSize))
                End If
                e.Paint(e.ClipBounds, DataGridViewPaintParts.Border Or DataGridViewPaintParts.Focus)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing is saved when the grid is empty. Otherwise all of the dealer's rows are deleted by
    ''' dealer name alone, and each grid row is inserted back under 기본위치.
    ''' </summary>
    Private Sub SaveAndExitButton_Click(sender As Object, e As EventArgs) Handles SaveAndExitButton.Click


        If ImageGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        DBconnection_아이콘대리점()
        GlobalState.NewQueryString = ""


        GlobalState.NewQueryString = "delete from mom.아이콘관리 "
        GlobalState.NewQueryString += "where 대리점명='" & Replace(Me.선택된대리점및위치, "'", "''") & "'  "

        ' Only a return of -1 is treated as failure; after a failed delete nothing is inserted.
        If Not (ServerRegistry.DatabaseClient.ExecuteSQL(GlobalState.NewQueryString) = -1) Then
        Else
            MsgBox("Delte 처리 과정에 문제가 발생 했습니다.", vbCritical)
            Exit Sub
        End If

        ' If an insert fails, the loop stops, the rows already inserted stay in the table, and the
        ' form remains open.
        For nextRowNumb As Integer = 0 To (ImageGrid.RowCount - 1)

            GlobalState.NewQueryString = ""
            GlobalState.NewQueryString = "insert into mom.아이콘관리 "
            GlobalState.NewQueryString += "(대리점위치,대리점명,진행아이콘,대기아이콘) "
            GlobalState.NewQueryString += "values "
            GlobalState.NewQueryString += "('" & Replace(Me.기본위치, "'", "''") & "', "
            ' Each value is trimmed and its single quotes are doubled before it is placed between
            ' quotes.
            GlobalState.NewQueryString += "'" & ImageGrid.Rows(nextRowNumb).Cells("대리점명").Value.ToString.Trim.Replace("'", "''") & "', "
            GlobalState.NewQueryString += "'" & ImageGrid.Rows(nextRowNumb).Cells("진행아이콘이름").Value.ToString.Trim.Replace("'", "''") & "', "
            GlobalState.NewQueryString += "'" & ImageGrid.Rows(nextRowNumb).Cells("대기아이콘이름").Value.ToString.Trim.Replace("'", "''") & "' "
            GlobalState.NewQueryString += ")"

            If Not (ServerRegistry.DatabaseClient.ExecuteSQL(GlobalState.NewQueryString) = -1) Then
            Else
                MsgBox("Insert 처리 과정에 문제가 발생 했습니다.", vbCritical)
                Exit Sub
            End If

        Next
        MsgBox("아이콘 설정 정보가 저장 되였습니다.", vbCritical)

        ' The form closes only after every insert has succeeded.
        Me.Close()
    End Sub

    '취소 버튼의 경우 저장 없이 단순 종료
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
End Namespace

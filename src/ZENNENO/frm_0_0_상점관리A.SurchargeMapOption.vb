' Lets the user toggle whether the surcharge-area map shows stores, and sets up a group of combo
' boxes to paint their own items. The toggle reads _checkSixState to pick which question to ask.
' On Yes it sets the global flag and the state, then writes the flag to the tbl_Admin_Set row for
' StoreCode. InitializeComboBoxes wires every listed combo to DrawComboItem.
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

    ''' <summary>
    ''' Each call flips the stored choice after a Yes/No prompt. A No answer puts the field back,
    ''' shows its button again and returns before the global setting or the database changes.
    ''' </summary>
    Public Sub 할증영역_지도표시_상점보기여부20220407()

        ' The current _checkSixState alone picks the branch and the question. On Yes this branch
        ' stores 1, and the other stores 0.
        If _checkSixState = 1 Then

            If MsgBox("할증영역 : 지도 표시 상점 불러오기 를 해제하시겠습니까?", vbYesNo) = vbYes Then

            Else
                _checkSixState = 0
                해당버턴_설정된내용_표시하기_상점_2025("SMS발송")
                Exit Sub

            End If
            AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A = 1
            _checkSixState = 1 ' 불러오기로 체크했다면 1을 가짐
        Else

            If MsgBox("할증영역 : 지도표시되는 상점들을  불러 오지 않겠습니까?", vbYesNo) = vbYes Then

            Else
                _checkSixState = 1
                해당버턴_설정된내용_표시하기_상점_2025("SMS발송")
                Exit Sub
            End If
            AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A = 0
            _checkSixState = 0
        End If

        ' The UPDATE is built in a shared global field, with the flag quoted as text. Each single
        ' quote in StoreCode is doubled, so A'B becomes A''B, and only the row whose 코드 matches is
        ' changed.
        AppGlobals.GlobalState.g_변경코드20220407 = "UPDATE tbl_Admin_Set SET"
        AppGlobals.GlobalState.g_변경코드20220407 = AppGlobals.GlobalState.g_변경코드20220407 & " 할증영역_지도표시_상점보기여부20220407 = '" & CStr(AppGlobals.GlobalState.g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A) & "'"
        AppGlobals.GlobalState.g_변경코드20220407 = AppGlobals.GlobalState.g_변경코드20220407 & " WHERE 코드 = '" & Replace(StoreCode, "'", "''") & "'"
        DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.g_변경코드20220407)
    End Sub
    Private Sub DrawComboItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)

        Dim cb As ComboBox
        Dim itemText As String
        Dim BackgroundColor As Color

        ' An index of -1 means there is no item to draw, so nothing is painted.
        If e.Index < 0 Then Exit Sub
        cb = CType(sender, ComboBox)

        ' State is a set of flags, so only the Selected bit is tested, and Focus has no effect on
        ' the colour.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            BackgroundColor = Color.LightBlue
        Else
            BackgroundColor = Color.White
        End If
        Using bgBrush As New SolidBrush(BackgroundColor)
            e.Graphics.FillRectangle(bgBrush, e.Bounds)
        End Using


        itemText = cb.Items(e.Index).ToString

        ' The text is drawn in black at the item's top-left corner, whichever background was
        ' chosen.
        e.Graphics.DrawString(itemText, cb.Font, Brushes.Black, CInt(e.Bounds.X), CInt(e.Bounds.Y))

        e.DrawFocusRectangle()
    End Sub
    Private Sub InitializeComboBoxes()
        Dim cmb As ComboBox

        For Each cmb In {
            CategoryComboBox2(),
            GetSortCombo(),
            UnitComboBox(),
            GetSupplierCombo(),
            GetFilterCombo(),
            RegionComboBox(),
            GetCategoryCombo(),
            GetOptionCombo(),
            SupplierCombo(),
            UnitCombo(),
            CategoryCombo(),
            GetThirdComboBox(),
            GetFirstComboBox(),
            GetSecondComboBox(),
            GetStatusBox(),
            GetFilterBox(),
            GetSortBox(),
            GetTypeBox(),
            GetUnitBox(),
            GetCategoryBox(),
            GetSupplierBox()
        }


            ' Users can pick only listed items, and every item is drawn at a fixed height by
            ' DrawComboItem, which finds the combo through sender.
            cmb.DropDownStyle = ComboBoxStyle.DropDownList

            cmb.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler cmb.DrawItem, AddressOf DrawComboItem
        Next

    End Sub
    Private Sub HandleUnusedEvent(sender As Object, e As EventArgs)
    End Sub
End Class
End Namespace

' Tests of the leaf classes: the classes that use no class of the core. The form tests open their
' forms, so they run under Xvfb.
Imports System.Drawing
Imports System.Windows.Forms

Public Class RouteDistanceTests
    <Fact>
    Public Sub AirLineDistanceOfOneDegreeOfLatitudeIsAnArcOfTheEarthRadiusInMetres()
        Dim metres As Double = RouteDistance.DistanceCalculator.HaversineDistance(37.0, 127.0, 38.0, 127.0)
        Assert.Equal(6376.5 * Math.PI / 180 * 1000, metres, 3)
        Assert.Equal(0.0, RouteDistance.DistanceCalculator.HaversineDistance(37.5, 127.0, 37.5, 127.0), 6)
    End Sub
End Class

Public Class ResidentNumberTests
    <Fact>
    Public Sub EveryNumberIsRejectedWhileTheDigitTableIsHidden()
        ' The ten allowed characters come from the hidden string table (empty), so no character
        ' survives the filter and the length check fails without throwing.
        Assert.False(ResidentNumbers.ResidentNumberChecker.IsValidIdNumber("800101-1234560"))
    End Sub
End Class

Public Class MovablePanelTests
    Private Class DraggedPanel
        Inherits ZENNENO.MovablePanel
        Public Sub Drag(fromPoint As Point, toPoint As Point)
            OnMouseMove(New MouseEventArgs(MouseButtons.None, 0, fromPoint.X, fromPoint.Y, 0))
            OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, fromPoint.X, fromPoint.Y, 0))
            OnMouseMove(New MouseEventArgs(MouseButtons.Left, 0, toPoint.X, toPoint.Y, 0))
            OnMouseUp(New MouseEventArgs(MouseButtons.Left, 1, toPoint.X, toPoint.Y, 0))
        End Sub
    End Class

    <Fact>
    Public Sub DraggingTheBodyMovesThePanelAndDraggingTheCornerResizesIt()
        Using panel As New DraggedPanel With {.Location = New Point(100, 50), .Size = New Size(200, 100)}
            Dim moved As Integer, resized As Integer
            AddHandler panel.PanelMoved, Sub(s, e) moved += 1
            AddHandler panel.PanelResized, Sub(s, e) resized += 1

            panel.Drag(New Point(10, 10), New Point(25, 12))
            Assert.Equal(New Point(115, 52), panel.Location)
            Assert.Equal(1, moved)

            panel.Drag(New Point(195, 95), New Point(215, 105))
            Assert.Equal(New Size(220, 110), panel.Size)
            Assert.Equal(1, resized)

            ' Neither side shrinks below 50 pixels.
            panel.Drag(New Point(215, 105), New Point(0, 0))
            Assert.Equal(New Size(50, 50), panel.Size)
        End Using
    End Sub
End Class

Public Class LeafFormTests
    <Fact>
    Public Sub TheTestFormPutsTheGridIntoTheFirstPanel()
        Using form As New ZENNENO.FRM__00_test01
            form.Show()
            Assert.Same(form.MovablePanel1, form.DataGridView1.Parent)
            Assert.Equal(New Size(190, 140), form.DataGridView1.Size)
        End Using
    End Sub

    <Fact>
    Public Sub NewWindowOpensNumberedChildWindows()
        Using form As New ZENNENO.MDI_카드결제선택
            form.Show()
            form.NewWindowMenuItem.PerformClick()
            form.NewWindowMenuItem.PerformClick()
            Assert.Equal(2, form.MdiChildren.Length)
            Assert.Equal("Window 2", form.MdiChildren(1).Text)
        End Using
    End Sub

End Class

Public Class LeafDialogTests
    <Fact>
    Public Sub TheArrivalTimeDialogHandsTheAdjustedMinutesAndTheConfirmationToItsCaller()
        AppGlobals.GlobalState.gr_gijunshi = 10
        AppGlobals.GlobalState.gr_BaseTime = New Date(2026, 1, 1, 9, 0, 0)
        AppGlobals.GlobalState.gr_OKNo = 0
        AppGlobals.GlobalState.check_JACHA = False
        Using dialog As New ZENNENO.frm_도착시간변경
            dialog.Show()
            dialog.btn5분연장.PerformClick()
            dialog.btn1분감소.PerformClick()
            Assert.Equal(4, AppGlobals.GlobalState.gr_OKNo)
            Assert.Equal("14  분+", dialog.lab도착지연시간.Text)
            dialog.btn_도착시간변경설정.PerformClick()
        End Using
        Assert.True(AppGlobals.GlobalState.check_JACHA)
    End Sub

    <Fact>
    Public Sub TheZoneFareDialogSetsTheNewFareAndAnEmptyAmountCancels()
        AppGlobals.GlobalState.SelectedZoneNo = 3
        AppGlobals.GlobalState.SelectedFare = 5000
        Using dialog As New ZENNENO.Frm_구역요금_변경
            dialog.Show()
            dialog.btn설정.PerformClick()
        End Using
        Assert.False(AppGlobals.GlobalState.PolygonModified)
        Assert.Equal(5000L, AppGlobals.GlobalState.SelectedFare)

        Using dialog As New ZENNENO.Frm_구역요금_변경
            dialog.Show()
            dialog.txt설정금액.TextNoComma = "7000"
            dialog.btn설정.PerformClick()
        End Using
        Assert.True(AppGlobals.GlobalState.PolygonModified)
        Assert.Equal(7000L, AppGlobals.GlobalState.SelectedFare)
    End Sub

    ' The calendar's step buttons go on from the date they wrote: two days up from 5 March give
    ' 7 March.
    <Fact>
    Public Sub TheCalendarsDayStepsGoOnFromTheWrittenDate()
        Using dialog As New ZENNENO.frm달력Sub
            dialog.Show()
            dialog.DateTextBox.Text = "20260305"
            dialog.DayUpButton.PerformClick()
            dialog.DayUpButton.PerformClick()
            Assert.Equal("20260307", dialog.DateTextBox.Text)
        End Using
    End Sub
End Class

' The script helpers' parsing: a tag's value is the quoted text after tag=.
Public Class ScriptHelpersTests
    <Fact>
    Public Sub TheTagValueIsTheTextBetweenTheQuotesAfterTheTag()
        Assert.Equal("1.2.3", ScriptTools.Helpers.ExtractTagValue("<item version=""1.2.3"" file=""a.exe""/>", "version"))
        Assert.Equal("a.exe", ScriptTools.Helpers.ExtractTagValue("<item version=""1.2.3"" file=""a.exe""/>", "file"))
    End Sub

    ' A syllable composed of an initial, a vowel and a final is the syllable they make.
    <Fact>
    Public Sub ComposingJamoGivesTheirSyllable()
        Assert.Equal("나", ScriptTools.Helpers.ComposeSyllable("ㄴ", "ㅏ", ""))
        Assert.Equal("히", ScriptTools.Helpers.ComposeSyllable("ㅎ", "ㅣ", ""))
        Assert.Equal("각", ScriptTools.Helpers.ComposeSyllable("ㄱ", "ㅏ", "ㄱ"))
        Assert.Equal("힣", ScriptTools.Helpers.ComposeSyllable("ㅎ", "ㅣ", "ㅎ"))
    End Sub
End Class

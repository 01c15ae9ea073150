' Styles and places three MovablePanel controls when the form loads, then routes all of their
' PanelMoved and PanelResized events to one shared handler pair. It also moves the designer-placed
' DataGridView1 into the first panel. Each handler writes the raising panel's name and new
' location or size into the form's title, so the title only shows the most recent event.
Namespace ZENNENO
Public Class FRM__00_test01

    Private Sub FRM_00_test01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 첫 번째 패널 설정
        MovablePanel1.BackColor = Color.LightBlue
        MovablePanel1.Location = New Point(10, 10)
        MovablePanel1.Size = New Size(200, 150)
        MovablePanel1.BorderStyle = BorderStyle.FixedSingle

        ' 두 번째 패널 설정
        MovablePanel2.BackColor = Color.LightGreen
        MovablePanel2.Location = New Point(250, 50)
        MovablePanel2.Size = New Size(180, 120)
        MovablePanel2.BorderStyle = BorderStyle.FixedSingle

        ' 세 번째 패널 설정
        MovablePanel3.BackColor = Color.LightCoral
        MovablePanel3.Location = New Point(50, 200)
        MovablePanel3.Size = New Size(220, 100)
        MovablePanel3.BorderStyle = BorderStyle.FixedSingle

        ' 이벤트 핸들러 연결
        AddHandler MovablePanel1.PanelMoved, AddressOf MovablePanel_PanelMoved
        AddHandler MovablePanel2.PanelMoved, AddressOf MovablePanel_PanelMoved
        AddHandler MovablePanel3.PanelMoved, AddressOf MovablePanel_PanelMoved
        AddHandler MovablePanel1.PanelResized, AddressOf MovablePanel_PanelResized
        AddHandler MovablePanel2.PanelResized, AddressOf MovablePanel_PanelResized
        AddHandler MovablePanel3.PanelResized, AddressOf MovablePanel_PanelResized

        ' DataGridView를 폼에서 제거
        If Me.Controls.Contains(DataGridView1) Then
            Me.Controls.Remove(DataGridView1)
        End If

        ' 디자이너에서 배치한 DataGridView를 첫 번째 패널에 추가
        DataGridView1.Location = New Point(5, 5)
        ' The grid is inset by 5 pixels on each side, so the 200x150 first panel yields a 190x140
        ' grid at (5,5); this size is computed once at load.
        DataGridView1.Size = New Size(MovablePanel1.Width - 10, MovablePanel1.Height - 10)
        MovablePanel1.Controls.Add(DataGridView1)
    End Sub

    ' 이벤트 핸들러
    Private Sub MovablePanel_PanelMoved(sender As Object, e As EventArgs)
        ' The cast throws if sender is not a MovablePanel, which holds here because only
        ' MovablePanel events are wired to this handler.
        Dim panel As MovablePanel = CType(sender, MovablePanel)
        ' Point.ToString renders the location as text like {X=250,Y=50}.
        Me.Text = "Panel Moved: " & panel.Name & " to " & panel.Location.ToString() & ""
    End Sub

    Private Sub MovablePanel_PanelResized(sender As Object, e As EventArgs)
        Dim panel As MovablePanel = CType(sender, MovablePanel)
        ' Size.ToString renders the size as text like {Width=180, Height=120}.
        Me.Text = "Panel Resized: " & panel.Name & " to " & panel.Size.ToString() & ""
    End Sub

End Class
End Namespace

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI_카드결제선택
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDI_카드결제선택))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ContentsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintButton = New System.Windows.Forms.ToolStripButton()
        Me.NewButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintSetupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentsMenuItem
        '
        Me.ContentsMenuItem.Name = StringTable.StringTable.GetResourceString(1457040)
        Me.ContentsMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1
        Me.ContentsMenuItem.Text = StringTable.StringTable.GetResourceString(1457094)
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsMenuItem, Me.IndexMenuItem, Me.SearchMenuItem, Me.HelpSeparator, Me.AboutMenuItem})
        Me.HelpMenu.Name = StringTable.StringTable.GetResourceString(1457116)
        Me.HelpMenu.Text = StringTable.StringTable.GetResourceString(1457136)
        '
        'IndexMenuItem
        '
        Me.IndexMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1457154)), System.Drawing.Image)
        Me.IndexMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexMenuItem.Name = StringTable.StringTable.GetResourceString(1457214)
        Me.IndexMenuItem.Text = StringTable.StringTable.GetResourceString(1457262)
        '
        'SearchMenuItem
        '
        Me.SearchMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1457278)), System.Drawing.Image)
        Me.SearchMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchMenuItem.Name = StringTable.StringTable.GetResourceString(1457340)
        Me.SearchMenuItem.Text = StringTable.StringTable.GetResourceString(1457390)
        '
        'HelpSeparator
        '
        Me.HelpSeparator.Name = StringTable.StringTable.GetResourceString(1457406)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = StringTable.StringTable.GetResourceString(1457448)
        Me.AboutMenuItem.Text = StringTable.StringTable.GetResourceString(1457496)
        '
        'ArrangeIconsMenuItem
        '
        Me.ArrangeIconsMenuItem.Name = StringTable.StringTable.GetResourceString(1457518)
        Me.ArrangeIconsMenuItem.Text = StringTable.StringTable.GetResourceString(1457580)
        '
        'CloseAllMenuItem
        '
        Me.CloseAllMenuItem.Name = StringTable.StringTable.GetResourceString(1457604)
        Me.CloseAllMenuItem.Text = StringTable.StringTable.GetResourceString(1457658)
        '
        'NewWindowMenuItem
        '
        Me.NewWindowMenuItem.Name = StringTable.StringTable.GetResourceString(1457680)
        Me.NewWindowMenuItem.Text = StringTable.StringTable.GetResourceString(1457736)
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowMenuItem, Me.CascadeMenuItem, Me.TileVerticalMenuItem, Me.TileHorizontalMenuItem, Me.CloseAllMenuItem, Me.ArrangeIconsMenuItem})
        Me.WindowsMenu.Name = StringTable.StringTable.GetResourceString(1457754)
        Me.WindowsMenu.Text = StringTable.StringTable.GetResourceString(1457780)
        '
        'CascadeMenuItem
        '
        Me.CascadeMenuItem.Name = StringTable.StringTable.GetResourceString(1457794)
        Me.CascadeMenuItem.Text = StringTable.StringTable.GetResourceString(1457846)
        '
        'TileVerticalMenuItem
        '
        Me.TileVerticalMenuItem.Name = StringTable.StringTable.GetResourceString(1457870)
        Me.TileVerticalMenuItem.Text = StringTable.StringTable.GetResourceString(1457932)
        '
        'TileHorizontalMenuItem
        '
        Me.TileHorizontalMenuItem.Name = StringTable.StringTable.GetResourceString(1457964)
        Me.TileHorizontalMenuItem.Text = StringTable.StringTable.GetResourceString(1458030)
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = StringTable.StringTable.GetResourceString(1458062)
        Me.OptionsMenuItem.Text = StringTable.StringTable.GetResourceString(1458114)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458130)), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = StringTable.StringTable.GetResourceString(1458184)
        Me.HelpToolStripButton.Text = StringTable.StringTable.GetResourceString(1458226)
        '
        'Separator2
        '
        Me.Separator2.Name = StringTable.StringTable.GetResourceString(1458236)
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458278)), System.Drawing.Image)
        Me.PrintPreviewButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewButton.Name = StringTable.StringTable.GetResourceString(1458348)
        Me.PrintPreviewButton.Text = StringTable.StringTable.GetResourceString(1458406)
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = StringTable.StringTable.GetResourceString(1458426)
        Me.StatusLabel.Text = StringTable.StringTable.GetResourceString(1458470)
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.StatusStrip.Location = New System.Drawing.Point(0, 433)
        Me.StatusStrip.Name = StringTable.StringTable.GetResourceString(1458478)
        Me.StatusStrip.Size = New System.Drawing.Size(632, 20)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = StringTable.StringTable.GetResourceString(1458504)
        '
        'PrintButton
        '
        Me.PrintButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458530)), System.Drawing.Image)
        Me.PrintButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintButton.Name = StringTable.StringTable.GetResourceString(1458586)
        Me.PrintButton.Text = StringTable.StringTable.GetResourceString(1458630)
        '
        'NewButton
        '
        Me.NewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458638)), System.Drawing.Image)
        Me.NewButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewButton.Name = StringTable.StringTable.GetResourceString(1458690)
        Me.NewButton.Text = StringTable.StringTable.GetResourceString(1458730)
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewButton, Me.OpenButton, Me.SaveButton, Me.Separator1, Me.PrintButton, Me.PrintPreviewButton, Me.Separator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = StringTable.StringTable.GetResourceString(1458746)
        Me.ToolStrip.Size = New System.Drawing.Size(632, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = StringTable.StringTable.GetResourceString(1458768)
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458790)), System.Drawing.Image)
        Me.OpenButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenButton.Name = StringTable.StringTable.GetResourceString(1458844)
        Me.OpenButton.Text = StringTable.StringTable.GetResourceString(1458886)
        '
        'SaveButton
        '
        Me.SaveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveButton.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1458894)), System.Drawing.Image)
        Me.SaveButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveButton.Name = StringTable.StringTable.GetResourceString(1458948)
        Me.SaveButton.Text = StringTable.StringTable.GetResourceString(1458990)
        '
        'Separator1
        '
        Me.Separator1.Name = StringTable.StringTable.GetResourceString(1458998)
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1459040)), System.Drawing.Image)
        Me.PrintPreviewMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewMenuItem.Name = StringTable.StringTable.GetResourceString(1459114)
        Me.PrintPreviewMenuItem.Text = StringTable.StringTable.GetResourceString(1459176)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1459204)), System.Drawing.Image)
        Me.PrintMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintMenuItem.Name = StringTable.StringTable.GetResourceString(1459264)
        Me.PrintMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P
        Me.PrintMenuItem.Text = StringTable.StringTable.GetResourceString(1459312)
        '
        'Separator4
        '
        Me.Separator4.Name = StringTable.StringTable.GetResourceString(1459328)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = StringTable.StringTable.GetResourceString(1459370)
        Me.ExitMenuItem.Text = StringTable.StringTable.GetResourceString(1459416)
        '
        'Separator5
        '
        Me.Separator5.Name = StringTable.StringTable.GetResourceString(1459434)
        '
        'PrintSetupMenuItem
        '
        Me.PrintSetupMenuItem.Name = StringTable.StringTable.GetResourceString(1459476)
        Me.PrintSetupMenuItem.Text = StringTable.StringTable.GetResourceString(1459534)
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Name = StringTable.StringTable.GetResourceString(1459548)
        Me.SaveAsMenuItem.Text = StringTable.StringTable.GetResourceString(1459598)
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1459630)), System.Drawing.Image)
        Me.NewMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewMenuItem.Name = StringTable.StringTable.GetResourceString(1459686)
        Me.NewMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N
        Me.NewMenuItem.Text = StringTable.StringTable.GetResourceString(1459730)
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.OpenMenuItem, Me.Separator3, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.Separator4, Me.PrintMenuItem, Me.PrintPreviewMenuItem, Me.PrintSetupMenuItem, Me.Separator5, Me.ExitMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = StringTable.StringTable.GetResourceString(1459754)
        Me.FileMenu.Text = StringTable.StringTable.GetResourceString(1459774)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1459790)), System.Drawing.Image)
        Me.OpenMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenMenuItem.Name = StringTable.StringTable.GetResourceString(1459848)
        Me.OpenMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O
        Me.OpenMenuItem.Text = StringTable.StringTable.GetResourceString(1459894)
        '
        'Separator3
        '
        Me.Separator3.Name = StringTable.StringTable.GetResourceString(1459910)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1459952)), System.Drawing.Image)
        Me.SaveMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveMenuItem.Name = StringTable.StringTable.GetResourceString(1460010)
        Me.SaveMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S
        Me.SaveMenuItem.Text = StringTable.StringTable.GetResourceString(1460056)
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = StringTable.StringTable.GetResourceString(1460072)
        Me.MenuStrip.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = StringTable.StringTable.GetResourceString(1460094)
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoMenuItem, Me.RedoMenuItem, Me.Separator6, Me.CutMenuItem, Me.CopyMenuItem, Me.PasteMenuItem, Me.Separator7, Me.SelectAllMenuItem})
        Me.EditMenu.Name = StringTable.StringTable.GetResourceString(1460116)
        Me.EditMenu.Text = StringTable.StringTable.GetResourceString(1460136)
        '
        'UndoMenuItem
        '
        Me.UndoMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1460152)), System.Drawing.Image)
        Me.UndoMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoMenuItem.Name = StringTable.StringTable.GetResourceString(1460210)
        Me.UndoMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z
        Me.UndoMenuItem.Text = StringTable.StringTable.GetResourceString(1460256)
        '
        'RedoMenuItem
        '
        Me.RedoMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1460278)), System.Drawing.Image)
        Me.RedoMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoMenuItem.Name = StringTable.StringTable.GetResourceString(1460336)
        Me.RedoMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y
        Me.RedoMenuItem.Text = StringTable.StringTable.GetResourceString(1460382)
        '
        'Separator6
        '
        Me.Separator6.Name = StringTable.StringTable.GetResourceString(1460404)
        '
        'CutMenuItem
        '
        Me.CutMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1460446)), System.Drawing.Image)
        Me.CutMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutMenuItem.Name = StringTable.StringTable.GetResourceString(1460502)
        Me.CutMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X
        Me.CutMenuItem.Text = StringTable.StringTable.GetResourceString(1460546)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1460566)), System.Drawing.Image)
        Me.CopyMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyMenuItem.Name = StringTable.StringTable.GetResourceString(1460624)
        Me.CopyMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C
        Me.CopyMenuItem.Text = StringTable.StringTable.GetResourceString(1460670)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1460686)), System.Drawing.Image)
        Me.PasteMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteMenuItem.Name = StringTable.StringTable.GetResourceString(1460746)
        Me.PasteMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V
        Me.PasteMenuItem.Text = StringTable.StringTable.GetResourceString(1460794)
        '
        'Separator7
        '
        Me.Separator7.Name = StringTable.StringTable.GetResourceString(1460814)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Name = StringTable.StringTable.GetResourceString(1460856)
        Me.SelectAllMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A
        Me.SelectAllMenuItem.Text = StringTable.StringTable.GetResourceString(1460912)
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarMenuItem, Me.StatusBarMenuItem})
        Me.ViewMenu.Name = StringTable.StringTable.GetResourceString(1460934)
        Me.ViewMenu.Text = StringTable.StringTable.GetResourceString(1460954)
        '
        'ToolBarMenuItem
        '
        Me.ToolBarMenuItem.Checked = True
        Me.ToolBarMenuItem.CheckOnClick = True
        Me.ToolBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarMenuItem.Name = StringTable.StringTable.GetResourceString(1460970)
        Me.ToolBarMenuItem.Text = StringTable.StringTable.GetResourceString(1461022)
        '
        'StatusBarMenuItem
        '
        Me.StatusBarMenuItem.Checked = True
        Me.StatusBarMenuItem.CheckOnClick = True
        Me.StatusBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarMenuItem.Name = StringTable.StringTable.GetResourceString(1461044)
        Me.StatusBarMenuItem.Text = StringTable.StringTable.GetResourceString(1461100)
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem})
        Me.ToolsMenu.Name = StringTable.StringTable.GetResourceString(1461124)
        Me.ToolsMenu.Text = StringTable.StringTable.GetResourceString(1461146)
        '
        'MDI_카드결제선택
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = StringTable.StringTable.GetResourceString(1461162)
        Me.Text = StringTable.StringTable.GetResourceString(1461186)
        Me.StatusStrip.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ContentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace

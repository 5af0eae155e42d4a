Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExitApp As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageListTable As System.Windows.Forms.ImageList
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents selPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents tree As System.Windows.Forms.TreeView
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuViewThemes As System.Windows.Forms.MenuItem
    Friend WithEvents MenuViewFonts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuViewKeyboard As System.Windows.Forms.MenuItem
    Friend WithEvents MenuViewSounds As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelpHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents MenuItemRevertTweak As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemApplyTweak As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemResetFactory As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbPreviewTitle As System.Windows.Forms.Label
    Friend WithEvents lbPreviewText As System.Windows.Forms.Label
    Friend WithEvents lbPreviewPicture As System.Windows.Forms.Label
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents MenuViewVisuals As System.Windows.Forms.MenuItem
    Friend WithEvents lbPreviewFont As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemApply As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemRevertLast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemResetFactory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTipMainForm As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuFile = New System.Windows.Forms.MenuItem()
        Me.MenuItemApplyTweak = New System.Windows.Forms.MenuItem()
        Me.MenuItemRevertTweak = New System.Windows.Forms.MenuItem()
        Me.MenuItemResetFactory = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItemExitApp = New System.Windows.Forms.MenuItem()
        Me.MenuView = New System.Windows.Forms.MenuItem()
        Me.MenuViewThemes = New System.Windows.Forms.MenuItem()
        Me.MenuViewFonts = New System.Windows.Forms.MenuItem()
        Me.MenuViewKeyboard = New System.Windows.Forms.MenuItem()
        Me.MenuViewVisuals = New System.Windows.Forms.MenuItem()
        Me.MenuViewSounds = New System.Windows.Forms.MenuItem()
        Me.MenuHelp = New System.Windows.Forms.MenuItem()
        Me.MenuHelpAbout = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuHelpHelp = New System.Windows.Forms.MenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListTable = New System.Windows.Forms.ImageList(Me.components)
        Me.selPanel = New System.Windows.Forms.Panel()
        Me.tree = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemApply = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemRevertLast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemResetFactory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbPreviewPicture = New System.Windows.Forms.Label()
        Me.lbPreviewFont = New System.Windows.Forms.Label()
        Me.picPreview = New System.Windows.Forms.PictureBox()
        Me.lbPreviewText = New System.Windows.Forms.Label()
        Me.lbPreviewTitle = New System.Windows.Forms.Label()
        Me.ButtonHelp = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ToolTipMainForm = New System.Windows.Forms.ToolTip(Me.components)
        Me.selPanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuView, Me.MenuHelp})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemApplyTweak, Me.MenuItemRevertTweak, Me.MenuItemResetFactory, Me.MenuItem9, Me.MenuItemExitApp})
        Me.MenuFile.Text = "&File"
        '
        'MenuItemApplyTweak
        '
        Me.MenuItemApplyTweak.Index = 0
        Me.MenuItemApplyTweak.Text = "Apply Settings"
        '
        'MenuItemRevertTweak
        '
        Me.MenuItemRevertTweak.Index = 1
        Me.MenuItemRevertTweak.Text = "Revert Settings"
        '
        'MenuItemResetFactory
        '
        Me.MenuItemResetFactory.Index = 2
        Me.MenuItemResetFactory.Text = "Reset to factory default"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Text = "-"
        '
        'MenuItemExitApp
        '
        Me.MenuItemExitApp.Index = 4
        Me.MenuItemExitApp.Text = "Exit"
        '
        'MenuView
        '
        Me.MenuView.Index = 1
        Me.MenuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuViewThemes, Me.MenuViewFonts, Me.MenuViewKeyboard, Me.MenuViewVisuals, Me.MenuViewSounds})
        Me.MenuView.Text = "&View"
        '
        'MenuViewThemes
        '
        Me.MenuViewThemes.Index = 0
        Me.MenuViewThemes.Text = "&Themes"
        '
        'MenuViewFonts
        '
        Me.MenuViewFonts.Index = 1
        Me.MenuViewFonts.Text = "&Fonts"
        '
        'MenuViewKeyboard
        '
        Me.MenuViewKeyboard.Index = 2
        Me.MenuViewKeyboard.Text = "&Keyboard"
        '
        'MenuViewVisuals
        '
        Me.MenuViewVisuals.Index = 3
        Me.MenuViewVisuals.Text = "Visualization"
        '
        'MenuViewSounds
        '
        Me.MenuViewSounds.Index = 4
        Me.MenuViewSounds.Text = "&Sounds"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 2
        Me.MenuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuHelpAbout, Me.MenuItem5, Me.MenuHelpHelp})
        Me.MenuHelp.Text = "&Help"
        '
        'MenuHelpAbout
        '
        Me.MenuHelpAbout.Index = 0
        Me.MenuHelpAbout.Text = "&About..."
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "-"
        '
        'MenuHelpHelp
        '
        Me.MenuHelpHelp.Index = 2
        Me.MenuHelpHelp.Text = "Help..."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "TweakDefault.ico")
        Me.ImageList1.Images.SetKeyName(1, "TweakThemes.ico")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "TweakDefault.ico")
        Me.ImageList1.Images.SetKeyName(4, "Fontpanel.ico")
        Me.ImageList1.Images.SetKeyName(5, "InfoPanel.ico")
        Me.ImageList1.Images.SetKeyName(6, "KeyboardPanel.ico")
        Me.ImageList1.Images.SetKeyName(7, "Mousepanel.ico")
        Me.ImageList1.Images.SetKeyName(8, "Screenpanel.ico")
        Me.ImageList1.Images.SetKeyName(9, "SoundPanel.ico")
        Me.ImageList1.Images.SetKeyName(10, "Themepanel.ico")
        '
        'ImageListTable
        '
        Me.ImageListTable.ImageStream = CType(resources.GetObject("ImageListTable.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTable.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTable.Images.SetKeyName(0, "")
        Me.ImageListTable.Images.SetKeyName(1, "")
        Me.ImageListTable.Images.SetKeyName(2, "")
        Me.ImageListTable.Images.SetKeyName(3, "")
        Me.ImageListTable.Images.SetKeyName(4, "")
        Me.ImageListTable.Images.SetKeyName(5, "")
        Me.ImageListTable.Images.SetKeyName(6, "")
        Me.ImageListTable.Images.SetKeyName(7, "")
        Me.ImageListTable.Images.SetKeyName(8, "")
        Me.ImageListTable.Images.SetKeyName(9, "")
        Me.ImageListTable.Images.SetKeyName(10, "")
        '
        'selPanel
        '
        Me.selPanel.BackColor = System.Drawing.Color.White
        Me.selPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.selPanel.Controls.Add(Me.tree)
        Me.selPanel.Location = New System.Drawing.Point(5, 8)
        Me.selPanel.Name = "selPanel"
        Me.selPanel.Size = New System.Drawing.Size(211, 189)
        Me.selPanel.TabIndex = 3
        '
        'tree
        '
        Me.tree.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tree.ContextMenuStrip = Me.ContextMenuStrip1
        Me.tree.FullRowSelect = True
        Me.tree.HideSelection = False
        Me.tree.HotTracking = True
        Me.tree.Location = New System.Drawing.Point(7, 11)
        Me.tree.Name = "tree"
        Me.tree.Size = New System.Drawing.Size(198, 164)
        Me.tree.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemApply, Me.ToolStripSeparator1, Me.ToolStripMenuItemRevertLast, Me.ToolStripMenuItemResetFactory, Me.ToolStripSeparator2, Me.ToolStripMenuItemQuit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 104)
        '
        'ToolStripMenuItemApply
        '
        Me.ToolStripMenuItemApply.Name = "ToolStripMenuItemApply"
        Me.ToolStripMenuItemApply.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItemApply.Text = "Apply"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'ToolStripMenuItemRevertLast
        '
        Me.ToolStripMenuItemRevertLast.Name = "ToolStripMenuItemRevertLast"
        Me.ToolStripMenuItemRevertLast.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItemRevertLast.Text = "Revert to last"
        '
        'ToolStripMenuItemResetFactory
        '
        Me.ToolStripMenuItemResetFactory.Name = "ToolStripMenuItemResetFactory"
        Me.ToolStripMenuItemResetFactory.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItemResetFactory.Text = "Reset to factory default"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'ToolStripMenuItemQuit
        '
        Me.ToolStripMenuItemQuit.Name = "ToolStripMenuItemQuit"
        Me.ToolStripMenuItemQuit.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItemQuit.Text = "Quit"
        '
        'panelMain
        '
        Me.panelMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelMain.CausesValidation = False
        Me.panelMain.ForeColor = System.Drawing.SystemColors.Highlight
        Me.panelMain.Location = New System.Drawing.Point(224, 8)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.panelMain.Size = New System.Drawing.Size(544, 491)
        Me.panelMain.TabIndex = 4
        '
        'ButtonOK
        '
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOK.Location = New System.Drawing.Point(5, 506)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(80, 20)
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "OK"
        '
        'ButtonApply
        '
        Me.ButtonApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonApply.Location = New System.Drawing.Point(92, 506)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(80, 20)
        Me.ButtonApply.TabIndex = 6
        Me.ButtonApply.Text = "Apply"
        '
        'ButtonReset
        '
        Me.ButtonReset.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ButtonReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonReset.Location = New System.Drawing.Point(179, 506)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(80, 20)
        Me.ButtonReset.TabIndex = 7
        Me.ButtonReset.Text = "Reset"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbPreviewPicture)
        Me.Panel1.Controls.Add(Me.lbPreviewFont)
        Me.Panel1.Controls.Add(Me.picPreview)
        Me.Panel1.Controls.Add(Me.lbPreviewText)
        Me.Panel1.Controls.Add(Me.lbPreviewTitle)
        Me.Panel1.Location = New System.Drawing.Point(5, 203)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(211, 296)
        Me.Panel1.TabIndex = 9
        '
        'lbPreviewPicture
        '
        Me.lbPreviewPicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPreviewPicture.Location = New System.Drawing.Point(8, 159)
        Me.lbPreviewPicture.Name = "lbPreviewPicture"
        Me.lbPreviewPicture.Size = New System.Drawing.Size(192, 124)
        Me.lbPreviewPicture.TabIndex = 2
        Me.lbPreviewPicture.Text = "lbPreviewPicture"
        '
        'lbPreviewFont
        '
        Me.lbPreviewFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPreviewFont.Location = New System.Drawing.Point(11, 68)
        Me.lbPreviewFont.Name = "lbPreviewFont"
        Me.lbPreviewFont.Size = New System.Drawing.Size(189, 158)
        Me.lbPreviewFont.TabIndex = 22
        Me.lbPreviewFont.Text = "Test the quick brown fox jumps over the lazy dog 0123456789"
        '
        'picPreview
        '
        Me.picPreview.Image = CType(resources.GetObject("picPreview.Image"), System.Drawing.Image)
        Me.picPreview.Location = New System.Drawing.Point(11, 22)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(189, 154)
        Me.picPreview.TabIndex = 21
        Me.picPreview.TabStop = False
        '
        'lbPreviewText
        '
        Me.lbPreviewText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPreviewText.Location = New System.Drawing.Point(8, 19)
        Me.lbPreviewText.Name = "lbPreviewText"
        Me.lbPreviewText.Size = New System.Drawing.Size(192, 213)
        Me.lbPreviewText.TabIndex = 1
        Me.lbPreviewText.Text = "lbPreviewText"
        '
        'lbPreviewTitle
        '
        Me.lbPreviewTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPreviewTitle.Location = New System.Drawing.Point(8, 3)
        Me.lbPreviewTitle.Name = "lbPreviewTitle"
        Me.lbPreviewTitle.Size = New System.Drawing.Size(192, 16)
        Me.lbPreviewTitle.TabIndex = 0
        Me.lbPreviewTitle.Text = "lbPreviewTitle"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonHelp.ImageIndex = 0
        Me.ButtonHelp.ImageList = Me.ImageList1
        Me.ButtonHelp.Location = New System.Drawing.Point(680, 506)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(85, 20)
        Me.ButtonHelp.TabIndex = 8
        Me.ButtonHelp.Text = "Help"
        Me.ButtonHelp.Visible = False
        '
        'ButtonCancel
        '
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonCancel.Location = New System.Drawing.Point(266, 506)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 20)
        Me.ButtonCancel.TabIndex = 10
        Me.ButtonCancel.Text = "Cancel"
        '
        'Form1
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.Separator
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(772, 534)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.ButtonApply)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.selPanel)
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.ButtonHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Tweak SAP GUI"
        Me.selPanel.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

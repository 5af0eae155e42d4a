<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneThemesSystems
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PaneThemesSystems))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.titleInfo = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.PaneIcon = New System.Windows.Forms.PictureBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.LabelSystems = New System.Windows.Forms.Label()
        Me.LabelThemes = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.ImageListSAPLogon = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.titleInfo)
        Me.Panel3.Controls.Add(Me.title)
        Me.Panel3.Controls.Add(Me.PaneIcon)
        Me.Panel3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(592, 64)
        Me.Panel3.TabIndex = 11
        '
        'titleInfo
        '
        Me.titleInfo.Location = New System.Drawing.Point(64, 32)
        Me.titleInfo.Name = "titleInfo"
        Me.titleInfo.Size = New System.Drawing.Size(520, 26)
        Me.titleInfo.TabIndex = 6
        Me.titleInfo.Text = "Assign themes or theme color variation to your systems."
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "System to Theme Assignment"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = CType(resources.GetObject("PaneIcon.Image"), System.Drawing.Image)
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.ImageList = Me.ImageListSAPLogon
        Me.TreeView1.Location = New System.Drawing.Point(72, 144)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(248, 328)
        Me.TreeView1.TabIndex = 12
        '
        'TreeView2
        '
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView2.ImageIndex = -1
        Me.TreeView2.Location = New System.Drawing.Point(328, 144)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.SelectedImageIndex = -1
        Me.TreeView2.Size = New System.Drawing.Size(208, 176)
        Me.TreeView2.TabIndex = 13
        '
        'LabelSystems
        '
        Me.LabelSystems.Location = New System.Drawing.Point(72, 128)
        Me.LabelSystems.Name = "LabelSystems"
        Me.LabelSystems.Size = New System.Drawing.Size(152, 16)
        Me.LabelSystems.TabIndex = 14
        Me.LabelSystems.Text = "Available Systems"
        '
        'LabelThemes
        '
        Me.LabelThemes.Location = New System.Drawing.Point(328, 128)
        Me.LabelThemes.Name = "LabelThemes"
        Me.LabelThemes.Size = New System.Drawing.Size(168, 16)
        Me.LabelThemes.TabIndex = 15
        Me.LabelThemes.Text = "Available Themes and Colors"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(328, 328)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(208, 144)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'LabelInfo
        '
        Me.LabelInfo.Location = New System.Drawing.Point(72, 80)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(504, 40)
        Me.LabelInfo.TabIndex = 17
        Me.LabelInfo.Text = "Available Systems"
        '
        'ImageListSAPLogon
        '
        Me.ImageListSAPLogon.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSAPLogon.ImageStream = CType(resources.GetObject("ImageListSAPLogon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSAPLogon.TransparentColor = System.Drawing.Color.Transparent
        '
        'PaneThemesSystems
        '
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelThemes)
        Me.Controls.Add(Me.LabelSystems)
        Me.Controls.Add(Me.TreeView2)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "PaneThemesSystems"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSystems As System.Windows.Forms.Label
    Friend WithEvents LabelThemes As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ImageListSAPLogon As System.Windows.Forms.ImageList

End Class

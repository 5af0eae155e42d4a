<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneThemes2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListTable As System.Windows.Forms.ImageList
    Friend WithEvents ListOfColors As System.Windows.Forms.ListView
    Friend WithEvents LabelListOfColors As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents LabelProperties As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ButtonRestoreDefault As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneThemes2))
        Me.PaneAccPage1 = New System.Windows.Forms.Panel()
        Me.ButtonRestoreDefault = New System.Windows.Forms.Button()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.LabelProperties = New System.Windows.Forms.Label()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.LabelListOfColors = New System.Windows.Forms.Label()
        Me.ListOfColors = New System.Windows.Forms.ListView()
        Me.ImageListTable = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.titleInfo = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.PaneIcon = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.ButtonRestoreDefault)
        Me.PaneAccPage1.Controls.Add(Me.LabelInfo)
        Me.PaneAccPage1.Controls.Add(Me.LabelProperties)
        Me.PaneAccPage1.Controls.Add(Me.PropertyGrid1)
        Me.PaneAccPage1.Controls.Add(Me.LabelListOfColors)
        Me.PaneAccPage1.Controls.Add(Me.ListOfColors)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 12
        '
        'ButtonRestoreDefault
        '
        Me.ButtonRestoreDefault.Location = New System.Drawing.Point(64, 376)
        Me.ButtonRestoreDefault.Name = "ButtonRestoreDefault"
        Me.ButtonRestoreDefault.Size = New System.Drawing.Size(120, 24)
        Me.ButtonRestoreDefault.TabIndex = 27
        Me.ButtonRestoreDefault.Text = "Restore to Default"
        '
        'LabelInfo
        '
        Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInfo.Location = New System.Drawing.Point(64, 72)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(448, 40)
        Me.LabelInfo.TabIndex = 26
        Me.LabelInfo.Text = "Label1"
        '
        'LabelProperties
        '
        Me.LabelProperties.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProperties.Location = New System.Drawing.Point(288, 112)
        Me.LabelProperties.Name = "LabelProperties"
        Me.LabelProperties.Size = New System.Drawing.Size(224, 16)
        Me.LabelProperties.TabIndex = 25
        Me.LabelProperties.Text = "Label1"
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.CommandsForeColor = System.Drawing.SystemColors.Highlight
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGrid1.Location = New System.Drawing.Point(288, 128)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(288, 240)
        Me.PropertyGrid1.TabIndex = 24
        Me.PropertyGrid1.ToolbarVisible = False
        '
        'LabelListOfColors
        '
        Me.LabelListOfColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelListOfColors.Location = New System.Drawing.Point(64, 112)
        Me.LabelListOfColors.Name = "LabelListOfColors"
        Me.LabelListOfColors.Size = New System.Drawing.Size(216, 16)
        Me.LabelListOfColors.TabIndex = 14
        Me.LabelListOfColors.Text = "Label1"
        '
        'ListOfColors
        '
        Me.ListOfColors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListOfColors.Location = New System.Drawing.Point(64, 128)
        Me.ListOfColors.Name = "ListOfColors"
        Me.ListOfColors.Size = New System.Drawing.Size(216, 240)
        Me.ListOfColors.SmallImageList = Me.ImageListTable
        Me.ListOfColors.TabIndex = 13
        Me.ListOfColors.UseCompatibleStateImageBehavior = False
        Me.ListOfColors.View = System.Windows.Forms.View.List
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
        Me.Panel3.TabIndex = 10
        '
        'titleInfo
        '
        Me.titleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.titleInfo.Location = New System.Drawing.Point(64, 32)
        Me.titleInfo.Name = "titleInfo"
        Me.titleInfo.Size = New System.Drawing.Size(520, 26)
        Me.titleInfo.TabIndex = 6
        Me.titleInfo.Text = "Change visual styles and colors to your personal  taste..."
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "Colors in Lists"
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
        'PaneThemes2
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneThemes2"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

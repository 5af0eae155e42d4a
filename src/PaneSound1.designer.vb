Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PaneSound1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As IContainer

    Friend WithEvents ImageListSounds As ImageList
    Friend WithEvents PaneAccPage1 As Panel
    Friend WithEvents ListViewSounds As ListView
    Friend WithEvents LabelSoundsTitle As Label
    Friend WithEvents CheckboxSound As CheckBox
    Friend WithEvents LabelCheckboxInfo As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents titleInfo As Label
    Friend WithEvents title As Label
    Friend WithEvents PaneIcon As PictureBox
    Friend WithEvents ButtonPlay As Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneSound1))
        Me.ImageListSounds = New System.Windows.Forms.ImageList(Me.components)
        Me.PaneAccPage1 = New System.Windows.Forms.Panel()
        Me.ListViewSounds = New System.Windows.Forms.ListView()
        Me.LabelSoundsTitle = New System.Windows.Forms.Label()
        Me.CheckboxSound = New System.Windows.Forms.CheckBox()
        Me.LabelCheckboxInfo = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.titleInfo = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.PaneIcon = New System.Windows.Forms.PictureBox()
        Me.ButtonPlay = New System.Windows.Forms.Button()
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageListSounds
        '
        Me.ImageListSounds.ImageStream = CType(resources.GetObject("ImageListSounds.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSounds.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSounds.Images.SetKeyName(0, "")
        Me.ImageListSounds.Images.SetKeyName(1, "")
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.ListViewSounds)
        Me.PaneAccPage1.Controls.Add(Me.LabelSoundsTitle)
        Me.PaneAccPage1.Controls.Add(Me.CheckboxSound)
        Me.PaneAccPage1.Controls.Add(Me.LabelCheckboxInfo)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.Controls.Add(Me.ButtonPlay)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 14
        '
        'ListViewSounds
        '
        Me.ListViewSounds.BackColor = System.Drawing.SystemColors.Window
        Me.ListViewSounds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSounds.FullRowSelect = True
        Me.ListViewSounds.HideSelection = False
        Me.ListViewSounds.Location = New System.Drawing.Point(96, 168)
        Me.ListViewSounds.MultiSelect = False
        Me.ListViewSounds.Name = "ListViewSounds"
        Me.ListViewSounds.Size = New System.Drawing.Size(344, 224)
        Me.ListViewSounds.SmallImageList = Me.ImageListSounds
        Me.ListViewSounds.TabIndex = 16
        Me.ListViewSounds.UseCompatibleStateImageBehavior = False
        Me.ListViewSounds.View = System.Windows.Forms.View.List
        '
        'LabelSoundsTitle
        '
        Me.LabelSoundsTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSoundsTitle.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LabelSoundsTitle.Location = New System.Drawing.Point(64, 144)
        Me.LabelSoundsTitle.Name = "LabelSoundsTitle"
        Me.LabelSoundsTitle.Size = New System.Drawing.Size(376, 16)
        Me.LabelSoundsTitle.TabIndex = 15
        Me.LabelSoundsTitle.Text = "LabelSoundsTitle"
        '
        'CheckboxSound
        '
        Me.CheckboxSound.Checked = True
        Me.CheckboxSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckboxSound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckboxSound.Location = New System.Drawing.Point(64, 72)
        Me.CheckboxSound.Name = "CheckboxSound"
        Me.CheckboxSound.Size = New System.Drawing.Size(376, 24)
        Me.CheckboxSound.TabIndex = 13
        Me.CheckboxSound.Text = "CheckBoxSound"
        '
        'LabelCheckboxInfo
        '
        Me.LabelCheckboxInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCheckboxInfo.Location = New System.Drawing.Point(80, 96)
        Me.LabelCheckboxInfo.Name = "LabelCheckboxInfo"
        Me.LabelCheckboxInfo.Size = New System.Drawing.Size(368, 33)
        Me.LabelCheckboxInfo.TabIndex = 12
        Me.LabelCheckboxInfo.Text = "LabelCheckboxInfo"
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
        Me.titleInfo.Size = New System.Drawing.Size(476, 26)
        Me.titleInfo.TabIndex = 6
        Me.titleInfo.Text = "Activate additional sound output as perception  confirmations."
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "Sound Settings"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = Global.TweakGUI.My.Resources.Resources.SoundPanel1
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'ButtonPlay
        '
        Me.ButtonPlay.AccessibleDescription = "Press button to display selected sound"
        Me.ButtonPlay.AccessibleName = "Play Button"
        Me.ButtonPlay.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ButtonPlay.ImageIndex = 0
        Me.ButtonPlay.ImageList = Me.ImageListSounds
        Me.ButtonPlay.Location = New System.Drawing.Point(64, 168)
        Me.ButtonPlay.Name = "ButtonPlay"
        Me.ButtonPlay.Size = New System.Drawing.Size(21, 21)
        Me.ButtonPlay.TabIndex = 14
        '
        'PaneSound1
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneSound1"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PaneSoundOverview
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

    Friend WithEvents PaneAccPage1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents titleInfo As Label
    Friend WithEvents title As Label
    Friend WithEvents PaneIcon As PictureBox
    Friend WithEvents ImageListSounds As ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneSoundOverview))
        Me.PaneAccPage1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.titleInfo = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.PaneIcon = New System.Windows.Forms.PictureBox()
        Me.ImageListSounds = New System.Windows.Forms.ImageList(Me.components)
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 13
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
        Me.PaneIcon.Image = CType(resources.GetObject("PaneIcon.Image"), System.Drawing.Image)
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'ImageListSounds
        '
        Me.ImageListSounds.ImageStream = CType(resources.GetObject("ImageListSounds.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSounds.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSounds.Images.SetKeyName(0, "")
        Me.ImageListSounds.Images.SetKeyName(1, "")
        '
        'PaneSoundOverview
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneSoundOverview"
        Me.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

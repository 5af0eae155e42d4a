<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneThemes1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lvMenu As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents lbMessage As System.Windows.Forms.Label
    Friend WithEvents iconMessage As System.Windows.Forms.PictureBox
    Friend WithEvents ckUseAccMode As System.Windows.Forms.CheckBox
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneThemes1))
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.ckUseAccMode = New System.Windows.Forms.CheckBox
        Me.lbMessage = New System.Windows.Forms.Label
        Me.iconMessage = New System.Windows.Forms.PictureBox
        Me.lvMenu = New System.Windows.Forms.ListView
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.titleInfo = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.PaneIcon = New System.Windows.Forms.PictureBox
        Me.PaneAccPage1.SuspendLayout()
        CType(Me.iconMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.ckUseAccMode)
        Me.PaneAccPage1.Controls.Add(Me.lbMessage)
        Me.PaneAccPage1.Controls.Add(Me.iconMessage)
        Me.PaneAccPage1.Controls.Add(Me.lvMenu)
        Me.PaneAccPage1.Controls.Add(Me.LabelInfo)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.TabIndex = 11
        '
        'ckUseAccMode
        '
        Me.ckUseAccMode.AutoSize = True
        Me.ckUseAccMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckUseAccMode.Location = New System.Drawing.Point(63, 415)
        Me.ckUseAccMode.Name = "ckUseAccMode"
        Me.ckUseAccMode.Size = New System.Drawing.Size(135, 17)
        Me.ckUseAccMode.TabIndex = 26
        Me.ckUseAccMode.Text = "Use Accessibility Mode"
        Me.ckUseAccMode.UseVisualStyleBackColor = True
        '
        'lbMessage
        '
        Me.lbMessage.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lbMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMessage.Location = New System.Drawing.Point(64, 451)
        Me.lbMessage.Name = "lbMessage"
        Me.lbMessage.Size = New System.Drawing.Size(458, 32)
        Me.lbMessage.TabIndex = 23
        Me.lbMessage.Text = "lbMessage"
        Me.lbMessage.Visible = False
        '
        'iconMessage
        '
        Me.iconMessage.Image = My.Resources.Resources.Warning
        Me.iconMessage.Location = New System.Drawing.Point(8, 435)
        Me.iconMessage.Name = "iconMessage"
        Me.iconMessage.Size = New System.Drawing.Size(50, 51)
        Me.iconMessage.TabIndex = 24
        Me.iconMessage.TabStop = False
        Me.iconMessage.Visible = False
        '
        'lvMenu
        '
        Me.lvMenu.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvMenu.FullRowSelect = True
        Me.lvMenu.HideSelection = False
        Me.lvMenu.LargeImageList = Me.ImageList2
        Me.lvMenu.Location = New System.Drawing.Point(63, 118)
        Me.lvMenu.MultiSelect = False
        Me.lvMenu.Name = "lvMenu"
        Me.lvMenu.ShowItemToolTips = True
        If (String.Compare(SAPGUI.GetDomain(), "SAP_ALL", True) = 0) Then
            Me.lvMenu.Size = New System.Drawing.Size(459, 288)
        Else
            Me.lvMenu.Size = New System.Drawing.Size(459, 330)
        End If
        Me.lvMenu.SmallImageList = Me.ImageList1
        Me.lvMenu.TabIndex = 25
        Me.lvMenu.UseCompatibleStateImageBehavior = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "iconThemeNova.ico")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "")
        Me.ImageList2.Images.SetKeyName(14, "")
        Me.ImageList2.Images.SetKeyName(15, "iconThemeNovaDef.ico")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        '
        'LabelInfo
        '
        Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInfo.Location = New System.Drawing.Point(64, 81)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(458, 48)
        Me.LabelInfo.TabIndex = 12
        Me.LabelInfo.Text = "Lorem ipsum blubb di plapper smörebröd röm dööm dööm hoppsali hoppsala"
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
        Me.title.Text = "Visual Themes && Styles"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = My.Resources.Resources.Themepanel
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'PaneThemes1
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneThemes1"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.PaneAccPage1.PerformLayout()
        CType(Me.iconMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

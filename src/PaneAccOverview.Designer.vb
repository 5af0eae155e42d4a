<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneAccOverview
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
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.titleInfo = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.PaneIcon = New System.Windows.Forms.PictureBox
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.LabelInfo)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 12
        '
        'LabelInfo
        '
        Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInfo.Location = New System.Drawing.Point(64, 72)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(384, 304)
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
        Me.titleInfo.Text = "titleinfo"
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "title"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = My.Resources.KeyboardPanel1
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'PaneAccOverview
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneAccOverview"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

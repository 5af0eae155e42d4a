Partial Class PaneMessage
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents PaneIconError As System.Windows.Forms.PictureBox
    Friend WithEvents PaneIconInfo As System.Windows.Forms.PictureBox
    Friend WithEvents PaneIconSuccess As System.Windows.Forms.PictureBox
    Friend WithEvents PaneIconWarning As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipPaneMessage As System.Windows.Forms.ToolTip
    Friend WithEvents LinkCheckWorkstation As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelCheckWorkstation As System.Windows.Forms.Label
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ImageListStates As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaneMessage))
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.LabelCheckWorkstation = New System.Windows.Forms.Label
        Me.LinkCheckWorkstation = New System.Windows.Forms.LinkLabel
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PaneIconWarning = New System.Windows.Forms.PictureBox
        Me.PaneIconSuccess = New System.Windows.Forms.PictureBox
        Me.PaneIconInfo = New System.Windows.Forms.PictureBox
        Me.PaneIconError = New System.Windows.Forms.PictureBox
        Me.titleInfo = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.ImageListStates = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTipPaneMessage = New System.Windows.Forms.ToolTip(Me.components)
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIconWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaneIconSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaneIconInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaneIconError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.LabelCheckWorkstation)
        Me.PaneAccPage1.Controls.Add(Me.LinkCheckWorkstation)
        Me.PaneAccPage1.Controls.Add(Me.LabelInfo)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 14
        '
        'LabelCheckWorkstation
        '
        Me.LabelCheckWorkstation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCheckWorkstation.Location = New System.Drawing.Point(65, 400)
        Me.LabelCheckWorkstation.Name = "LabelCheckWorkstation"
        Me.LabelCheckWorkstation.Size = New System.Drawing.Size(432, 15)
        Me.LabelCheckWorkstation.TabIndex = 24
        Me.LabelCheckWorkstation.Text = "LabelCheckWorkstation"
        '
        'LinkCheckWorkstation
        '
        Me.LinkCheckWorkstation.AutoSize = True
        Me.LinkCheckWorkstation.Location = New System.Drawing.Point(64, 375)
        Me.LinkCheckWorkstation.Name = "LinkCheckWorkstation"
        Me.LinkCheckWorkstation.Size = New System.Drawing.Size(115, 13)
        Me.LinkCheckWorkstation.TabIndex = 14
        Me.LinkCheckWorkstation.TabStop = True
        Me.LinkCheckWorkstation.Text = "LinkCheckWorkstation"
        '
        'LabelInfo
        '
        Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInfo.Location = New System.Drawing.Point(64, 80)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(470, 271)
        Me.LabelInfo.TabIndex = 11
        Me.LabelInfo.Text = "Label1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.PaneIconWarning)
        Me.Panel3.Controls.Add(Me.PaneIconSuccess)
        Me.Panel3.Controls.Add(Me.PaneIconInfo)
        Me.Panel3.Controls.Add(Me.PaneIconError)
        Me.Panel3.Controls.Add(Me.titleInfo)
        Me.Panel3.Controls.Add(Me.title)
        Me.Panel3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(592, 64)
        Me.Panel3.TabIndex = 10
        '
        'PaneIconWarning
        '
        Me.PaneIconWarning.Image = My.Resources.Resources.Warning
        Me.PaneIconWarning.Location = New System.Drawing.Point(10, 8)
        Me.PaneIconWarning.Name = "PaneIconWarning"
        Me.PaneIconWarning.Size = New System.Drawing.Size(48, 50)
        Me.PaneIconWarning.TabIndex = 15
        Me.PaneIconWarning.TabStop = False
        '
        'PaneIconSuccess
        '
        Me.PaneIconSuccess.Image = My.Resources.Resources.Success
        Me.PaneIconSuccess.Location = New System.Drawing.Point(10, 8)
        Me.PaneIconSuccess.Name = "PaneIconSuccess"
        Me.PaneIconSuccess.Size = New System.Drawing.Size(48, 50)
        Me.PaneIconSuccess.TabIndex = 14
        Me.PaneIconSuccess.TabStop = False
        '
        'PaneIconInfo
        '
        Me.PaneIconInfo.Image = My.Resources.Resources.Info
        Me.PaneIconInfo.Location = New System.Drawing.Point(10, 8)
        Me.PaneIconInfo.Name = "PaneIconInfo"
        Me.PaneIconInfo.Size = New System.Drawing.Size(48, 50)
        Me.PaneIconInfo.TabIndex = 13
        Me.PaneIconInfo.TabStop = False
        '
        'PaneIconError
        '
        Me.PaneIconError.Image = My.Resources.Resources.Errorbox
        Me.PaneIconError.Location = New System.Drawing.Point(10, 8)
        Me.PaneIconError.Name = "PaneIconError"
        Me.PaneIconError.Size = New System.Drawing.Size(48, 50)
        Me.PaneIconError.TabIndex = 12
        Me.PaneIconError.TabStop = False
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
        'ImageListStates
        '
        Me.ImageListStates.ImageStream = CType(resources.GetObject("ImageListStates.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStates.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListStates.Images.SetKeyName(0, "")
        Me.ImageListStates.Images.SetKeyName(1, "")
        Me.ImageListStates.Images.SetKeyName(2, "")
        '
        'PaneMessage
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneMessage"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.PaneAccPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIconWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaneIconSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaneIconInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaneIconError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class PaneAcc1
    Inherits System.Windows.Forms.UserControl

    'PaneAcc1 overrides Dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents TitleInfo As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents messageIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lbMessage As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TitleInfo = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.Label
        Me.PaneIcon = New System.Windows.Forms.PictureBox
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.grpUnicodeFonts = New System.Windows.Forms.GroupBox
        Me.lbUPF = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbUPFEdit = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.lbUFF = New System.Windows.Forms.Label
        Me.lbUFFEdit = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.grpAsciiFonts = New System.Windows.Forms.GroupBox
        Me.LabelPF = New System.Windows.Forms.Label
        Me.TextFontNamePF = New System.Windows.Forms.TextBox
        Me.btRevertFF = New System.Windows.Forms.Button
        Me.btRevertPF = New System.Windows.Forms.Button
        Me.lbPFEdit = New System.Windows.Forms.Label
        Me.btFontDialogPF = New System.Windows.Forms.Button
        Me.LabelFF = New System.Windows.Forms.Label
        Me.lbFFEdit = New System.Windows.Forms.Label
        Me.TextFontNameFF = New System.Windows.Forms.TextBox
        Me.btFontDialogFF = New System.Windows.Forms.Button
        Me.lbMessage = New System.Windows.Forms.Label
        Me.messageIcon = New System.Windows.Forms.PictureBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolTipPaneAcc1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaneAccPage1.SuspendLayout()
        Me.grpUnicodeFonts.SuspendLayout()
        Me.grpAsciiFonts.SuspendLayout()
        CType(Me.messageIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.TitleInfo)
        Me.Panel3.Controls.Add(Me.Title)
        Me.Panel3.Controls.Add(Me.PaneIcon)
        Me.Panel3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(592, 64)
        Me.Panel3.TabIndex = 10
        '
        'TitleInfo
        '
        Me.TitleInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.TitleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TitleInfo.Location = New System.Drawing.Point(69, 32)
        Me.TitleInfo.Name = "TitleInfo"
        Me.TitleInfo.Size = New System.Drawing.Size(520, 26)
        Me.TitleInfo.TabIndex = 6
        Me.TitleInfo.Text = "titleInfo"
        '
        'Title
        '
        Me.Title.AccessibleDescription = ""
        Me.Title.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.Title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(64, 8)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(520, 24)
        Me.Title.TabIndex = 5
        Me.Title.Text = "Title"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = My.Resources.Resources.Fontpanel1
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.grpUnicodeFonts)
        Me.PaneAccPage1.Controls.Add(Me.grpAsciiFonts)
        Me.PaneAccPage1.Controls.Add(Me.lbMessage)
        Me.PaneAccPage1.Controls.Add(Me.messageIcon)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.TabIndex = 0
        '
        'grpUnicodeFonts
        '
        Me.grpUnicodeFonts.Controls.Add(Me.lbUPF)
        Me.grpUnicodeFonts.Controls.Add(Me.TextBox1)
        Me.grpUnicodeFonts.Controls.Add(Me.Button1)
        Me.grpUnicodeFonts.Controls.Add(Me.Button2)
        Me.grpUnicodeFonts.Controls.Add(Me.lbUPFEdit)
        Me.grpUnicodeFonts.Controls.Add(Me.Button3)
        Me.grpUnicodeFonts.Controls.Add(Me.lbUFF)
        Me.grpUnicodeFonts.Controls.Add(Me.lbUFFEdit)
        Me.grpUnicodeFonts.Controls.Add(Me.TextBox2)
        Me.grpUnicodeFonts.Controls.Add(Me.Button4)
        Me.grpUnicodeFonts.Location = New System.Drawing.Point(68, 287)
        Me.grpUnicodeFonts.Name = "grpUnicodeFonts"
        Me.grpUnicodeFonts.Size = New System.Drawing.Size(463, 138)
        Me.grpUnicodeFonts.TabIndex = 33
        Me.grpUnicodeFonts.TabStop = False
        Me.grpUnicodeFonts.Text = "Unicode Fonts"
        Me.grpUnicodeFonts.Visible = False
        '
        'lbUPF
        '
        Me.lbUPF.Location = New System.Drawing.Point(6, 24)
        Me.lbUPF.Name = "lbUPF"
        Me.lbUPF.Size = New System.Drawing.Size(160, 16)
        Me.lbUPF.TabIndex = 46
        Me.lbUPF.Text = "lbUPF"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(76, 41)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "TextBox1"
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(328, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 21)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Revert to Default"
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(328, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 21)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Revert to Default"
        '
        'lbUPFEdit
        '
        Me.lbUPFEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbUPFEdit.Location = New System.Drawing.Point(6, 45)
        Me.lbUPFEdit.Name = "lbUPFEdit"
        Me.lbUPFEdit.Size = New System.Drawing.Size(64, 16)
        Me.lbUPFEdit.TabIndex = 48
        Me.lbUPFEdit.Text = "lbUPFEdit"
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(298, 41)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 21)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "..."
        '
        'lbUFF
        '
        Me.lbUFF.Location = New System.Drawing.Point(6, 78)
        Me.lbUFF.Name = "lbUFF"
        Me.lbUFF.Size = New System.Drawing.Size(160, 16)
        Me.lbUFF.TabIndex = 47
        Me.lbUFF.Text = "lbUFF"
        '
        'lbUFFEdit
        '
        Me.lbUFFEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbUFFEdit.Location = New System.Drawing.Point(6, 99)
        Me.lbUFFEdit.Name = "lbUFFEdit"
        Me.lbUFFEdit.Size = New System.Drawing.Size(64, 16)
        Me.lbUFFEdit.TabIndex = 49
        Me.lbUFFEdit.Text = "lbUFFEdit"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(76, 99)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(216, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = "TextBox2"
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(298, 99)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 21)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "..."
        '
        'grpAsciiFonts
        '
        Me.grpAsciiFonts.Controls.Add(Me.LabelPF)
        Me.grpAsciiFonts.Controls.Add(Me.TextFontNamePF)
        Me.grpAsciiFonts.Controls.Add(Me.btRevertFF)
        Me.grpAsciiFonts.Controls.Add(Me.btRevertPF)
        Me.grpAsciiFonts.Controls.Add(Me.lbPFEdit)
        Me.grpAsciiFonts.Controls.Add(Me.btFontDialogPF)
        Me.grpAsciiFonts.Controls.Add(Me.LabelFF)
        Me.grpAsciiFonts.Controls.Add(Me.lbFFEdit)
        Me.grpAsciiFonts.Controls.Add(Me.TextFontNameFF)
        Me.grpAsciiFonts.Controls.Add(Me.btFontDialogFF)
        Me.grpAsciiFonts.Location = New System.Drawing.Point(68, 89)
        Me.grpAsciiFonts.Name = "grpAsciiFonts"
        Me.grpAsciiFonts.Size = New System.Drawing.Size(463, 192)
        Me.grpAsciiFonts.TabIndex = 32
        Me.grpAsciiFonts.TabStop = False
        Me.grpAsciiFonts.Text = "Default Fonts"
        '
        'LabelPF
        '
        Me.LabelPF.Location = New System.Drawing.Point(6, 28)
        Me.LabelPF.Name = "LabelPF"
        Me.LabelPF.Size = New System.Drawing.Size(160, 16)
        Me.LabelPF.TabIndex = 20
        Me.LabelPF.Text = "LabelPF"
        '
        'TextFontNamePF
        '
        Me.TextFontNamePF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFontNamePF.Location = New System.Drawing.Point(9, 68)
        Me.TextFontNamePF.Name = "TextFontNamePF"
        Me.TextFontNamePF.ReadOnly = True
        Me.TextFontNamePF.Size = New System.Drawing.Size(283, 20)
        Me.TextFontNamePF.TabIndex = 0
        Me.TextFontNamePF.Text = "TextFontNamePF"
        '
        'btRevertFF
        '
        Me.btRevertFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btRevertFF.Location = New System.Drawing.Point(328, 147)
        Me.btRevertFF.Name = "btRevertFF"
        Me.btRevertFF.Size = New System.Drawing.Size(112, 21)
        Me.btRevertFF.TabIndex = 5
        Me.btRevertFF.Text = "Revert to Default"
        '
        'btRevertPF
        '
        Me.btRevertPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btRevertPF.Location = New System.Drawing.Point(328, 68)
        Me.btRevertPF.Name = "btRevertPF"
        Me.btRevertPF.Size = New System.Drawing.Size(112, 21)
        Me.btRevertPF.TabIndex = 2
        Me.btRevertPF.Text = "Revert to Default"
        '
        'lbPFEdit
        '
        Me.lbPFEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbPFEdit.Location = New System.Drawing.Point(6, 49)
        Me.lbPFEdit.Name = "lbPFEdit"
        Me.lbPFEdit.Size = New System.Drawing.Size(434, 16)
        Me.lbPFEdit.TabIndex = 24
        Me.lbPFEdit.Text = "lbPFEdit"
        '
        'btFontDialogPF
        '
        Me.btFontDialogPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btFontDialogPF.Location = New System.Drawing.Point(298, 68)
        Me.btFontDialogPF.Name = "btFontDialogPF"
        Me.btFontDialogPF.Size = New System.Drawing.Size(24, 21)
        Me.btFontDialogPF.TabIndex = 1
        Me.btFontDialogPF.Text = "..."
        '
        'LabelFF
        '
        Me.LabelFF.Location = New System.Drawing.Point(6, 103)
        Me.LabelFF.Name = "LabelFF"
        Me.LabelFF.Size = New System.Drawing.Size(160, 16)
        Me.LabelFF.TabIndex = 21
        Me.LabelFF.Text = "LabelFF"
        '
        'lbFFEdit
        '
        Me.lbFFEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbFFEdit.Location = New System.Drawing.Point(6, 124)
        Me.lbFFEdit.Name = "lbFFEdit"
        Me.lbFFEdit.Size = New System.Drawing.Size(434, 16)
        Me.lbFFEdit.TabIndex = 26
        Me.lbFFEdit.Text = "lbFFEdit"
        '
        'TextFontNameFF
        '
        Me.TextFontNameFF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFontNameFF.Location = New System.Drawing.Point(9, 147)
        Me.TextFontNameFF.Name = "TextFontNameFF"
        Me.TextFontNameFF.ReadOnly = True
        Me.TextFontNameFF.Size = New System.Drawing.Size(283, 20)
        Me.TextFontNameFF.TabIndex = 3
        Me.TextFontNameFF.Text = "TextFontNameFF"
        '
        'btFontDialogFF
        '
        Me.btFontDialogFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btFontDialogFF.Location = New System.Drawing.Point(298, 147)
        Me.btFontDialogFF.Name = "btFontDialogFF"
        Me.btFontDialogFF.Size = New System.Drawing.Size(24, 21)
        Me.btFontDialogFF.TabIndex = 4
        Me.btFontDialogFF.Text = "..."
        '
        'lbMessage
        '
        Me.lbMessage.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lbMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMessage.Location = New System.Drawing.Point(64, 446)
        Me.lbMessage.Name = "lbMessage"
        Me.lbMessage.Size = New System.Drawing.Size(477, 32)
        Me.lbMessage.TabIndex = 0
        Me.lbMessage.Text = "lbMessage"
        Me.lbMessage.Visible = False
        '
        'messageIcon
        '
        Me.messageIcon.Image = My.Resources.Resources.Info
        Me.messageIcon.Location = New System.Drawing.Point(8, 429)
        Me.messageIcon.Name = "messageIcon"
        Me.messageIcon.Size = New System.Drawing.Size(50, 51)
        Me.messageIcon.TabIndex = 22
        Me.messageIcon.TabStop = False
        Me.messageIcon.Visible = False
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.ScriptsOnly = True
        Me.FontDialog1.ShowEffects = False
        '
        'PaneAcc1
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneAcc1"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaneAccPage1.ResumeLayout(False)
        Me.grpUnicodeFonts.ResumeLayout(False)
        Me.grpUnicodeFonts.PerformLayout()
        Me.grpAsciiFonts.ResumeLayout(False)
        Me.grpAsciiFonts.PerformLayout()
        CType(Me.messageIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpUnicodeFonts As System.Windows.Forms.GroupBox
    Friend WithEvents lbUPF As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbUPFEdit As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lbUFF As System.Windows.Forms.Label
    Friend WithEvents lbUFFEdit As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents grpAsciiFonts As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPF As System.Windows.Forms.Label
    Friend WithEvents TextFontNamePF As System.Windows.Forms.TextBox
    Friend WithEvents btRevertFF As System.Windows.Forms.Button
    Friend WithEvents btRevertPF As System.Windows.Forms.Button
    Friend WithEvents lbPFEdit As System.Windows.Forms.Label
    Friend WithEvents btFontDialogPF As System.Windows.Forms.Button
    Friend WithEvents LabelFF As System.Windows.Forms.Label
    Friend WithEvents lbFFEdit As System.Windows.Forms.Label
    Friend WithEvents TextFontNameFF As System.Windows.Forms.TextBox
    Friend WithEvents btFontDialogFF As System.Windows.Forms.Button
    Friend WithEvents ToolTipPaneAcc1 As System.Windows.Forms.ToolTip

End Class

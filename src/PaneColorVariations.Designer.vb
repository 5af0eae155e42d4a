<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> 
Partial Class PaneColorVariations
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
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents LabelForeTo2 As System.Windows.Forms.Label
    Friend WithEvents LabelForeFrom2 As System.Windows.Forms.Label
    Friend WithEvents LabelForeTo1 As System.Windows.Forms.Label
    Friend WithEvents LabelForeFrom1 As System.Windows.Forms.Label
    Friend WithEvents LabelBackFrom2 As System.Windows.Forms.Label
    Friend WithEvents LabelBackTo1 As System.Windows.Forms.Label
    Friend WithEvents LabelBackFrom1 As System.Windows.Forms.Label
    Friend WithEvents LabelBackTo2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLink As System.Windows.Forms.CheckBox
    Friend WithEvents PicForeTo As System.Windows.Forms.PictureBox
    Friend WithEvents SliderForeTo As System.Windows.Forms.TrackBar
    Friend WithEvents PicForeFrom As System.Windows.Forms.PictureBox
    Friend WithEvents SliderForeFrom As System.Windows.Forms.TrackBar
    Friend WithEvents PicBackFrom As System.Windows.Forms.PictureBox
    Friend WithEvents SliderBackFrom As System.Windows.Forms.TrackBar
    Friend WithEvents SliderBackTo As System.Windows.Forms.TrackBar
    Friend WithEvents PicBackTo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTextFrom As System.Windows.Forms.Label
    Friend WithEvents LabelTextTo As System.Windows.Forms.Label
    Friend WithEvents TextFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextTo As System.Windows.Forms.TextBox
    Friend WithEvents PicForeToDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackToDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxFore As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxBack As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxColors As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents LabelTime2 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PaneColorVariations))
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LabelForeTo2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PicForeTo = New System.Windows.Forms.PictureBox
        Me.SliderForeTo = New System.Windows.Forms.TrackBar
        Me.titleInfo = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.PaneIcon = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBoxFore = New System.Windows.Forms.GroupBox
        Me.PicForeToDisabled = New System.Windows.Forms.PictureBox
        Me.LabelForeFrom2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelForeTo1 = New System.Windows.Forms.Label
        Me.LabelForeFrom1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PicForeFrom = New System.Windows.Forms.PictureBox
        Me.SliderForeFrom = New System.Windows.Forms.TrackBar
        Me.GroupBoxBack = New System.Windows.Forms.GroupBox
        Me.PicBackToDisabled = New System.Windows.Forms.PictureBox
        Me.LabelBackFrom2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LabelBackTo1 = New System.Windows.Forms.Label
        Me.LabelBackFrom1 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.PicBackFrom = New System.Windows.Forms.PictureBox
        Me.SliderBackFrom = New System.Windows.Forms.TrackBar
        Me.PicBackTo = New System.Windows.Forms.PictureBox
        Me.SliderBackTo = New System.Windows.Forms.TrackBar
        Me.LabelBackTo2 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.CheckBoxLink = New System.Windows.Forms.CheckBox
        Me.CheckBoxTime = New System.Windows.Forms.CheckBox
        Me.LabelTime = New System.Windows.Forms.Label
        Me.LabelTextFrom = New System.Windows.Forms.Label
        Me.LabelTextTo = New System.Windows.Forms.Label
        Me.TextFrom = New System.Windows.Forms.TextBox
        Me.TextTo = New System.Windows.Forms.TextBox
        Me.LabelTime2 = New System.Windows.Forms.Label
        Me.GroupBoxColors = New System.Windows.Forms.GroupBox
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.TreeView1 = New System.Windows.Forms.TreeView
        CType(Me.SliderForeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBoxFore.SuspendLayout()
        CType(Me.SliderForeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxBack.SuspendLayout()
        CType(Me.SliderBackFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderBackTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxColors.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(367, 86)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(208, 144)
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'LabelForeTo2
        '
        Me.LabelForeTo2.Location = New System.Drawing.Point(24, 143)
        Me.LabelForeTo2.Name = "LabelForeTo2"
        Me.LabelForeTo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelForeTo2.Size = New System.Drawing.Size(128, 14)
        Me.LabelForeTo2.TabIndex = 29
        Me.LabelForeTo2.Text = "at 18:00 h"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(160, 143)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 14)
        Me.Panel2.TabIndex = 28
        '
        'PicForeTo
        '
        Me.PicForeTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicForeTo.Image = CType(resources.GetObject("PicForeTo.Image"), System.Drawing.Image)
        Me.PicForeTo.Location = New System.Drawing.Point(20, 183)
        Me.PicForeTo.Name = "PicForeTo"
        Me.PicForeTo.Size = New System.Drawing.Size(169, 16)
        Me.PicForeTo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicForeTo.TabIndex = 26
        Me.PicForeTo.TabStop = False
        '
        'SliderForeTo
        '
        Me.SliderForeTo.Location = New System.Drawing.Point(7, 159)
        Me.SliderForeTo.Maximum = 255
        Me.SliderForeTo.Name = "SliderForeTo"
        Me.SliderForeTo.Size = New System.Drawing.Size(194, 45)
        Me.SliderForeTo.TabIndex = 27
        Me.SliderForeTo.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'titleInfo
        '
        Me.titleInfo.BackColor = System.Drawing.Color.White
        Me.titleInfo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.titleInfo.Location = New System.Drawing.Point(64, 32)
        Me.titleInfo.Name = "titleInfo"
        Me.titleInfo.Size = New System.Drawing.Size(520, 26)
        Me.titleInfo.TabIndex = 6
        Me.titleInfo.Text = "Change the colors to your personal taste..."
        '
        'title
        '
        Me.title.BackColor = System.Drawing.Color.White
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.ForeColor = System.Drawing.SystemColors.Highlight
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "Theme Color Variations"
        '
        'PaneIcon
        '
        Me.PaneIcon.BackColor = System.Drawing.Color.White
        Me.PaneIcon.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneIcon.Image = CType(resources.GetObject("PaneIcon.Image"), System.Drawing.Image)
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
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
        'GroupBoxFore
        '
        Me.GroupBoxFore.Controls.Add(Me.PicForeToDisabled)
        Me.GroupBoxFore.Controls.Add(Me.LabelForeFrom2)
        Me.GroupBoxFore.Controls.Add(Me.Panel1)
        Me.GroupBoxFore.Controls.Add(Me.LabelForeTo1)
        Me.GroupBoxFore.Controls.Add(Me.LabelForeFrom1)
        Me.GroupBoxFore.Controls.Add(Me.Panel4)
        Me.GroupBoxFore.Controls.Add(Me.PicForeFrom)
        Me.GroupBoxFore.Controls.Add(Me.SliderForeFrom)
        Me.GroupBoxFore.Controls.Add(Me.PicForeTo)
        Me.GroupBoxFore.Controls.Add(Me.SliderForeTo)
        Me.GroupBoxFore.Controls.Add(Me.LabelForeTo2)
        Me.GroupBoxFore.Controls.Add(Me.Panel2)
        Me.GroupBoxFore.Location = New System.Drawing.Point(12, 264)
        Me.GroupBoxFore.Name = "GroupBoxFore"
        Me.GroupBoxFore.Size = New System.Drawing.Size(212, 210)
        Me.GroupBoxFore.TabIndex = 42
        Me.GroupBoxFore.TabStop = False
        Me.GroupBoxFore.Text = "Foreground Color"
        '
        'PicForeToDisabled
        '
        Me.PicForeToDisabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicForeToDisabled.Image = CType(resources.GetObject("PicForeToDisabled.Image"), System.Drawing.Image)
        Me.PicForeToDisabled.Location = New System.Drawing.Point(20, 183)
        Me.PicForeToDisabled.Name = "PicForeToDisabled"
        Me.PicForeToDisabled.Size = New System.Drawing.Size(169, 16)
        Me.PicForeToDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicForeToDisabled.TabIndex = 37
        Me.PicForeToDisabled.TabStop = False
        '
        'LabelForeFrom2
        '
        Me.LabelForeFrom2.Location = New System.Drawing.Point(57, 67)
        Me.LabelForeFrom2.Name = "LabelForeFrom2"
        Me.LabelForeFrom2.Size = New System.Drawing.Size(135, 14)
        Me.LabelForeFrom2.TabIndex = 33
        Me.LabelForeFrom2.Text = "at 8:00 h"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(17, 67)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 14)
        Me.Panel1.TabIndex = 32
        '
        'LabelForeTo1
        '
        Me.LabelForeTo1.Location = New System.Drawing.Point(136, 35)
        Me.LabelForeTo1.Name = "LabelForeTo1"
        Me.LabelForeTo1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelForeTo1.Size = New System.Drawing.Size(56, 14)
        Me.LabelForeTo1.TabIndex = 36
        Me.LabelForeTo1.Text = "18:00h"
        '
        'LabelForeFrom1
        '
        Me.LabelForeFrom1.Location = New System.Drawing.Point(12, 35)
        Me.LabelForeFrom1.Name = "LabelForeFrom1"
        Me.LabelForeFrom1.Size = New System.Drawing.Size(56, 14)
        Me.LabelForeFrom1.TabIndex = 35
        Me.LabelForeFrom1.Text = "8:00h"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(16, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(174, 14)
        Me.Panel4.TabIndex = 34
        '
        'PicForeFrom
        '
        Me.PicForeFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicForeFrom.Image = CType(resources.GetObject("PicForeFrom.Image"), System.Drawing.Image)
        Me.PicForeFrom.Location = New System.Drawing.Point(21, 107)
        Me.PicForeFrom.Name = "PicForeFrom"
        Me.PicForeFrom.Size = New System.Drawing.Size(169, 16)
        Me.PicForeFrom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicForeFrom.TabIndex = 30
        Me.PicForeFrom.TabStop = False
        '
        'SliderForeFrom
        '
        Me.SliderForeFrom.Location = New System.Drawing.Point(8, 83)
        Me.SliderForeFrom.Maximum = 255
        Me.SliderForeFrom.Name = "SliderForeFrom"
        Me.SliderForeFrom.Size = New System.Drawing.Size(194, 45)
        Me.SliderForeFrom.TabIndex = 31
        Me.SliderForeFrom.TickStyle = System.Windows.Forms.TickStyle.None
        Me.SliderForeFrom.Value = 255
        '
        'GroupBoxBack
        '
        Me.GroupBoxBack.Controls.Add(Me.PicBackToDisabled)
        Me.GroupBoxBack.Controls.Add(Me.LabelBackFrom2)
        Me.GroupBoxBack.Controls.Add(Me.Panel5)
        Me.GroupBoxBack.Controls.Add(Me.LabelBackTo1)
        Me.GroupBoxBack.Controls.Add(Me.LabelBackFrom1)
        Me.GroupBoxBack.Controls.Add(Me.Panel6)
        Me.GroupBoxBack.Controls.Add(Me.PicBackFrom)
        Me.GroupBoxBack.Controls.Add(Me.SliderBackFrom)
        Me.GroupBoxBack.Controls.Add(Me.PicBackTo)
        Me.GroupBoxBack.Controls.Add(Me.SliderBackTo)
        Me.GroupBoxBack.Controls.Add(Me.LabelBackTo2)
        Me.GroupBoxBack.Controls.Add(Me.Panel7)
        Me.GroupBoxBack.Location = New System.Drawing.Point(368, 264)
        Me.GroupBoxBack.Name = "GroupBoxBack"
        Me.GroupBoxBack.Size = New System.Drawing.Size(216, 210)
        Me.GroupBoxBack.TabIndex = 43
        Me.GroupBoxBack.TabStop = False
        Me.GroupBoxBack.Text = "Background Color"
        '
        'PicBackToDisabled
        '
        Me.PicBackToDisabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBackToDisabled.Image = CType(resources.GetObject("PicBackToDisabled.Image"), System.Drawing.Image)
        Me.PicBackToDisabled.Location = New System.Drawing.Point(21, 183)
        Me.PicBackToDisabled.Name = "PicBackToDisabled"
        Me.PicBackToDisabled.Size = New System.Drawing.Size(169, 16)
        Me.PicBackToDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackToDisabled.TabIndex = 38
        Me.PicBackToDisabled.TabStop = False
        '
        'LabelBackFrom2
        '
        Me.LabelBackFrom2.Location = New System.Drawing.Point(57, 68)
        Me.LabelBackFrom2.Name = "LabelBackFrom2"
        Me.LabelBackFrom2.Size = New System.Drawing.Size(135, 14)
        Me.LabelBackFrom2.TabIndex = 33
        Me.LabelBackFrom2.Text = "at 8:00 h"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(17, 68)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(32, 14)
        Me.Panel5.TabIndex = 32
        '
        'LabelBackTo1
        '
        Me.LabelBackTo1.Location = New System.Drawing.Point(136, 35)
        Me.LabelBackTo1.Name = "LabelBackTo1"
        Me.LabelBackTo1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelBackTo1.Size = New System.Drawing.Size(56, 14)
        Me.LabelBackTo1.TabIndex = 36
        Me.LabelBackTo1.Text = "18:00h"
        '
        'LabelBackFrom1
        '
        Me.LabelBackFrom1.Location = New System.Drawing.Point(12, 35)
        Me.LabelBackFrom1.Name = "LabelBackFrom1"
        Me.LabelBackFrom1.Size = New System.Drawing.Size(56, 14)
        Me.LabelBackFrom1.TabIndex = 35
        Me.LabelBackFrom1.Text = "8:00h"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(16, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(177, 14)
        Me.Panel6.TabIndex = 34
        '
        'PicBackFrom
        '
        Me.PicBackFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBackFrom.Image = CType(resources.GetObject("PicBackFrom.Image"), System.Drawing.Image)
        Me.PicBackFrom.Location = New System.Drawing.Point(21, 108)
        Me.PicBackFrom.Name = "PicBackFrom"
        Me.PicBackFrom.Size = New System.Drawing.Size(172, 16)
        Me.PicBackFrom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackFrom.TabIndex = 30
        Me.PicBackFrom.TabStop = False
        '
        'SliderBackFrom
        '
        Me.SliderBackFrom.Location = New System.Drawing.Point(8, 84)
        Me.SliderBackFrom.Maximum = 255
        Me.SliderBackFrom.Name = "SliderBackFrom"
        Me.SliderBackFrom.Size = New System.Drawing.Size(197, 45)
        Me.SliderBackFrom.TabIndex = 31
        Me.SliderBackFrom.TickStyle = System.Windows.Forms.TickStyle.None
        Me.SliderBackFrom.Value = 255
        '
        'PicBackTo
        '
        Me.PicBackTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBackTo.Image = CType(resources.GetObject("PicBackTo.Image"), System.Drawing.Image)
        Me.PicBackTo.Location = New System.Drawing.Point(20, 183)
        Me.PicBackTo.Name = "PicBackTo"
        Me.PicBackTo.Size = New System.Drawing.Size(170, 16)
        Me.PicBackTo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackTo.TabIndex = 26
        Me.PicBackTo.TabStop = False
        '
        'SliderBackTo
        '
        Me.SliderBackTo.Location = New System.Drawing.Point(7, 159)
        Me.SliderBackTo.Maximum = 255
        Me.SliderBackTo.Name = "SliderBackTo"
        Me.SliderBackTo.Size = New System.Drawing.Size(197, 45)
        Me.SliderBackTo.TabIndex = 27
        Me.SliderBackTo.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LabelBackTo2
        '
        Me.LabelBackTo2.Location = New System.Drawing.Point(19, 143)
        Me.LabelBackTo2.Name = "LabelBackTo2"
        Me.LabelBackTo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelBackTo2.Size = New System.Drawing.Size(133, 14)
        Me.LabelBackTo2.TabIndex = 29
        Me.LabelBackTo2.Text = "at 18:00 h"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(160, 143)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(32, 14)
        Me.Panel7.TabIndex = 28
        '
        'CheckBoxLink
        '
        Me.CheckBoxLink.Location = New System.Drawing.Point(238, 272)
        Me.CheckBoxLink.Name = "CheckBoxLink"
        Me.CheckBoxLink.Size = New System.Drawing.Size(122, 16)
        Me.CheckBoxLink.TabIndex = 44
        Me.CheckBoxLink.Text = "<-Link Colors ->"
        '
        'CheckBoxTime
        '
        Me.CheckBoxTime.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxTime.Location = New System.Drawing.Point(238, 326)
        Me.CheckBoxTime.Name = "CheckBoxTime"
        Me.CheckBoxTime.Size = New System.Drawing.Size(112, 21)
        Me.CheckBoxTime.TabIndex = 45
        Me.CheckBoxTime.Text = "Time based"
        '
        'LabelTime
        '
        Me.LabelTime.Location = New System.Drawing.Point(255, 345)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(96, 16)
        Me.LabelTime.TabIndex = 46
        Me.LabelTime.Text = "between"
        '
        'LabelTextFrom
        '
        Me.LabelTextFrom.Location = New System.Drawing.Point(310, 369)
        Me.LabelTextFrom.Name = "LabelTextFrom"
        Me.LabelTextFrom.Size = New System.Drawing.Size(40, 16)
        Me.LabelTextFrom.TabIndex = 47
        Me.LabelTextFrom.Text = "hour"
        '
        'LabelTextTo
        '
        Me.LabelTextTo.Location = New System.Drawing.Point(310, 413)
        Me.LabelTextTo.Name = "LabelTextTo"
        Me.LabelTextTo.Size = New System.Drawing.Size(32, 16)
        Me.LabelTextTo.TabIndex = 48
        Me.LabelTextTo.Text = "hour"
        '
        'TextFrom
        '
        Me.TextFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFrom.Location = New System.Drawing.Point(257, 366)
        Me.TextFrom.Name = "TextFrom"
        Me.TextFrom.Size = New System.Drawing.Size(48, 20)
        Me.TextFrom.TabIndex = 49
        Me.TextFrom.Text = "08:00"
        '
        'TextTo
        '
        Me.TextTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextTo.Location = New System.Drawing.Point(257, 411)
        Me.TextTo.Name = "TextTo"
        Me.TextTo.Size = New System.Drawing.Size(48, 20)
        Me.TextTo.TabIndex = 50
        Me.TextTo.Text = "18:00"
        '
        'LabelTime2
        '
        Me.LabelTime2.Location = New System.Drawing.Point(254, 390)
        Me.LabelTime2.Name = "LabelTime2"
        Me.LabelTime2.Size = New System.Drawing.Size(96, 16)
        Me.LabelTime2.TabIndex = 51
        Me.LabelTime2.Text = "and"
        '
        'GroupBoxColors
        '
        Me.GroupBoxColors.Controls.Add(Me.ButtonDelete)
        Me.GroupBoxColors.Controls.Add(Me.ButtonSave)
        Me.GroupBoxColors.Controls.Add(Me.TreeView1)
        Me.GroupBoxColors.Location = New System.Drawing.Point(14, 72)
        Me.GroupBoxColors.Name = "GroupBoxColors"
        Me.GroupBoxColors.Size = New System.Drawing.Size(570, 165)
        Me.GroupBoxColors.TabIndex = 55
        Me.GroupBoxColors.TabStop = False
        Me.GroupBoxColors.Text = "List of Variations"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(224, 133)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(64, 24)
        Me.ButtonDelete.TabIndex = 57
        Me.ButtonDelete.Text = "Delete"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(224, 106)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(64, 24)
        Me.ButtonSave.TabIndex = 56
        Me.ButtonSave.Text = "Save..."
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.ImageIndex = -1
        Me.TreeView1.Location = New System.Drawing.Point(8, 16)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = -1
        Me.TreeView1.Size = New System.Drawing.Size(200, 140)
        Me.TreeView1.TabIndex = 55
        '
        'PaneColorVariations
        '
        Me.Controls.Add(Me.LabelTime2)
        Me.Controls.Add(Me.TextTo)
        Me.Controls.Add(Me.TextFrom)
        Me.Controls.Add(Me.LabelTextTo)
        Me.Controls.Add(Me.LabelTextFrom)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.CheckBoxTime)
        Me.Controls.Add(Me.CheckBoxLink)
        Me.Controls.Add(Me.GroupBoxBack)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBoxFore)
        Me.Controls.Add(Me.GroupBoxColors)
        Me.Name = "PaneColorVariations"
        Me.Size = New System.Drawing.Size(592, 491)
        CType(Me.SliderForeTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBoxFore.ResumeLayout(False)
        CType(Me.SliderForeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxBack.ResumeLayout(False)
        CType(Me.SliderBackFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderBackTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxColors.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneAcc3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ckTooltipFocusChange As System.Windows.Forms.CheckBox
    Friend WithEvents PaneAccPage1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents titleInfo As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents PaneIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ckSortKeysInDropdown As System.Windows.Forms.CheckBox
    Friend WithEvents ckKeyInDropdown As System.Windows.Forms.CheckBox
    Friend WithEvents lbTooltipsAppearance As System.Windows.Forms.Label
    Friend WithEvents cbTooltipAppearance As System.Windows.Forms.ComboBox
    Friend WithEvents ckSymbols As System.Windows.Forms.CheckBox
    Friend WithEvents ckUnderlineLinks As System.Windows.Forms.CheckBox
    Friend WithEvents lbScreen1 As System.Windows.Forms.Label
    Friend WithEvents ckCursorInLists As System.Windows.Forms.CheckBox
    Friend WithEvents ckBlockCursorForOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents ckCaretWidth As System.Windows.Forms.CheckBox

    Friend WithEvents lbFocusVisuals As System.Windows.Forms.Label
    Friend WithEvents ckErrorMessage As System.Windows.Forms.CheckBox
    Friend WithEvents ckWarningMessage As System.Windows.Forms.CheckBox
    Friend WithEvents ckSuccessMessage As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.ckTooltipFocusChange = New System.Windows.Forms.CheckBox
        Me.ckSuccessMessage = New System.Windows.Forms.CheckBox
        Me.ckWarningMessage = New System.Windows.Forms.CheckBox
        Me.ckErrorMessage = New System.Windows.Forms.CheckBox
        Me.ckSortKeysInDropdown = New System.Windows.Forms.CheckBox
        Me.ckKeyInDropdown = New System.Windows.Forms.CheckBox
        Me.lbTooltipsAppearance = New System.Windows.Forms.Label
        Me.cbTooltipAppearance = New System.Windows.Forms.ComboBox
        Me.ckSymbols = New System.Windows.Forms.CheckBox
        Me.ckUnderlineLinks = New System.Windows.Forms.CheckBox
        Me.lbScreen1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.titleInfo = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.PaneIcon = New System.Windows.Forms.PictureBox
        Me.ckCursorInLists = New System.Windows.Forms.CheckBox
        Me.ckBlockCursorForOverwrite = New System.Windows.Forms.CheckBox
        Me.ckCaretWidth = New System.Windows.Forms.CheckBox
        Me.lbFocusVisuals = New System.Windows.Forms.Label
        Me.PaneAccPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaneAccPage1
        '
        Me.PaneAccPage1.Controls.Add(Me.ckTooltipFocusChange)
        Me.PaneAccPage1.Controls.Add(Me.ckSuccessMessage)
        Me.PaneAccPage1.Controls.Add(Me.ckWarningMessage)
        Me.PaneAccPage1.Controls.Add(Me.ckErrorMessage)
        Me.PaneAccPage1.Controls.Add(Me.ckSortKeysInDropdown)
        Me.PaneAccPage1.Controls.Add(Me.ckKeyInDropdown)
        Me.PaneAccPage1.Controls.Add(Me.lbTooltipsAppearance)
        Me.PaneAccPage1.Controls.Add(Me.cbTooltipAppearance)
        Me.PaneAccPage1.Controls.Add(Me.ckSymbols)
        Me.PaneAccPage1.Controls.Add(Me.ckUnderlineLinks)
        Me.PaneAccPage1.Controls.Add(Me.lbScreen1)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.Controls.Add(Me.ckCursorInLists)
        Me.PaneAccPage1.Controls.Add(Me.ckBlockCursorForOverwrite)
        Me.PaneAccPage1.Controls.Add(Me.ckCaretWidth)
        Me.PaneAccPage1.Controls.Add(Me.lbFocusVisuals)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.TabIndex = 10
        '
        'ckTooltipFocusChange
        '
        Me.ckTooltipFocusChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckTooltipFocusChange.Location = New System.Drawing.Point(72, 290)
        Me.ckTooltipFocusChange.Name = "ckTooltipFocusChange"
        Me.ckTooltipFocusChange.Size = New System.Drawing.Size(456, 22)
        Me.ckTooltipFocusChange.TabIndex = 11
        Me.ckTooltipFocusChange.Text = "Show tooltip on focus change"
        '
        'ckSuccessMessage
        '
        Me.ckSuccessMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckSuccessMessage.Location = New System.Drawing.Point(72, 424)
        Me.ckSuccessMessage.Name = "ckSuccessMessage"
        Me.ckSuccessMessage.Size = New System.Drawing.Size(456, 24)
        Me.ckSuccessMessage.TabIndex = 16
        Me.ckSuccessMessage.Text = "Show success messages in a dialog window"
        '
        'ckWarningMessage
        '
        Me.ckWarningMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckWarningMessage.Location = New System.Drawing.Point(72, 400)
        Me.ckWarningMessage.Name = "ckWarningMessage"
        Me.ckWarningMessage.Size = New System.Drawing.Size(456, 24)
        Me.ckWarningMessage.TabIndex = 15
        Me.ckWarningMessage.Text = "Show warning messages in a dialog window"
        '
        'ckErrorMessage
        '
        Me.ckErrorMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckErrorMessage.Location = New System.Drawing.Point(72, 376)
        Me.ckErrorMessage.Name = "ckErrorMessage"
        Me.ckErrorMessage.Size = New System.Drawing.Size(456, 24)
        Me.ckErrorMessage.TabIndex = 14
        Me.ckErrorMessage.Text = "Show error messages in a dialog window"
        '
        'ckSortKeysInDropdown
        '
        Me.ckSortKeysInDropdown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckSortKeysInDropdown.Location = New System.Drawing.Point(72, 345)
        Me.ckSortKeysInDropdown.Name = "ckSortKeysInDropdown"
        Me.ckSortKeysInDropdown.Size = New System.Drawing.Size(440, 24)
        Me.ckSortKeysInDropdown.TabIndex = 13
        Me.ckSortKeysInDropdown.Text = "Sort by keys within dropdown lists for most efficient keyboard input"
        '
        'ckKeyInDropdown
        '
        Me.ckKeyInDropdown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckKeyInDropdown.Location = New System.Drawing.Point(72, 321)
        Me.ckKeyInDropdown.Name = "ckKeyInDropdown"
        Me.ckKeyInDropdown.Size = New System.Drawing.Size(456, 24)
        Me.ckKeyInDropdown.TabIndex = 12
        Me.ckKeyInDropdown.Text = "Show keys within dropdown lists"
        '
        'lbTooltipsAppearance
        '
        Me.lbTooltipsAppearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTooltipsAppearance.Location = New System.Drawing.Point(69, 268)
        Me.lbTooltipsAppearance.Name = "lbTooltipsAppearance"
        Me.lbTooltipsAppearance.Size = New System.Drawing.Size(122, 21)
        Me.lbTooltipsAppearance.TabIndex = 9
        Me.lbTooltipsAppearance.Text = "Set tooltip appearance"
        '
        'cbTooltipAppearance
        '
        Me.cbTooltipAppearance.Items.AddRange(New Object() {"None", "Quick (0 secs)", "Slow (2 secs)"})
        Me.cbTooltipAppearance.Location = New System.Drawing.Point(197, 265)
        Me.cbTooltipAppearance.Name = "cbTooltipAppearance"
        Me.cbTooltipAppearance.Size = New System.Drawing.Size(122, 21)
        Me.cbTooltipAppearance.TabIndex = 10
        '
        'ckSymbols
        '
        Me.ckSymbols.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckSymbols.Location = New System.Drawing.Point(72, 231)
        Me.ckSymbols.Name = "ckSymbols"
        Me.ckSymbols.Size = New System.Drawing.Size(456, 24)
        Me.ckSymbols.TabIndex = 7
        Me.ckSymbols.Text = "Display symbols in lists as letters"
        '
        'ckUnderlineLinks
        '
        Me.ckUnderlineLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckUnderlineLinks.Location = New System.Drawing.Point(72, 207)
        Me.ckUnderlineLinks.Name = "ckUnderlineLinks"
        Me.ckUnderlineLinks.Size = New System.Drawing.Size(456, 24)
        Me.ckUnderlineLinks.TabIndex = 6
        Me.ckUnderlineLinks.Text = "Underline links in lists"
        '
        'lbScreen1
        '
        Me.lbScreen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScreen1.Location = New System.Drawing.Point(64, 185)
        Me.lbScreen1.Name = "lbScreen1"
        Me.lbScreen1.Size = New System.Drawing.Size(464, 23)
        Me.lbScreen1.TabIndex = 5
        Me.lbScreen1.Text = "Screen Behavior"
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
        Me.Panel3.TabIndex = 0
        '
        'titleInfo
        '
        Me.titleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.titleInfo.Location = New System.Drawing.Point(64, 32)
        Me.titleInfo.Name = "titleInfo"
        Me.titleInfo.Size = New System.Drawing.Size(520, 26)
        Me.titleInfo.TabIndex = 1
        Me.titleInfo.Text = "titleInfo"
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 0
        Me.title.Text = "Title"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = My.Resources.Resources.Screenpanel1
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'ckCursorInLists
        '
        Me.ckCursorInLists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckCursorInLists.Location = New System.Drawing.Point(72, 150)
        Me.ckCursorInLists.Name = "ckCursorInLists"
        Me.ckCursorInLists.Size = New System.Drawing.Size(456, 24)
        Me.ckCursorInLists.TabIndex = 4
        Me.ckCursorInLists.Text = "Use text cursor within lists {ListCursor}"
        '
        'ckBlockCursorForOverwrite
        '
        Me.ckBlockCursorForOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckBlockCursorForOverwrite.Location = New System.Drawing.Point(72, 126)
        Me.ckBlockCursorForOverwrite.Name = "ckBlockCursorForOverwrite"
        Me.ckBlockCursorForOverwrite.Size = New System.Drawing.Size(456, 24)
        Me.ckBlockCursorForOverwrite.TabIndex = 3
        Me.ckBlockCursorForOverwrite.Text = "Use block cursor in overwrite mode. {Edit.BlockCursor}"
        '
        'ckCaretWidth
        '
        Me.ckCaretWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckCaretWidth.Location = New System.Drawing.Point(72, 102)
        Me.ckCaretWidth.Name = "ckCaretWidth"
        Me.ckCaretWidth.Size = New System.Drawing.Size(456, 24)
        Me.ckCaretWidth.TabIndex = 2
        Me.ckCaretWidth.Text = "Use attractive text cursor  (block cursor)  {Edit.CaretWidth}"
        '
        'lbFocusVisuals
        '
        Me.lbFocusVisuals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFocusVisuals.Location = New System.Drawing.Point(64, 80)
        Me.lbFocusVisuals.Name = "lbFocusVisuals"
        Me.lbFocusVisuals.Size = New System.Drawing.Size(472, 23)
        Me.lbFocusVisuals.TabIndex = 1
        Me.lbFocusVisuals.Text = "Focus Visualization"
        '
        'PaneAcc3
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneAcc3"
        Me.Size = New System.Drawing.Size(592, 464)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaneAcc2
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents ckAccesskeys As System.Windows.Forms.CheckBox
    Friend WithEvents ckUseBlockCopy As System.Windows.Forms.CheckBox
    Friend WithEvents ckAutoSelect As System.Windows.Forms.CheckBox
    Friend WithEvents ckCursorAtEnd As System.Windows.Forms.CheckBox
    Friend WithEvents ckRememberCursorPos As System.Windows.Forms.CheckBox
    Friend WithEvents ckAutomaticFocusChange As System.Windows.Forms.CheckBox
    Friend WithEvents ckEnhancedTabChain As System.Windows.Forms.CheckBox
    Friend WithEvents LabelKeyboard As System.Windows.Forms.Label
    Friend WithEvents LabelAccesskeyInfo As System.Windows.Forms.Label
    Friend WithEvents ckUseInsertMode As System.Windows.Forms.CheckBox
    Friend WithEvents ckQuickCopyPaste As System.Windows.Forms.CheckBox

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PaneAccPage1 = New System.Windows.Forms.Panel
        Me.ckQuickCopyPaste = New System.Windows.Forms.CheckBox
        Me.ckUseInsertMode = New System.Windows.Forms.CheckBox
        Me.LabelAccesskeyInfo = New System.Windows.Forms.Label
        Me.ckUseBlockCopy = New System.Windows.Forms.CheckBox
        Me.ckAutoSelect = New System.Windows.Forms.CheckBox
        Me.ckCursorAtEnd = New System.Windows.Forms.CheckBox
        Me.ckRememberCursorPos = New System.Windows.Forms.CheckBox
        Me.ckAutomaticFocusChange = New System.Windows.Forms.CheckBox
        Me.ckEnhancedTabChain = New System.Windows.Forms.CheckBox
        Me.ckAccesskeys = New System.Windows.Forms.CheckBox
        Me.LabelKeyboard = New System.Windows.Forms.Label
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
        Me.PaneAccPage1.Controls.Add(Me.ckQuickCopyPaste)
        Me.PaneAccPage1.Controls.Add(Me.ckUseInsertMode)
        Me.PaneAccPage1.Controls.Add(Me.LabelAccesskeyInfo)
        Me.PaneAccPage1.Controls.Add(Me.ckUseBlockCopy)
        Me.PaneAccPage1.Controls.Add(Me.ckAutoSelect)
        Me.PaneAccPage1.Controls.Add(Me.ckCursorAtEnd)
        Me.PaneAccPage1.Controls.Add(Me.ckRememberCursorPos)
        Me.PaneAccPage1.Controls.Add(Me.ckAutomaticFocusChange)
        Me.PaneAccPage1.Controls.Add(Me.ckEnhancedTabChain)
        Me.PaneAccPage1.Controls.Add(Me.ckAccesskeys)
        Me.PaneAccPage1.Controls.Add(Me.LabelKeyboard)
        Me.PaneAccPage1.Controls.Add(Me.Panel3)
        Me.PaneAccPage1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.PaneAccPage1.Location = New System.Drawing.Point(0, 0)
        Me.PaneAccPage1.Name = "PaneAccPage1"
        Me.PaneAccPage1.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.TabIndex = 9
        '
        'ckQuickCopyPaste
        '
        Me.ckQuickCopyPaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckQuickCopyPaste.Location = New System.Drawing.Point(72, 296)
        Me.ckQuickCopyPaste.Name = "ckQuickCopyPaste"
        Me.ckQuickCopyPaste.Size = New System.Drawing.Size(440, 24)
        Me.ckQuickCopyPaste.TabIndex = 8
        Me.ckQuickCopyPaste.Text = "Activate quick copy and paste functions"
        '
        'ckUseInsertMode
        '
        Me.ckUseInsertMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckUseInsertMode.Location = New System.Drawing.Point(72, 330)
        Me.ckUseInsertMode.Name = "ckUseInsertMode"
        Me.ckUseInsertMode.Size = New System.Drawing.Size(440, 24)
        Me.ckUseInsertMode.TabIndex = 9
        Me.ckUseInsertMode.Text = "Use Insert Mode (INS) when editing fields."
        '
        'LabelAccesskeyInfo
        '
        Me.LabelAccesskeyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAccesskeyInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAccesskeyInfo.Location = New System.Drawing.Point(88, 128)
        Me.LabelAccesskeyInfo.Name = "LabelAccesskeyInfo"
        Me.LabelAccesskeyInfo.Size = New System.Drawing.Size(424, 45)
        Me.LabelAccesskeyInfo.TabIndex = 1
        Me.LabelAccesskeyInfo.Text = "Access keys offer quick navigation by holding down the [Alt] key and pressing requ" & _
            "ired character keys. (Default is Yes)"
        '
        'ckUseBlockCopy
        '
        Me.ckUseBlockCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckUseBlockCopy.Location = New System.Drawing.Point(72, 273)
        Me.ckUseBlockCopy.Name = "ckUseBlockCopy"
        Me.ckUseBlockCopy.Size = New System.Drawing.Size(440, 24)
        Me.ckUseBlockCopy.TabIndex = 7
        Me.ckUseBlockCopy.Text = "Use block copy mode for Copy and Paste functions."
        '
        'ckAutoSelect
        '
        Me.ckAutoSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckAutoSelect.Location = New System.Drawing.Point(91, 353)
        Me.ckAutoSelect.Name = "ckAutoSelect"
        Me.ckAutoSelect.Size = New System.Drawing.Size(440, 24)
        Me.ckAutoSelect.TabIndex = 10
        Me.ckAutoSelect.Text = "Automatically select the complete value when entering a field ."
        '
        'ckCursorAtEnd
        '
        Me.ckCursorAtEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckCursorAtEnd.Location = New System.Drawing.Point(72, 248)
        Me.ckCursorAtEnd.Name = "ckCursorAtEnd"
        Me.ckCursorAtEnd.Size = New System.Drawing.Size(440, 24)
        Me.ckCursorAtEnd.TabIndex = 6
        Me.ckCursorAtEnd.Text = "Position text cursor at the end of the value when entering a field. (Yes=Default)"
        '
        'ckRememberCursorPos
        '
        Me.ckRememberCursorPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckRememberCursorPos.Location = New System.Drawing.Point(72, 224)
        Me.ckRememberCursorPos.Name = "ckRememberCursorPos"
        Me.ckRememberCursorPos.Size = New System.Drawing.Size(440, 24)
        Me.ckRememberCursorPos.TabIndex = 5
        Me.ckRememberCursorPos.Text = "Remember text cursor position within input fields"
        '
        'ckAutomaticFocusChange
        '
        Me.ckAutomaticFocusChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckAutomaticFocusChange.Location = New System.Drawing.Point(72, 200)
        Me.ckAutomaticFocusChange.Name = "ckAutomaticFocusChange"
        Me.ckAutomaticFocusChange.Size = New System.Drawing.Size(440, 24)
        Me.ckAutomaticFocusChange.TabIndex = 4
        Me.ckAutomaticFocusChange.Text = "Automatically move focus to next field when reaching the end of an input field"
        '
        'ckEnhancedTabChain
        '
        Me.ckEnhancedTabChain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckEnhancedTabChain.Location = New System.Drawing.Point(72, 176)
        Me.ckEnhancedTabChain.Name = "ckEnhancedTabChain"
        Me.ckEnhancedTabChain.Size = New System.Drawing.Size(440, 24)
        Me.ckEnhancedTabChain.TabIndex = 2
        Me.ckEnhancedTabChain.Text = "Include read only and disabled elements in tab chain"
        '
        'ckAccesskeys
        '
        Me.ckAccesskeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckAccesskeys.Location = New System.Drawing.Point(72, 104)
        Me.ckAccesskeys.Name = "ckAccesskeys"
        Me.ckAccesskeys.Size = New System.Drawing.Size(440, 24)
        Me.ckAccesskeys.TabIndex = 0
        Me.ckAccesskeys.Text = "Switch on accelerator keys"
        '
        'LabelKeyboard
        '
        Me.LabelKeyboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKeyboard.Location = New System.Drawing.Point(64, 80)
        Me.LabelKeyboard.Name = "LabelKeyboard"
        Me.LabelKeyboard.Size = New System.Drawing.Size(448, 23)
        Me.LabelKeyboard.TabIndex = 11
        Me.LabelKeyboard.Text = "Keyboard Support"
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
        Me.titleInfo.Text = "titleInfo"
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(64, 8)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(520, 24)
        Me.title.TabIndex = 5
        Me.title.Text = "Title"
        '
        'PaneIcon
        '
        Me.PaneIcon.Image = My.Resources.Resources.KeyboardPanel1
        Me.PaneIcon.Location = New System.Drawing.Point(8, 8)
        Me.PaneIcon.Name = "PaneIcon"
        Me.PaneIcon.Size = New System.Drawing.Size(48, 48)
        Me.PaneIcon.TabIndex = 4
        Me.PaneIcon.TabStop = False
        '
        'PaneAcc2
        '
        Me.Controls.Add(Me.PaneAccPage1)
        Me.Name = "PaneAcc2"
        Me.Size = New System.Drawing.Size(592, 491)
        Me.PaneAccPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PaneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Public Class PaneAcc1
    Inherits System.Windows.Forms.UserControl

    Private cDefaultPropFont As String = "Arial"
    Private cDefaultFixFont As String = "Arial Monospaced for SAP"
    ''' <summary>
    ''' This size is shared by both revert buttons.
    ''' </summary>
    Private cDefaultFontSize As Integer = 12
    Private curTheme As String
    Private varFont As System.Drawing.Font
    Private fixFont As System.Drawing.Font
    Private mytexts As CTextCollection

    ''' <summary>
    ''' Shared, so the default texts can be registered without an instance. SetLanguageTexts looks
    ''' them up under Me.Name.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Font Settings"))
            .Add(New CTextItem("TitleInfo", "Change the fonts to your personal taste"))
            .Add(New CTextItem("LabelFF", "Fixed Width Font Settings"))
            .Add(New CTextItem("LabelPF", "Proportional Font Settings"))
            .Add(New CTextItem("lbPreviewPF", "Test the quick brown fox jumps over the lazy dog 0123456789"))
            .Add(New CTextItem("lbPreviewFF", "Test the quick brown fox jumps over the lazy dog 0123456789"))
            .Add(New CTextItem("lbMessage", "Current settings may lead to cluttered screen output, test these settings wisely before being productive."))
            .Add(New CTextItem("lbMessageFontSelection", "Font settings can only be changed when using the ""Accessibility"" or the ""Microsoft Windows"" theme."))
            .Add(New CTextItem("lbMessageFontSelectionNova", "Font settings can only be changed when using the ""Accessibility"", the ""Microsoft Windows"" or ""Signature"" theme."))
            .Add(New CTextItem("lbMessageFontSelectionStyles", "Font settings can only be set when using the ""Regular"" or the ""Bold"" style."))
            .Add(New CTextItem("FontPreview", "Font Description"))
            .Add(New CTextItem("FontButton", "Change Font"))
            .Add(New CTextItem("FontButtonDesc", "Press this button to change the current font settings."))
            .Add(New CTextItem("DefFontButton", "Restore Default Font"))
            .Add(New CTextItem("DefFontButtonDesc", "Press this button to reset the font to the factory default font."))
            .Add(New CTextItem("VarFontDesc", "Font will be used for label and description texts."))
            .Add(New CTextItem("FixFontDesc", "Font will be used for input fields and lists where character-aligned formatting is used."))
            .Add(New CTextItem("lbUPF", "Proportional Font for Unicode"))
            .Add(New CTextItem("lbUFF", "Fixed Width Font for Unicode"))
            .Add(New CTextItem("lbPFEdit", "Font"))
            .Add(New CTextItem("lbFFEdit", "Font"))
        End With
    End Sub

    Public Sub SetLanguageTexts()
        mytexts = texts.GetCollection(Me.Name)
        Title.Text = mytexts.GetLanguageText("Title")
        TitleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelFF.Text = mytexts.GetLanguageText("LabelFF")
        LabelPF.Text = mytexts.GetLanguageText("LabelPF")
        lbMessage.Text = mytexts.GetLanguageText("lbMessage")
        lbUPF.Text = mytexts.GetLanguageText("lbUPF")
        lbUFF.Text = mytexts.GetLanguageText("lbUFF")
        ' These labels take the description texts, not the "lbPFEdit" and "lbFFEdit" entries.
        lbPFEdit.Text = mytexts.GetLanguageText("VarFontDesc")
        lbFFEdit.Text = mytexts.GetLanguageText("FixFontDesc")
        ToolTipPaneAcc1.SetToolTip(btFontDialogFF, mytexts.GetLanguageText("FontButtonDesc")) ' Note the setting-font button
        ToolTipPaneAcc1.SetToolTip(btRevertFF, mytexts.GetLanguageText("DefFontButtonDesc"))          ' The button to set back to factory defaults
        ToolTipPaneAcc1.SetToolTip(btFontDialogPF, mytexts.GetLanguageText("FontButtonDesc"))  ' Note the setting-font button
        ToolTipPaneAcc1.SetToolTip(btRevertPF, mytexts.GetLanguageText("DefFontButtonDesc"))           ' The button to set back to factory defaults
    End Sub

    Public Sub populateFontInfo(Optional ByVal bFontStyleItalicSet As Boolean = False)
        Dim strFixSizeRounded As String
        ' Sizes are shown as whole numbers, while the range check below uses the exact sizes, so a
        ' 12.4-point font displays as 12 but still warns.
        Dim strVarSizeRounded As String = GetFontSizeRounded(varFont.Size)
        strFixSizeRounded = GetFontSizeRounded(fixFont.Size)
        'This routine just pass on the text to the fields so it does not need any font information by itself
        TextFontNamePF.Text = varFont.Name & ", " & strVarSizeRounded
        TextFontNameFF.Text = fixFont.Name & ", " & strFixSizeRounded
        If bFontStyleItalicSet Then
            ShowWarningInfo("lbMessageFontSelectionStyles", True)
        Else
            ShowWarningInfo("lbMessageFontSelectionStyles", False)
        End If
        'check if the font sizes are not to large or to small
        If varFont.Size > 12 Or fixFont.Size > 12 Or varFont.Size < 9 Or fixFont.Size < 9 Then
            'Missused, or hard to read fonts: show alert.
            ShowWarningInfo("lbMessage", True)
        ElseIf bFontStyleItalicSet Then
            ' The italic message is shown only when both sizes are in range; otherwise the size
            ' warning replaces its text.
            ShowWarningInfo("lbMessageFontSelectionStyles", True)
        Else
            ' Every call to ShowWarningInfo loads its text, so the last call decides both the text
            ' and the visibility.
            ShowWarningInfo("lbMessage", False)
        End If
    End Sub

    Public Function GetFontSizeRounded(ByVal varSize As Single) As String
        Dim roundingDifference As Double
        ' CInt rounds to the nearest whole number, halves to even, so this difference lies between
        ' -0.5 and 0.5; 10.75 gives 11 and -0.25, 10.25 gives 10 and 0.25.
        roundingDifference = varSize - CInt(varSize)
        If roundingDifference = 0 Then
            'No rounding difference so return varSize
            GetFontSizeRounded = varSize.ToString
        Else
            'There is a difference: is it filled?
            If roundingDifference >= 0.5 Then
                'Absolutely, or a half that CInt rounded down to even (10.5 gives 10), so round up
                GetFontSizeRounded = (CInt(varSize) + 1).ToString
            Else
                ' Negative differences also land here, so 10.75 returns CInt(10.75), which is
                ' "11".
                If roundingDifference < 0.5 Then
                    'No, so round down
                    GetFontSizeRounded = CInt(varSize).ToString
                Else
                    'Who cares...
                    GetFontSizeRounded = "0"
                End If
            End If
        End If
    End Function

    Public Sub GetSettings()
        Dim fStyle As FontStyle
        Dim isBoldFontFF As Boolean
        Dim fontNameFF As String
        Dim fontSizeFF As Integer
        Dim isBoldFontPF As Boolean
        Dim fontNamePF As String = ""
        fontNameFF = ""
        isBoldFontPF = False
        isBoldFontFF = False
        fStyle = FontStyle.Regular

        ' Kept so that SetSettings writes the fonts back to the same theme.
        curTheme = SAPGUI.GetCurrentTheme()
        Dim fontSizePF As Integer

        ' The locals start as empty names, size 0 and not bold. The fonts are built from whatever
        ' they hold after this call.
        SAPGUI.GetThemeFonts(curTheme, fontNameFF, fontSizeFF, isBoldFontFF, fontNamePF, fontSizePF, isBoldFontPF)

        If isBoldFontPF Then
            fStyle = FontStyle.Bold
        End If
        varFont = New Font(fontNamePF, fontSizePF, fStyle, GraphicsUnit.Point, 0)
        ' Reset the style so that a bold proportional font does not make the fixed font bold.
        fStyle = FontStyle.Regular
        If isBoldFontFF Then
            fStyle = FontStyle.Bold
        End If
        fixFont = New Font(fontNameFF, fontSizeFF, fStyle, GraphicsUnit.Point, 0)
        'Test to see if we are using a theme that allows us to change fonts
        If curTheme = "Classic" Or curTheme = "System Dependent" Then
            'We see such a theme, so enable the change font buttons
            btFontDialogFF.Enabled = True
            btFontDialogPF.Enabled = True
            btRevertFF.Enabled = True
            btRevertPF.Enabled = True
            ' Both fonts are valid here, so the italic flag is left at False.
            populateFontInfo()
        Else
            btFontDialogFF.Enabled = False
            btFontDialogPF.Enabled = False
            btRevertFF.Enabled = False
            btRevertPF.Enabled = False
            ' This must run before the theme message below, because populateFontInfo calls
            ' ShowWarningInfo itself and would replace or hide that message.
            populateFontInfo()
            ShowWarningInfo("lbMessageFontSelection", True)
        End If
    End Sub

    Public Sub SetSettings()
        SAPGUI.SetThemeFonts(curTheme, fixFont, varFont)
    End Sub

    Public Sub ShowWarningInfo(ByVal strMsgID As String, ByVal bOnOff As Boolean)
        If strMsgID IsNot Nothing Then
            ' Passing Nothing keeps the current text and only switches visibility. mytexts must
            ' already be set by SetLanguageTexts.
            lbMessage.Text = mytexts.GetLanguageText(strMsgID)
        End If
        If bOnOff Then
            lbMessage.Visible = True
            messageIcon.Visible = True
        Else
            lbMessage.Visible = False
            messageIcon.Visible = False
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Texts must be loaded first, because GetSettings reaches ShowWarningInfo, which reads
        ' mytexts.
        Me.SetLanguageTexts()
        Me.GetSettings()
        MyBase.OnLoad(e)
    End Sub

    Private Sub btFontDialogPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFontDialogPF.Click
        Dim bItalicSet As Boolean
        ' Taken before the dialog opens, because varFont is replaced below.
        Dim confStyle As FontStyle = varFont.Style
        bItalicSet = False
        Try
            With Me.FontDialog1
                ' FontDialog1 is shared with the fixed-font button, so the pitch filter must be
                ' set on every open.
                .FixedPitchOnly = False ' We allow proportional and mono here
                .Font = varFont
                ' Only use Regular or Bold fontstyle (less e-work settings) 
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' ShowEffects is off in the designer, so only Regular, Bold, Italic and Bold
                    ' Italic can come back from the dialog.
                    If .Font.Style = FontStyle.Italic Or .Font.Style = (FontStyle.Bold Or FontStyle.Italic) Then
                        'Possible case that italic is chosen with bold or not
                        bItalicSet = True
                        ' For an italic choice, the chosen name and size are kept, but the style
                        ' the font had before the dialog is put back.
                        varFont = New Font(.Font.Name, .Font.Size, confStyle, GraphicsUnit.Point, 0)
                    Else
                        varFont = .Font
                    End If
                    populateFontInfo(bItalicSet)
                End If
            End With
        Catch ex As Exception
            ' Errors from the dialog are only shown. The current fonts are still written back
            ' below.
            MessageBox.Show(ex.Message)
        End Try
        ' This runs even when the dialog was cancelled or threw, and writes back the fonts as they
        ' now stand.
        SetSettings()
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), varFont)
    End Sub

    Private Sub btFontDialogFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFontDialogFF.Click
        Dim bItalicSet As Boolean
        Dim confStyle As FontStyle = fixFont.Style
        bItalicSet = False
        Try
            With Me.FontDialog1
                .FixedPitchOnly = True ' Only fixed width fonts here
                .Font = fixFont
                ' Only use Regular or Bold fontstyle (less e-work settings) 
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If .Font.Style = FontStyle.Italic Or .Font.Style = (FontStyle.Bold Or FontStyle.Italic) Then
                        'Possible case that italic is chosen with bold or not
                        bItalicSet = True
                        ' For an italic choice, the chosen name and size are kept with the style
                        ' from before the dialog.
                        fixFont = New Font(.Font.Name, .Font.Size, confStyle, GraphicsUnit.Point, 0)
                    Else
                        fixFont = .Font
                    End If
                    populateFontInfo(bItalicSet)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        SetSettings()
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), fixFont)
    End Sub

    Private Sub btRevertPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRevertPF.Click
        ' 12 points is the top of the 9 to 12 range, so this font alone raises no size warning.
        varFont = New Font(cDefaultPropFont, cDefaultFontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
        populateFontInfo()
        SetSettings()
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), varFont)
    End Sub

    Private Sub btRevertFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRevertFF.Click
        ' The fixed font reverts to the same 12-point size as the proportional one, but in its own
        ' default face.
        fixFont = New Font(cDefaultFixFont, cDefaultFontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
        populateFontInfo(False)
        SetSettings()
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), fixFont)
    End Sub

    ''' <summary>
    ''' Entering a field previews its font, with the field text such as "Arial, 12" as the
    ''' description.
    ''' </summary>
    Private Sub TextFontNamePF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFontNamePF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontPreview"), TextFontNamePF.Text, varFont)
    End Sub

    Private Sub TextFontNameFF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFontNameFF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontPreview"), TextFontNameFF.Text, fixFont)
    End Sub

    Private Sub btFontDialogPF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFontDialogPF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), varFont)
    End Sub

    Private Sub btRevertPF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRevertPF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("DefFontButton"), mytexts.GetLanguageText("DefFontButtonDesc"), varFont)
    End Sub

    Private Sub btFontDialogFF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFontDialogFF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("FontButton"), mytexts.GetLanguageText("FontButtonDesc"), fixFont)
    End Sub

    Private Sub btRevertFF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRevertFF.Enter
        'Set the preview font in the other panes to the new font
        My.Forms.Form1.SetPreviewFont(mytexts.GetLanguageText("DefFontButton"), mytexts.GetLanguageText("DefFontButtonDesc"), fixFont)
    End Sub

End Class

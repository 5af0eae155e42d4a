''' <summary>
''' Presents a list of themes for choosing the default look, marks the theme currently stored, and
''' writes the user's choice into the settings object passed to the constructor. GetLanguageTexts
''' supplies the default texts by key, and OnLoad reads them back through
''' texts.GetCollection(Me.Name) to fill labels and list items. A selection change maps the item's
''' key to a Themes constant, updates the preview through Form1, stores the theme name in
''' mySettings.work and checks for running GUI windows; double-click, Enter or F2 then hand off to
''' Form1.DoApply. The accessibility-mode checkbox is shown only for the internal domain, and its
''' state is kept in mySettings.work.currentAccMode as "on" or "off".
''' </summary>
Public Class PaneThemes1

    ''' <summary>
    ''' Holds the reference passed to the constructor; every selection is written into its work
    ''' member rather than kept in this pane.
    ''' </summary>
    Private mySettings As CSAPGuiSettingsThemes
    ''' <summary>
    ''' Last value the user set by clicking the checkbox, "on" or "off"; it stays Nothing until the
    ''' first click, so DoItemSelectionChanged falls back to the stored preference until then.
    ''' </summary>
    Private oldAccMode As String

    Private mytexts As CTextCollection

    ''' <summary>
    ''' Shared, so the texts can be gathered without an instance; each item pairs a lookup key with
    ''' its default text, and OnLoad and the handlers read them by the same keys, so a renamed key
    ''' here no longer matches there.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        Dim tarr As ArrayList = tcoll.texts
        tarr.Add(New CTextItem("Title", "Theme Selection"))
        tarr.Add(New CTextItem("TitleInfo", "Define the default theme for new SAP GUI windows."))
        ' The doubled ampersand keeps the label from treating it as a mnemonic marker, so a single
        ' ampersand is displayed.
        tarr.Add(New CTextItem("LabelInfo", "Select the default theme for your work. The default theme will show up with every new window, if not specified different in 'Systems && Themes Assignment' view."))
        tarr.Add(New CTextItem("lbMessage", "One or more SAP GUI windows seem to be running in parallel. Please logoff and restart SAP GUI to apply the changes accordingly."))

        tarr.Add(New CTextItem("DefaultSuffix", "(default)"))

        tarr.Add(New CTextItem("ClassicTheme", "Accessibility Theme"))
        tarr.Add(New CTextItem("XPTheme", "Microsoft Windows Theme"))
        tarr.Add(New CTextItem("EnjoyTheme", "Enjoy Theme"))
        tarr.Add(New CTextItem("StreamlineTheme", "Streamline Theme"))
        tarr.Add(New CTextItem("TradeshowTheme", "Tradeshow Theme"))
        tarr.Add(New CTextItem("HighContrastTheme", "High Contrast Theme"))
        tarr.Add(New CTextItem("SpecificTheme", "System Default"))
        tarr.Add(New CTextItem("AccTheme", "Accessibility Theme"))
        tarr.Add(New CTextItem("NovaTheme", "SAP Signature Design"))

        tarr.Add(New CTextItem("NovaThemeDesc", "New SAP Design - harmonizing major SAP User Interfaces."))
        tarr.Add(New CTextItem("ClassicThemeDesc", "Visual design based on Microsoft Windows 95. Features advanced keyboard access."))
        tarr.Add(New CTextItem("XPThemeDesc", "Visual design based on Microsoft Windows Themes. Reuses the given Windows Theme to render output."))
        tarr.Add(New CTextItem("EnjoyThemeDesc", "A decent design based on ZEN design methodology created for the Enjoy Design initiative in 1999."))
        tarr.Add(New CTextItem("StreamlineThemeDesc", "A blue design with decent blue colors and brighter blue buttons."))
        tarr.Add(New CTextItem("TradeshowThemeDesc", "A blue design with brighter button colors for a better color output on projectors."))
        tarr.Add(New CTextItem("HighContrastThemeDesc", "High contrast colors, with bright background and dark foreground (font) colors."))
        tarr.Add(New CTextItem("SpecificThemeDesc", "Use the theme the connected SAP system suggests as system default theme."))
        tarr.Add(New CTextItem("AccThemeDesc", "Theme preconfigured with to be used for screen readers."))

        tarr.Add(New CTextItem("ckUseAccMode", "Use Accessibility Mode"))
        tarr.Add(New CTextItem("UseAccModeDesc", "Activates/deactivates the Accessibility Mode of SAP GUI. SAP GUI can be used with screenreaders."))
        tarr.Add(New CTextItem("UseAccModeTitle", "Accessibility Mode "))

    End Sub

    Public Sub New(ByRef themeSettings As CSAPGuiSettingsThemes)
        MyBase.New()
        mySettings = themeSettings
        InitializeComponent()
    End Sub

#Region "<form logic>"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The collection is looked up by this control's Name, and every later GetLanguageText call
        ' in the pane reads from it.
        mytexts = texts.GetCollection(Me.Name)

        'set the label to desired sap values...
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelInfo.Text = mytexts.GetLanguageText("LabelInfo")

        lbMessage.Text = mytexts.GetLanguageText("lbMessage")
        ' The warning stays hidden until a theme is picked and CheckForRunningSAPGUI finds a
        ' window.
        lbMessage.Visible = False
        iconMessage.Visible = False

        ' The comparison ignores case; the checkbox is labelled only for the internal domain and
        ' hidden otherwise, and later code tests its Visible flag to decide whether accessibility
        ' mode is handled at all.
        If String.Compare(SAPGUI.GetDomain(), SAPGUI.cSAPInternalDomain, True) = 0 Then
            ckUseAccMode.Text = mytexts.GetLanguageText("ckUseAccMode")
        Else
            ckUseAccMode.Visible = False
        End If

        ' The key string is what DoItemSelectionChanged matches on, and the image index equals the
        ' item's position; UpdateForm relies on this order matching the theme numbers returned by
        ' String2Theme.
        lvMenu.Items.Add("classic", mytexts.GetLanguageText("ClassicTheme"), 0)
        lvMenu.Items.Add("xp", mytexts.GetLanguageText("XPTheme"), 1)
        lvMenu.Items.Add("enjoy", mytexts.GetLanguageText("EnjoyTheme"), 2)
        lvMenu.Items.Add("stream", mytexts.GetLanguageText("StreamlineTheme"), 3)
        lvMenu.Items.Add("trade", mytexts.GetLanguageText("TradeshowTheme"), 4)
        lvMenu.Items.Add("high", mytexts.GetLanguageText("HighContrastTheme"), 5)
        lvMenu.Items.Add("spec", mytexts.GetLanguageText("SpecificTheme"), 6)
        If True Or (String.Compare(SAPGUI.GetDomain(), SAPGUI.cSAPInternalDomain, True) = 0) Then lvMenu.Items.Add("nova", mytexts.GetLanguageText("NovaTheme"), 7)

        ' Must run after the items are added, because it indexes into the list by theme number.
        UpdateForm()
        MyBase.OnLoad(e)
    End Sub

    Private Sub UpdateForm()
        'init themes and select current theme...
        Dim Theme As String = SAPGUI.GetCurrentTheme()
        Dim themeNumber As Integer = SAPGUI.String2Theme(Theme)

        'init acc mode and select current mode if shown...
        Dim AccMode As String
        ' The mode is read and stored only while the checkbox is shown, so for other domains
        ' currentAccMode in the settings is left as it was.
        If ckUseAccMode.Visible Then
            AccMode = SAPGUI.GetCurrentAccMode()
            SetSelectedAccMode(AccMode)
            ' When this changes the checkbox value, CheckedChanged writes "on" or "off" back into
            ' the settings.
            If AccMode = "on" Then
                ckUseAccMode.Checked = True
            Else
                ckUseAccMode.Checked = False
            End If
        End If

        'set selected theme if inside number of available themes
        If themeNumber < lvMenu.Items.Count Then
            'execute selection...
            SetSelectedTheme(themeNumber)
            ' Reached only when the number is below the item count, so a theme number past the
            ' list leaves nothing selected or marked as default.
            lvMenu.Items(themeNumber).Selected = True
            '...and set default sign
            lvMenu.Items(themeNumber).ImageIndex = lvMenu.Items(themeNumber).ImageIndex + 8
            ' The item is marked as default by shifting its image eight places and appending the
            ' suffix; for example theme number 2 ("enjoy") goes from image 2 to image 10 and reads
            ' "Enjoy Theme (default)".
            lvMenu.Items(themeNumber).Text = lvMenu.Items(themeNumber).Text + " " + mytexts.GetLanguageText("DefaultSuffix")
            lvMenu.Items(themeNumber).EnsureVisible()
        End If
    End Sub

    Private Sub SetSelectedTheme(ByVal selectedTheme As Integer)
        ' The theme is stored by name, converted with Theme2String; GetSelectedTheme reverses this
        ' with String2Theme.
        mySettings.work.currentThemeName = SAPGUI.Theme2String(selectedTheme)
    End Sub

    Private Function GetSelectedTheme() As Integer
        GetSelectedTheme = SAPGUI.String2Theme(mySettings.work.currentThemeName)
    End Function

    Private Sub SetSelectedAccMode(ByVal selectedAccMode As String)
        mySettings.work.currentAccMode = selectedAccMode
    End Sub

    Private Function GetSelectedAccMode() As String
        GetSelectedAccMode = mySettings.work.currentAccMode
    End Function

    ''' <summary>
    ''' The warning reflects only whether FindGuiWindow reports a window at the moment of the last
    ''' selection.
    ''' </summary>
    Private Sub CheckForRunningSAPGUI()
        If (SAPGUI.FindGuiWindow()) Then
            iconMessage.Visible = True
            lbMessage.Visible = True
        Else
            iconMessage.Visible = False
            lbMessage.Visible = False
        End If
    End Sub

    Private Sub DoItemSelectionChanged()
        Dim newTheme As Integer
        If (lvMenu.SelectedItems.Count > 0) Then
            Dim l As ListViewItem = lvMenu.SelectedItems.Item(0)
            If ckUseAccMode.Visible Then
                ckUseAccMode.Enabled = True
                ' Once the user has clicked the checkbox, that choice is restored on each later
                ' selection over the stored preference, which undoes the value the classic and xp
                ' cases force below.
                If oldAccMode <> Nothing Then
                    If oldAccMode = "on" Then
                        ckUseAccMode.Checked = True
                    Else
                        ckUseAccMode.Checked = False
                    End If
                Else
                    'only when nothing is set use the Preference
                    If SAPGUI.GetCurrentAccMode() = "on" Then
                        ckUseAccMode.Checked = True
                    Else
                        ckUseAccMode.Checked = False
                    End If
                End If
            End If
            ' Classic forces accessibility mode on and locks the box, xp forces it off and locks
            ' it, and the other themes leave the box enabled with the value set above; a key not
            ' listed leaves newTheme at 0.
            Select Case l.Name
                Case "classic"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("ClassicTheme"), "themeClassic.png", mytexts.GetLanguageText("ClassicThemeDesc"))
                    newTheme = Themes.cClassic
                    If ckUseAccMode.Visible Then
                        ckUseAccMode.Enabled = False
                        ckUseAccMode.Checked = True
                    End If
                Case "xp"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("XPTheme"), "themeXP.png", mytexts.GetLanguageText("XPThemeDesc"))
                    newTheme = Themes.cWindowsTheme
                    If ckUseAccMode.Visible Then
                        ckUseAccMode.Enabled = False
                        ckUseAccMode.Checked = False
                    End If
                Case "enjoy"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("EnjoyTheme"), "themeEnjoy.png", mytexts.GetLanguageText("EnjoyThemeDesc"))
                    newTheme = Themes.cEnjoy
                Case "stream"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("StreamlineTheme"), "themeStreamline.png", mytexts.GetLanguageText("StreamlineThemeDesc"))
                    newTheme = Themes.cStreamline
                Case "trade"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("TradeshowTheme"), "themeTradeshow.png", mytexts.GetLanguageText("TradeshowThemeDesc"))
                    newTheme = Themes.cTradeshow
                Case "high"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("HighContrastTheme"), "themeHighcontrast.png", mytexts.GetLanguageText("HighContrastThemeDesc"))
                    newTheme = Themes.cHighContrast
                Case "spec"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("SpecificTheme"), "themeSpecific.png", mytexts.GetLanguageText("SpecificThemeDesc"))
                    newTheme = Themes.cSystemSpecific
                Case "nova"
                    Form1.SetPreviewPicture(mytexts.GetLanguageText("NovaTheme"), "themeNova.png", mytexts.GetLanguageText("NovaThemeDesc"))
                    newTheme = Themes.cNova
            End Select
            ' The settings now hold the selected theme name; applying it is left to Form1.DoApply
            ' on double-click, Enter or F2.
            SetSelectedTheme(newTheme)

            CheckForRunningSAPGUI()
        End If
    End Sub
    Private Sub ActivateSelectedTheme()
        Form1.DoApply()
    End Sub
#End Region

#Region "<event handler>"
    Private Sub lvMenu_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvMenu.ItemSelectionChanged
        DoItemSelectionChanged()
    End Sub

    Private Sub lvMenu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMenu.DoubleClick
        ActivateSelectedTheme()
    End Sub

    Private Sub lvMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvMenu.KeyDown
        ' Either key triggers the apply, and focus is returned to the list afterwards so keyboard
        ' navigation continues there.
        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Enter Then
            ActivateSelectedTheme()
            lvMenu.Focus()
        End If
    End Sub

    Private Sub ckUseAccMode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseAccMode.Enter
        ' While the checkbox has focus, the preview area shows its own title and description
        ' instead of a theme.
        Form1.SetPreviewDescription(mytexts.GetLanguageText("UseAccModeTitle"), mytexts.GetLanguageText("UseAccModeDesc"))
    End Sub

    Private Sub ckUseAccMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseAccMode.Leave
    End Sub

    ''' <summary>
    ''' Runs for changes made in code as well as by the user, so the values forced in the classic
    ''' and xp cases also reach the settings.
    ''' </summary>
    Private Sub ckUseAccMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseAccMode.CheckedChanged
        If ckUseAccMode.Checked = True Then
            SetSelectedAccMode("on")
        Else
            SetSelectedAccMode("off")
        End If
    End Sub

    ''' <summary>
    ''' Click is raised by user action, and by then Checked already holds the new value, so
    ''' oldAccMode records the user's own choice rather than a forced one.
    ''' </summary>
    Private Sub ckUseAccMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseAccMode.Click
        If ckUseAccMode.Checked = True Then
            oldAccMode = "on"
        Else
            oldAccMode = "off"
        End If
    End Sub
#End Region

End Class

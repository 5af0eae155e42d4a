' Main window of a tool that edits GUI settings: it reads command-line options, loads the language
' texts, builds a tree of setting panes and shows the chosen pane in panelMain. One SAPGuiSettings
' object is shared by every pane and by the apply, revert and reset handlers. Control runs from
' Form1_Load, which sets up texts, tree, message pane and settings, to tree or menu selection,
' which goes through SetSelectedView. After any change to the settings, UpdateCurrentView rebuilds
' the visible pane. The preview area is driven by three setters that fill the tPreview structure,
' and UpdatePreview then renders it.
Option Explicit On 

Imports Microsoft.Win32

Partial Public Class Form1

    ''' <summary>
    ''' Fills the given collection with key and default English text pairs. Every key here is one
    ''' that SetLanguageTexts, Form1_Load or the Enter handlers look up through GetLanguageText, so
    ''' renaming a key on only one side breaks that lookup.
    ''' </summary>
    Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            'main dialog title
            .Add(New CTextItem("AppTitle", "Tweak SAP GUI"))
            ' The ampersand marks the following letter as the keyboard mnemonic shown underlined
            ' on the button or menu.
            .Add(New CTextItem("ButtonOK", "&OK"))
            .Add(New CTextItem("ButtonOKDesc", "Saves the current settings and quits the application."))
            .Add(New CTextItem("ButtonCancel", "&Cancel"))
            .Add(New CTextItem("ButtonCancelDesc", "Quits the application without changes."))
            .Add(New CTextItem("ButtonApply", "&Apply"))
            .Add(New CTextItem("ButtonApplyDesc", "Applies the current settings and keeps the application open for further changes."))
            .Add(New CTextItem("ButtonReset", "&Reset"))
            .Add(New CTextItem("ButtonResetDesc", "Reset the settings to the factory default settings. Keeps the application open for further changes."))
            .Add(New CTextItem("ButtonHelp", "Help"))
            .Add(New CTextItem("ButtonHelpDesc", "Displays detailed online help for the application."))
            .Add(New CTextItem("TreeMenu", "Menu"))
            .Add(New CTextItem("TreeMenuDesc", "Choose one of the items to edit specific settings for SAP GUI."))
            .Add(New CTextItem("MenuFile", "&File"))
            .Add(New CTextItem("MenuItemApplyTweak", "&Apply Tweak"))
            .Add(New CTextItem("MenuItemRevertTweak", "&Revert Tweak"))
            .Add(New CTextItem("MenuItemResetFactory", "&Reset to factory default"))
            .Add(New CTextItem("MenuItemExitApp", "E&xit"))
            .Add(New CTextItem("MenuEdit", "&Edit"))
            .Add(New CTextItem("MenuView", "&View"))
            .Add(New CTextItem("MenuViewThemes", "&Themes"))
            .Add(New CTextItem("MenuViewFonts", "&Fonts"))
            .Add(New CTextItem("MenuViewVisuals", "&Visualization"))
            .Add(New CTextItem("MenuViewKeyboard", "&Keyboard"))
            .Add(New CTextItem("MenuViewSounds", "&Sounds"))
            .Add(New CTextItem("MenuHelp", "&Help"))
            .Add(New CTextItem("MenuHelpAbout", "&About..."))
            .Add(New CTextItem("MenuHelpHelp", "&Help..."))
            .Add(New CTextItem("lbPreviewPicture", "Picture Description"))
            .Add(New CTextItem("lbPreviewText", "Textual Description"))
            .Add(New CTextItem("lbPreviewTitle", "Preview"))
            .Add(New CTextItem("txtNoGuiInstalled", "No SAP GUI has been installed on this machine. You may still use this tool to adjust SAP Gui settings within the Microsoft Windows Registry, but it may not have any further effect."))
            .Add(New CTextItem("txtGuiNotYetStarted", "SAP GUI has not yet been started. Please start SAP GUI or SAP Logon at least once."))
            .Add(New CTextItem("txtGuiInfo1", "SAP GUI Release:"))
        End With
    End Sub

    ''' <summary>
    ''' UpdatePreview checks fontInfo first and then whether picture is empty to decide what the
    ''' preview area shows, so the setters must clear the fields of the modes they do not want.
    ''' </summary>
    Structure tPreview
        Dim title As String
        Dim picture As String
        Dim pictureImage As System.Drawing.Image
        Dim pictureDesc As String
        Dim desc As String
        Dim fontInfo As System.Drawing.Font
    End Structure

    ''' <summary>
    ''' Single settings store: panes built in SetSelectedView are handed this object or its Themes
    ''' or Sounds member, and the apply, revert and factory-reset handlers act on it as a whole.
    ''' </summary>
    Private m_allSettings As New SAPGuiSettings
    ''' <summary>
    ''' Holds every CPaneInfo created in Form1_Load, in creation order; the tree nodes carry the
    ''' same objects in their Tag.
    ''' </summary>
    Private m_paneList As New ArrayList
    Private preview As tPreview

    ''' <summary>
    ''' Fetches the text collection for this form by its Name, stores it in mytexts and pushes each
    ''' text onto its control. Form1_Load calls it only after the language file is loaded or the
    ''' texts are rebuilt, so the controls get the chosen language.
    ''' </summary>
    Private Sub SetLanguageTexts()
        mytexts = texts.GetCollection(Name)
        Text = mytexts.GetLanguageText("AppTitle")

        MenuFile.Text = mytexts.GetLanguageText("MenuFile")
        MenuItemApplyTweak.Text = mytexts.GetLanguageText("MenuItemApplyTweak")
        MenuItemRevertTweak.Text = mytexts.GetLanguageText("MenuItemRevertTweak")
        MenuItemResetFactory.Text = mytexts.GetLanguageText("MenuItemResetFactory")
        MenuItemExitApp.Text = mytexts.GetLanguageText("MenuItemExitApp")
        MenuView.Text = mytexts.GetLanguageText("MenuView")
        MenuViewThemes.Text = mytexts.GetLanguageText("MenuViewThemes")
        MenuViewFonts.Text = mytexts.GetLanguageText("MenuViewFonts")
        MenuViewKeyboard.Text = mytexts.GetLanguageText("MenuViewKeyboard")
        MenuViewVisuals.Text = mytexts.GetLanguageText("MenuViewVisuals")
        MenuViewSounds.Text = mytexts.GetLanguageText("MenuViewSounds")
        MenuHelp.Text = mytexts.GetLanguageText("MenuHelp")
        MenuHelpAbout.Text = mytexts.GetLanguageText("MenuHelpAbout")
        MenuHelpHelp.Text = mytexts.GetLanguageText("MenuHelpHelp")

        ButtonOK.Text = mytexts.GetLanguageText("ButtonOK")
        ButtonApply.Text = mytexts.GetLanguageText("ButtonApply")
        ButtonReset.Text = mytexts.GetLanguageText("ButtonReset")
        ButtonHelp.Text = mytexts.GetLanguageText("ButtonHelp")
        ButtonCancel.Text = mytexts.GetLanguageText("ButtonCancel")

        lbPreviewPicture.Text = mytexts.GetLanguageText("lbPreviewPicture")
        lbPreviewText.Text = mytexts.GetLanguageText("lbPreviewText")
        lbPreviewTitle.Text = mytexts.GetLanguageText("lbPreviewTitle")

        ' Tooltips use the same Desc keys that the button Enter handlers put into the preview
        ' area.
        ToolTipMainForm.SetToolTip(ButtonApply, mytexts.GetLanguageText("ButtonApplyDesc"))
        ToolTipMainForm.SetToolTip(ButtonOK, mytexts.GetLanguageText("ButtonOKDesc"))
        ToolTipMainForm.SetToolTip(ButtonReset, mytexts.GetLanguageText("ButtonResetDesc"))
        ToolTipMainForm.SetToolTip(ButtonCancel, mytexts.GetLanguageText("ButtonCancelDesc"))
    End Sub

    ''' <summary>
    ''' These four start with defaults in New and are overwritten from the command line in
    ''' Form1_Load.
    ''' </summary>
    Private m_adminMode As Boolean
    Private m_designMode As Boolean
    Private m_language As String
    Private m_installDir As String

    ''' <summary>
    ''' Set by SetLanguageTexts; every later GetLanguageText call in this form goes through it, so
    ''' nothing may look up a text before that call.
    ''' </summary>
    Private mytexts As CTextCollection

#Region " Events "

    ''' <summary>
    ''' The default language EN matches the fallback passed to GetParameter in Form1_Load.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        m_adminMode = False
        m_designMode = False
        m_language = "EN"
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.EnableVisualStyles()
        ' https://support.microsoft.com/default.aspx?scid=kb;EN-US;830736

        Dim ch As New CommandlineHelper(True)
        ' With a lang parameter of DE, the load below reads "SAPTweakGui-DE.txt"; without the
        ' parameter it reads "SAPTweakGui-EN.txt".
        m_language = ch.GetParameter("lang", "EN")
        m_adminMode = ch.HasParameter("admin")
        m_designMode = ch.HasParameter("design")
        m_installDir = ch.GetStartupDirectory

        ' Design mode rebuilds the texts from the built-in defaults and writes them out as the
        ' English file in two formats instead of reading any language file.
        If m_designMode Then
            texts.InitializeTexts()
            texts.SaveLanguageTexts("SAPTweakGui-EN.txt")
            texts.SaveLanguageTextsAsSlim("SAPTweakGui-EN.slim.xml")
        Else
            texts.LoadLanguageTexts("SAPTweakGui-" + m_language + ".txt")
        End If

        SetLanguageTexts()

        ' pi holds the current top-level group node, pni each child pane, and pii the message
        ' node, which is kept so the checks at the end of Load can select it.
        Dim pii, pi, pni As CPaneInfo

        ' Plus/minus buttons are hidden because ExpandAll below opens every node.
        With tree
            .ShowLines = True
            .ShowRootLines = False
            .ShowPlusMinus = False
            .ImageList = ImageList1
        End With

        'choose a theme
        pi = New CPaneInfo(Views.cThemesOverview, "PaneThemesOverview", Icons.Tree.cWindow)
        ' Each pane repeats four steps: build a node from its text and icons, point the node's Tag
        ' back at the CPaneInfo so tree_AfterSelect can read its view ID, add it to m_paneList,
        ' and attach it to the tree or to its parent node.
        pi.treenode = New TreeNode(pi.langText, pi.icon, pi.iconSelected)
        pi.treenode.Tag = pi
        m_paneList.Add(pi)
        tree.Nodes.Add(pi.treenode)
        pni = New CPaneInfo(Views.cThemesThemes, "PaneThemes1", Icons.Tree.cThemePanel)
        pni.treenode = New TreeNode(pni.langText, pni.icon, pni.iconSelected)
        pni.treenode.Tag = pni
        m_paneList.Add(pni)
        pi.treenode.Nodes.Add(pni.treenode)
        ' The font pane is attached under the themes group node, not under the text-appearance
        ' group built next.
        pni = New CPaneInfo(Views.cAccPane1, "PaneAcc1", Icons.Tree.cFontPanel)
        pni.treenode = New TreeNode(pni.langText, pni.icon, pni.iconSelected)
        pni.treenode.Tag = pni
        m_paneList.Add(pni)
        pi.treenode.Nodes.Add(pni.treenode)
        'choose the text appearance
        pi = New CPaneInfo(Views.cAccOverview, "PaneAccOverview", Icons.Tree.cMousePanel)
        pi.treenode = New TreeNode(pi.langText, pi.icon, pi.iconSelected)
        pi.treenode.Tag = pi
        m_paneList.Add(pi)
        tree.Nodes.Add(pi.treenode)
        pni = New CPaneInfo(Views.cAccPane2, "PaneAcc2", Icons.Tree.cKeyboardPanel)
        pni.treenode = New TreeNode(pni.langText, pni.icon, pni.iconSelected)
        pni.treenode.Tag = pni
        m_paneList.Add(pni)
        pi.treenode.Nodes.Add(pni.treenode)
        pni = New CPaneInfo(Views.cAccPane3, "PaneAcc3", Icons.Tree.cMousePanel)
        pni.treenode = New TreeNode(pni.langText, pni.icon, pni.iconSelected)
        pni.treenode.Tag = pni
        m_paneList.Add(pni)
        pi.treenode.Nodes.Add(pni.treenode)
        'sound
        pni = New CPaneInfo(Views.cSounds, "PaneSound1", Icons.Tree.cSoundPanel)
        pni.treenode = New TreeNode(pni.langText, pni.icon, pni.iconSelected)
        pni.treenode.Tag = pni
        m_paneList.Add(pni)
        pi.treenode.Nodes.Add(pni.treenode)
        'message
        pii = New CPaneInfo(Views.cMessage, "PaneMessage", Icons.Tree.cInfoPanel)
        pii.treenode = New TreeNode(pii.langText, pii.icon, pii.iconSelected)
        pii.treenode.Tag = pii
        m_paneList.Add(pii)
        tree.Nodes.Add(pii.treenode)

        tree.ExpandAll()

        ' Created once and kept; SetSelectedView re-adds this same instance, so the state set just
        ' below survives switching between views.
        m_messagePane = New PaneMessage

        ' The settings are read before the installation checks and whatever their outcome.
        m_allSettings.ReadValues()

        ' Not installed or missing registry keys both set an error text and select the message
        ' node, which fires AfterSelect and shows the message pane. On success only the release
        ' label is stored and no node is selected here.
        If Not SAPGUI.IsInstalled() Then
            m_messagePane.SetState(PaneMessage.SeverityState.ssError, mytexts.GetLanguageText("txtNoGuiInstalled"))
            tree.SelectedNode = pii.treenode
        ElseIf Not SAPGUI.CheckRegistryKeys() Then
            m_messagePane.SetState(PaneMessage.SeverityState.ssError, mytexts.GetLanguageText("txtGuiNotYetStarted"))
            tree.SelectedNode = pii.treenode
        Else
            m_messagePane.SetState(PaneMessage.SeverityState.ssSuccess, mytexts.GetLanguageText("txtGuiInfo1"))
        End If

    End Sub

    ''' <summary>
    ''' m_currentForm is the pane now in panelMain and m_currentView is the last view ID passed to
    ''' SetSelectedView, which UpdateCurrentView replays.
    ''' </summary>
    Private m_currentForm As Object
    Private m_currentView As Integer
    Private m_messagePane As PaneMessage

    ''' <summary>
    ''' Each call builds a fresh pane from the current m_allSettings, so re-selecting the same view
    ''' refreshes it. cMessage reuses the single message pane, and cNothing empties the panel.
    ''' </summary>
    Private Sub SetSelectedView(ByVal view As Integer)

        ' Each branch clears panelMain before adding, so at most one pane is shown at a time.
        Select Case view
            Case Views.cNothing
                m_currentForm = Nothing
                panelMain.Controls.Clear()
            Case Views.cMessage
                m_currentForm = Nothing
                m_currentForm = m_messagePane
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cThemesOverview
                m_currentForm = Nothing
                m_currentForm = New PaneThemesOverview()
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cThemesThemes
                m_currentForm = Nothing
                m_currentForm = New PaneThemes1(m_allSettings.Themes)
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cThemesColorVariations
                m_currentForm = Nothing
                m_currentForm = New PaneColorVariations()
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cThemesSystems
                m_currentForm = Nothing
                m_currentForm = New PaneThemesSystems
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            ' This case and any unmatched ID leave panelMain unchanged, although m_currentView is
            ' still updated below.
            Case Views.cThemesColors
            Case Views.cAccOverview
                m_currentForm = Nothing
                m_currentForm = New PaneAccOverview()
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cAccPane1
                m_currentForm = Nothing
                m_currentForm = New PaneAcc1()
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cAccPane2
                m_currentForm = Nothing
                m_currentForm = New PaneAcc2(m_allSettings)
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cAccPane3
                m_currentForm = Nothing
                m_currentForm = New PaneAcc3(m_allSettings)
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cSoundsOverview
                m_currentForm = Nothing
                m_currentForm = New PaneSoundOverview
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
            Case Views.cSounds
                m_currentForm = Nothing
                m_currentForm = New PaneSound1(m_allSettings.Sounds)
                panelMain.Controls.Clear()
                panelMain.Controls.Add(m_currentForm)
        End Select

        ' Controls.Clear removes the previous pane without disposing it; the forced collection
        ' lets panes that are no longer referenced be reclaimed now.
        GC.Collect()

        ' Recorded for every call, including cNothing, so UpdateCurrentView repeats exactly the
        ' last request.
        m_currentView = view
    End Sub

    ''' <summary>
    ''' The apply, revert and reset handlers call this after changing m_allSettings so that the
    ''' visible pane shows the new values.
    ''' </summary>
    Private Sub UpdateCurrentView()
        SetSelectedView(m_currentView)
    End Sub

    ''' <summary>
    ''' End stops the program at once without running form closing events, so nothing unapplied is
    ''' written.
    ''' </summary>
    Private Sub MenuItemExitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExitApp.Click
        End
    End Sub

    Private Sub tree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tree.AfterSelect
        ' Every node built in Form1_Load carries a CPaneInfo in Tag; a node without one would make
        ' DirectCast throw. After switching, the preview is reset to the tree's description.
        Dim pi As CPaneInfo = DirectCast(tree.SelectedNode.Tag, CPaneInfo)
        SetSelectedView(pi.ID)
        SetPreviewDescription(mytexts.GetLanguageText("TreeMenu"), mytexts.GetLanguageText("TreeMenuDesc"))
    End Sub

    Private Sub ToolStripMenuItemQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemQuit.Click
        End
    End Sub

    ''' <summary>
    ''' ShowDialog with Me as owner blocks this form until the About dialog closes.
    ''' </summary>
    Private Sub MenuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelpAbout.Click
        Dim dlg As New About
        dlg.ShowDialog(Me)

    End Sub


    ''' <summary>
    ''' Shared by the menu item, the toolstrip item and the Apply button. The values are written
    ''' first and BroadcastUpdates runs next; the view is rebuilt last so the pane shows the state
    ''' after applying.
    ''' </summary>
    Sub DoApply()
        m_allSettings.ApplyValues()
        SAPGUI.BroadcastUpdates()
        UpdateCurrentView()
    End Sub

    Private Sub MenuItemApplyTweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemApplyTweak.Click
        DoApply()
    End Sub

    Private Sub ToolStripMenuItemApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemApply.Click
        DoApply()
    End Sub

    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        DoApply()
    End Sub

    ''' <summary>
    ''' Runs the same first two steps as DoApply, then ends instead of rebuilding the view.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        m_allSettings.ApplyValues()
        SAPGUI.BroadcastUpdates()
        End
    End Sub

    ''' <summary>
    ''' Ends without calling ApplyValues, so edits held in m_allSettings are not written.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        End
    End Sub

    ''' <summary>
    ''' This handler, the toolstrip revert and the Reset button all call RevertValues; the factory
    ''' restore is reached only through the two handlers further down.
    ''' </summary>
    Private Sub MenuItemRevertTweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRevertTweak.Click
        m_allSettings.RevertValues()
        UpdateCurrentView()
    End Sub

    Private Sub ToolStripMenuItemRevertLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRevertLast.Click
        m_allSettings.RevertValues()
        UpdateCurrentView()
    End Sub

    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset.Click
        m_allSettings.RevertValues()
        UpdateCurrentView()
    End Sub

    ''' <summary>
    ''' Restores factory defaults in m_allSettings and rebuilds the pane; nothing is written until
    ''' an apply step runs.
    ''' </summary>
    Private Sub MenuItemResetFactory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemResetFactory.Click
        m_allSettings.RestoreFactoryDefaults()
        UpdateCurrentView()
    End Sub

    Private Sub ToolStripMenuItemResetFactory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemResetFactory.Click
        m_allSettings.RestoreFactoryDefaults()
        UpdateCurrentView()
    End Sub


    ''' <summary>
    ''' A set fontInfo wins over any picture path, and an empty picture gives the text-only mode.
    ''' For example, SetPreviewPicture with pic "a.png" and m_installDir "C:\App" sets picture to
    ''' "C:\App\Images\a.png" and fontInfo to Nothing, so the picture branch runs.
    ''' </summary>
    Sub UpdatePreview()
        Me.lbPreviewTitle.Text = preview.title
        If Not IsNothing(preview.fontInfo) Then
            Me.lbPreviewText.Text = preview.desc
            Me.lbPreviewPicture.Text = ""
            Me.picPreview.Visible = False
            Me.lbPreviewFont.Font = preview.fontInfo
            Me.lbPreviewFont.Visible = True
        ElseIf preview.picture = "" Then
            Me.lbPreviewText.Text = preview.desc
            Me.lbPreviewPicture.Text = ""
            Me.picPreview.Visible = False
            Me.lbPreviewFont.Visible = False
        Else
            Me.lbPreviewPicture.Text = preview.pictureDesc
            Me.lbPreviewText.Text = ""
            Me.picPreview.Visible = True
            Me.lbPreviewFont.Visible = False
            Dim image As System.Drawing.Image
            ' Errors from here to the end of the method are skipped. If FromFile fails, image
            ' stays Nothing and the picture box is cleared. Disposing the old image first releases
            ' the file that Image.FromFile keeps open.
            On Error Resume Next
            If Not IsNothing(Me.picPreview.Image) Then Me.picPreview.Image.Dispose()
            image = System.Drawing.Image.FromFile(Me.preview.picture)
            Me.picPreview.Image = image
        End If
    End Sub

    ''' <summary>
    ''' The path is always non-empty, even when pic is "", so UpdatePreview always takes the picture
    ''' branch; desc is not touched and is not shown in that branch.
    ''' </summary>
    Sub SetPreviewPicture(ByVal title As String, ByVal pic As String, ByVal [desc] As String)
        preview.title = title
        preview.picture = Me.m_installDir & "\Images\" + pic
        preview.pictureDesc = [desc]
        preview.fontInfo = Nothing
        UpdatePreview()
    End Sub

    ''' <summary>
    ''' The font name is shown as the description text, and lbPreviewFont gets the font itself as a
    ''' sample.
    ''' </summary>
    Sub SetPreviewFont(ByVal title As String, ByVal fontname As String, ByVal fontinfo As System.Drawing.Font)
        preview.title = title
        preview.picture = ""
        preview.pictureDesc = ""
        preview.desc = fontname
        preview.fontInfo = fontinfo
        UpdatePreview()
    End Sub

    ''' <summary>
    ''' Clearing picture and fontInfo makes UpdatePreview take the text-only branch.
    ''' </summary>
    Sub SetPreviewDescription(ByVal title As String, ByVal [desc] As String)
        preview.picture = ""
        preview.pictureDesc = ""
        preview.desc = [desc]
        preview.title = title
        preview.fontInfo = Nothing
        UpdatePreview()
    End Sub

#End Region

    Private Sub MenuViewThemes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewThemes.Click
        ' The views in these menu handlers must match the Case values in SetSelectedView.
        SetSelectedView(Views.cThemesThemes)
    End Sub

    ''' <summary>
    ''' The Fonts, Keyboard and Visualization items map to cAccPane1, cAccPane2 and cAccPane3. Menu
    ''' selection does not change the tree's selected node, so the tree highlight can differ from
    ''' the pane shown.
    ''' </summary>
    Private Sub MenuViewFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewFonts.Click
        SetSelectedView(Views.cAccPane1)
    End Sub

    Private Sub MenuViewKeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewKeyboard.Click
        SetSelectedView(Views.cAccPane2)
    End Sub

    Private Sub MenuViewSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewSounds.Click
        SetSelectedView(Views.cSounds)
    End Sub

    Private Sub MenuViewVisuals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuViewVisuals.Click
        SetSelectedView(Views.cAccPane3)
    End Sub

    ''' <summary>
    ''' When focus enters a button, its caption and description go to the preview, using the same
    ''' keys as its tooltip.
    ''' </summary>
    Private Sub ButtonOK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Enter
        SetPreviewDescription(mytexts.GetLanguageText("ButtonOK"), mytexts.GetLanguageText("ButtonOKDesc"))
    End Sub

    Private Sub ButtonCancel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Enter
        SetPreviewDescription(mytexts.GetLanguageText("ButtonCancel"), mytexts.GetLanguageText("ButtonCancelDesc"))
    End Sub

    Private Sub ButtonApply_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonApply.Enter
        SetPreviewDescription(mytexts.GetLanguageText("ButtonApply"), mytexts.GetLanguageText("ButtonApplyDesc"))
    End Sub

    Private Sub ButtonReset_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonReset.Enter
        SetPreviewDescription(mytexts.GetLanguageText("ButtonReset"), mytexts.GetLanguageText("ButtonResetDesc"))
    End Sub

    ''' <summary>
    ''' Both Enter and Click put the tree's description back in the preview, as AfterSelect does,
    ''' replacing whatever a pane or button showed there.
    ''' </summary>
    Private Sub tree_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tree.Enter
        SetPreviewDescription(mytexts.GetLanguageText("TreeMenu"), mytexts.GetLanguageText("TreeMenuDesc"))
    End Sub

    Private Sub tree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tree.Click
        SetPreviewDescription(mytexts.GetLanguageText("TreeMenu"), mytexts.GetLanguageText("TreeMenuDesc"))
    End Sub
End Class

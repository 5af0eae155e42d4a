''' <summary>
''' A user control page that shows keyboard options as check boxes and writes each box's state
''' straight into the Customize.r fields of the settings object passed to the constructor. On load
''' it fetches the text collection keyed by the control's Name, applies the captions, then copies
''' the current setting values into the boxes through UpdateForm. Focus and check handlers send a
''' title and description to Form1's preview area, some with an image chosen by the box's checked
''' state. GetLanguageTexts is shared and supplies the English key/text pairs that the instance
''' methods later look up by the same keys. The auto-select box is enabled only while insert mode is
''' checked.
''' </summary>
Public Class PaneAcc2
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Texts for this pane, looked up by the control's Name; it must be assigned before any handler
    ''' that reads it runs, which OnLoad ensures before UpdateForm.
    ''' </summary>
    Private mytexts As CTextCollection


    ''' <summary>
    ''' Registers every key this pane reads, each with its English text. Keys starting with ck
    ''' become check box captions, while the Title and Desc pairs are read only by the focus and
    ''' check handlers for the preview. The lookup strings in SetLanguageTexts and in the handlers
    ''' must be spelled exactly as they are here.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Keyboard Settings"))
            .Add(New CTextItem("TitleInfo", "Adjust settings to most efficiently make use of the keyboard."))
            .Add(New CTextItem("ckAccesskeys", "Switch on access keys"))
            .Add(New CTextItem("LabelAccesskeyInfo", "Access keys offer quick focus navigation by holding down the [Alt] key and pressing required character keys. Please note: This option does not work with languages with non-latin characters."))
            .Add(New CTextItem("AccessKeyDesc", "Switches on the SAP GUI accelerator keys to quickly navigate the keyboard focus to a destination user interface element. Press right [Alt] and the first letter of the user interface element's label text. For example, to reach a field named 'City' press [Alt]+[c]. If there are more fields beginning with 'c' press the key comibination multiply."))
            .Add(New CTextItem("AccessKeyTitle", "Use Access Keys"))
            .Add(New CTextItem("ckEnhancedTabChain", "Include read only and disabled elements in tab chain"))
            .Add(New CTextItem("EnhancedTabChainDesc", "Adds user interface elements in read-only/disabled state into the tab chain. This setting helps to add consistent screen navigation no matter which state the user interface elements of a screen may have. Useful for touchtype keyboard users."))
            .Add(New CTextItem("EnhancedTabChainTitle", "Read-Only/Disabled Fields"))
            .Add(New CTextItem("ckAutomaticFocusChange", "Automatically move focus to next field when reaching the end of an input field"))
            .Add(New CTextItem("AutomaticFocusChangeDesc", "The keyboard focus will be automatically transfered to the next field within the tab chain as soon as the text caret reaches the right border of the current field."))
            .Add(New CTextItem("AutomaticFocusChangeTitle", "Move Focus"))
            .Add(New CTextItem("ckRememberCursorPos", "Remember text cursor position within input fields"))
            .Add(New CTextItem("RememberCursorPosDesc", "Remember the current position of the text cursor when leaving the field. Whenever the field receives focus again, the text cursor is restored at the remembered position."))
            .Add(New CTextItem("RememberCursorPosTitle", "Remember Cursor Position"))
            .Add(New CTextItem("ckCursorAtEnd", "Position text cursor at the end of the value when entering a field."))
            .Add(New CTextItem("CursorAtEndDesc", "Automatically positions the text cursor at the end of a field when the field receives keyboard control. If this setting is switched off the cursor will be placed at the beginning of the text. Use this setting if you are working in 'Insert' mode, switch it off if you are working in 'overwrite' mode."))
            .Add(New CTextItem("CursorAtEndTitle", "Cursor at End"))
            .Add(New CTextItem("ckAutoSelect", "Automatically select the complete value when entering a field."))
            .Add(New CTextItem("AutoSelectDesc", "The full content of a field will be preselected as soon as the field receives keyboard control. This is helpful for users working in 'insert' mode to quickly overtype existing field content."))
            .Add(New CTextItem("AutoSelectTitle", "Automatic Selection"))
            .Add(New CTextItem("ckUseBlockCopy", "Use block copy mode for Copy and Paste functions."))
            .Add(New CTextItem("UseBlockCopyDesc", "Use this setting to switch on block based selection in multiline editors ."))
            .Add(New CTextItem("UseBlockCopyTitle", "Block Copy Mode"))
            .Add(New CTextItem("ckUseInsertMode", "Use Insert Mode (INS) when editing fields."))
            .Add(New CTextItem("UseInsertModeDesc", "Switch on this setting to switch from 'overtype' into 'insert' mode when typing. You still can quickly change input mode by using the 'Insert' key on the numerical key pad."))
            .Add(New CTextItem("UseInsertModeTitle", "Insert Mode"))
            .Add(New CTextItem("ckQuickCopyPaste", "Activate quick copy to clipboard function."))
            .Add(New CTextItem("QuickCopyPasteDesc", "Activates the unix like copy and paste functionality. Use the right mouse button and drag the mouse to select text. Release the mouse to copy to the clipboard. Use the right mouse button to paste text. Use Ctrl+right mouse button to open the context menu."))
            .Add(New CTextItem("QuickCopyPasteTitle", "Quick Copy and Paste"))
        End With
    End Sub


    ''' <summary>
    ''' Applies captions only; the Title and Desc keys used for the preview are fetched on demand by
    ''' the handlers. It reassigns mytexts from the collection for Me.Name on each call, so the
    ''' handlers afterwards read from the same collection the captions came from.
    ''' </summary>
    Public Sub SetLanguageTexts()
        mytexts = texts.GetCollection(Me.Name)
        With mytexts
            Me.title.Text = .GetLanguageText("Title")
            Me.titleInfo.Text = .GetLanguageText("TitleInfo")
            Me.ckAccesskeys.Text = .GetLanguageText("ckAccesskeys")
            Me.LabelAccesskeyInfo.Text = .GetLanguageText("LabelAccesskeyInfo")
            Me.ckEnhancedTabChain.Text = .GetLanguageText("ckEnhancedTabChain")
            Me.ckAutomaticFocusChange.Text = .GetLanguageText("ckAutomaticFocusChange")
            Me.ckRememberCursorPos.Text = .GetLanguageText("ckRememberCursorPos")
            Me.ckCursorAtEnd.Text = .GetLanguageText("ckCursorAtEnd")
            Me.ckAutoSelect.Text = .GetLanguageText("ckAutoSelect")
            Me.ckUseBlockCopy.Text = .GetLanguageText("ckUseBlockCopy")
            Me.ckUseInsertMode.Text = .GetLanguageText("ckUseInsertMode")
            Me.ckQuickCopyPaste.Text = .GetLanguageText("ckQuickCopyPaste")
        End With
    End Sub

#Region "general"

    ''' <summary>
    ''' Settings whose Customize.r flags the check boxes mirror; UpdateForm reads them and every
    ''' CheckedChanged handler writes them.
    ''' </summary>
    Dim mySapguiSettings As SAPGuiSettings

    ''' <summary>
    ''' Only the settings reference is stored here; the boxes are filled later, in OnLoad, once the
    ''' controls and texts are ready.
    ''' </summary>
    Sub New(ByRef sapguiSettings As SAPGuiSettings)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mySapguiSettings = sapguiSettings

    End Sub

#End Region

#Region "Page2"

    ''' <summary>
    ''' Order matters here. UpdateForm sets Checked on each box, and any box whose value changes
    ''' raises its CheckedChanged handler, which reads mytexts and calls Form1's preview, so the
    ''' texts are fetched first. The base OnLoad runs last, after the boxes already hold the stored
    ''' values.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        mytexts = texts.GetCollection(Me.Name)
        SetLanguageTexts()
        UpdateForm()
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Copies the stored flags into the boxes. The mapping does not follow the names: cursor-at-end
    ''' reads bPositionMouse, remember-cursor reads bPositionTab and block copy reads
    ''' bAsMatrixInLine. Setting Checked to a different value fires that box's CheckedChanged, which
    ''' writes the same value back, so the settings end up unchanged.
    ''' </summary>
    Sub UpdateForm()
        With mySapguiSettings.Customize
            Me.ckAutomaticFocusChange.Checked = .r.bAutoTab
            Me.ckAutoSelect.Checked = .r.bEnterFieldSelectAll
            Me.ckCursorAtEnd.Checked = .r.bPositionMouse
            Me.ckRememberCursorPos.Checked = .r.bPositionTab
            Me.ckUseBlockCopy.Checked = .r.bAsMatrixInLine

            Me.ckAccesskeys.Checked = .r.bAccelerators
            Me.ckQuickCopyPaste.Checked = .r.bQuickCopyPaste
            Me.ckEnhancedTabChain.Checked = .r.bEnhancedTabChain
            Me.ckUseInsertMode.Checked = .r.bInsertMode

            ' Auto-select is offered only in insert mode. Disabling the box leaves both its
            ' Checked value and bEnterFieldSelectAll as they were, so a stored true survives while
            ' insert mode is off.
            If Me.ckUseInsertMode.Checked Then
                Me.ckAutoSelect.Enabled = True
            Else
                Me.ckAutoSelect.Enabled = False
            End If

        End With
    End Sub

    Private Sub ckAccesskeys_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAccesskeys.MouseHover

    End Sub

    ''' <summary>
    ''' Shows the access key preview on focus. The image ending in 1 is used for the unchecked state
    ''' and the one ending in 2 for the checked state, the same pattern the other picture previews
    ''' follow.
    ''' </summary>
    Private Sub ckAccesskeys_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAccesskeys.Enter
        If Not Me.ckAccesskeys.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AccessKeyTitle"), "Accesskey1.png", mytexts.GetLanguageText("AccessKeyDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AccessKeyTitle"), "Accesskey2.png", mytexts.GetLanguageText("AccessKeyDesc"))
        End If
    End Sub

    Private Sub ckAccesskeys_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAccesskeys.Leave

    End Sub

    ''' <summary>
    ''' Stores the new state first, then redraws the preview so the picture matches the box while it
    ''' keeps focus.
    ''' </summary>
    Private Sub ckAccesskeys_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAccesskeys.CheckedChanged
        mySapguiSettings.Customize.r.bAccelerators = ckAccesskeys.Checked
        If Not Me.ckAccesskeys.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AccessKeyTitle"), "Accesskey1.png", mytexts.GetLanguageText("AccessKeyDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AccessKeyTitle"), "Accesskey2.png", mytexts.GetLanguageText("AccessKeyDesc"))
        End If
    End Sub

    Private Sub ckAutoSelect_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutoSelect.Enter
        If Not Me.ckAutoSelect.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutoSelectTitle"), "AutoSelect1.png", mytexts.GetLanguageText("AutoSelectDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutoSelectTitle"), "AutoSelect2.png", mytexts.GetLanguageText("AutoSelectDesc"))
        End If
    End Sub

    Private Sub ckAutoSelect_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutoSelect.Leave

    End Sub

    ''' <summary>
    ''' Writes bEnterFieldSelectAll. This can still run while the box is disabled, because
    ''' UpdateForm assigns its Checked value before it sets Enabled.
    ''' </summary>
    Private Sub ckAutoSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutoSelect.CheckedChanged
        mySapguiSettings.Customize.r.bEnterFieldSelectAll = ckAutoSelect.Checked
        If Not Me.ckAutoSelect.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutoSelectTitle"), "AutoSelect1.png", mytexts.GetLanguageText("AutoSelectDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutoSelectTitle"), "AutoSelect2.png", mytexts.GetLanguageText("AutoSelectDesc"))
        End If
    End Sub

    Private Sub ckUseBlockCopy_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseBlockCopy.Enter
        If Not Me.ckUseBlockCopy.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UseBlockCopyTitle"), "BlockCopy1.png", mytexts.GetLanguageText("UseBlockCopyDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UseBlockCopyTitle"), "BlockCopy2.png", mytexts.GetLanguageText("UseBlockCopyDesc"))
        End If
    End Sub

    Private Sub ckUseBlockCopy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseBlockCopy.Leave

    End Sub

    ''' <summary>
    ''' The block copy choice is stored in bAsMatrixInLine.
    ''' </summary>
    Private Sub ckUseBlockCopy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseBlockCopy.CheckedChanged
        mySapguiSettings.Customize.r.bAsMatrixInLine = ckUseBlockCopy.Checked
        If Not Me.ckUseBlockCopy.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UseBlockCopyTitle"), "BlockCopy1.png", mytexts.GetLanguageText("UseBlockCopyDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UseBlockCopyTitle"), "BlockCopy2.png", mytexts.GetLanguageText("UseBlockCopyDesc"))
        End If
    End Sub

    Private Sub ckCursorAtEnd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorAtEnd.Enter
        If Not Me.ckCursorAtEnd.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CursorAtEndTitle"), "CursorEnd1.png", mytexts.GetLanguageText("CursorAtEndDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CursorAtEndTitle"), "CursorEnd2.png", mytexts.GetLanguageText("CursorAtEndDesc"))
        End If
    End Sub

    Private Sub ckCursorAtEnd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorAtEnd.Leave

    End Sub

    ''' <summary>
    ''' The cursor-at-end choice is stored in bPositionMouse, not in a field named after the
    ''' caption.
    ''' </summary>
    Private Sub ckCursorAtEnd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorAtEnd.CheckedChanged
        mySapguiSettings.Customize.r.bPositionMouse = ckCursorAtEnd.Checked
        If Not Me.ckCursorAtEnd.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CursorAtEndTitle"), "CursorEnd1.png", mytexts.GetLanguageText("CursorAtEndDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CursorAtEndTitle"), "CursorEnd2.png", mytexts.GetLanguageText("CursorAtEndDesc"))
        End If
    End Sub

    Private Sub ckAutomaticFocusChange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutomaticFocusChange.Enter
        If Not Me.ckAutomaticFocusChange.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutomaticFocusChangeTitle"), "AutoTab1.png", mytexts.GetLanguageText("AutomaticFocusChangeDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutomaticFocusChangeTitle"), "AutoTab2.png", mytexts.GetLanguageText("AutomaticFocusChangeDesc"))
        End If
    End Sub

    Private Sub ckAutomaticFocusChange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutomaticFocusChange.Leave

    End Sub

    ''' <summary>
    ''' The automatic focus change choice maps to bAutoTab.
    ''' </summary>
    Private Sub ckAutomaticFocusChange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAutomaticFocusChange.CheckedChanged
        mySapguiSettings.Customize.r.bAutoTab = ckAutomaticFocusChange.Checked
        If Not Me.ckAutomaticFocusChange.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutomaticFocusChangeTitle"), "AutoTab1.png", mytexts.GetLanguageText("AutomaticFocusChangeDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("AutomaticFocusChangeTitle"), "AutoTab2.png", mytexts.GetLanguageText("AutomaticFocusChangeDesc"))
        End If
    End Sub

    ''' <summary>
    ''' Text-only preview with no picture, unlike the access key, auto-select, block copy,
    ''' cursor-at-end and focus change boxes.
    ''' </summary>
    Private Sub ckQuickCopyPaste_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckQuickCopyPaste.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("QuickCopyPasteTitle"), mytexts.GetLanguageText("QuickCopyPasteDesc"))
    End Sub

    Private Sub ckQuickCopyPaste_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckQuickCopyPaste.CheckedChanged
        mySapguiSettings.Customize.r.bQuickCopyPaste = ckQuickCopyPaste.Checked
        If Not Me.ckQuickCopyPaste.Checked Then
            Form1.SetPreviewDescription(mytexts.GetLanguageText("QuickCopyPasteTitle"), mytexts.GetLanguageText("QuickCopyPasteDesc"))
        Else
            Form1.SetPreviewDescription(mytexts.GetLanguageText("QuickCopyPasteTitle"), mytexts.GetLanguageText("QuickCopyPasteDesc"))
        End If
    End Sub

    Private Sub ckUseInsertMode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseInsertMode.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("UseInsertModeTitle"), mytexts.GetLanguageText("UseInsertModeDesc"))
    End Sub

    Private Sub ckUseInsertMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseInsertMode.Leave

    End Sub

    ''' <summary>
    ''' Stores the flag, then reruns UpdateForm to recompute whether auto-select is enabled. For
    ''' example, unchecking insert mode sets bInsertMode to False. UpdateForm then assigns every box
    ''' the value it already holds, which raises no further CheckedChanged, this handler included,
    ''' so there is no loop. Finally it disables ckAutoSelect.
    ''' </summary>
    Private Sub ckUseInsertMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUseInsertMode.CheckedChanged
        mySapguiSettings.Customize.r.bInsertMode = ckUseInsertMode.Checked
        UpdateForm()
    End Sub

    ''' <summary>
    ''' Shows a description only. Checking this box stores the flag but does not refresh the
    ''' preview.
    ''' </summary>
    Private Sub ckEnhancedTabChain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEnhancedTabChain.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("EnhancedTabChainTitle"), mytexts.GetLanguageText("EnhancedTabChainDesc"))
    End Sub

    Private Sub ckEnhancedTabChain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEnhancedTabChain.CheckedChanged
        mySapguiSettings.Customize.r.bEnhancedTabChain = ckEnhancedTabChain.Checked
    End Sub

    Private Sub ckEnhancedTabChain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEnhancedTabChain.Leave

    End Sub

    ''' <summary>
    ''' Shows a text-only preview when the box gets focus.
    ''' </summary>
    Private Sub ckRememberCursorPos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRememberCursorPos.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("RememberCursorPosTitle"), mytexts.GetLanguageText("RememberCursorPosDesc"))
    End Sub

    Private Sub ckRememberCursorPos_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRememberCursorPos.Leave

    End Sub

    ''' <summary>
    ''' The remember-cursor choice is stored in bPositionTab. Like the tab chain box, this handler
    ''' does not refresh the preview.
    ''' </summary>
    Private Sub ckRememberCursorPos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRememberCursorPos.CheckedChanged
        mySapguiSettings.Customize.r.bPositionTab = ckRememberCursorPos.Checked
    End Sub

    Private Sub PaneAccPage1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PaneAccPage1.Paint

    End Sub

#End Region

End Class

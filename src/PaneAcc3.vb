''' <summary>
''' Presents a page of check boxes and one combo box that edit display and interaction options held
''' in the settings object passed to the constructor. GetLanguageTexts supplies default texts by
''' key. OnLoad fetches this control's text collection by its Name, labels the controls, then calls
''' UpdateForm to copy the stored values into them. Each CheckedChanged or SelectedIndexChanged
''' handler writes its control's value straight back into mySapguiSettings.Customize.r, so there is
''' no separate apply step here. Each Enter handler asks Form1 to show a title and description, and
''' the caret width, link underlining and symbol boxes also show a preview image matching their
''' current check state.
''' </summary>
Public Class PaneAcc3

    Inherits System.Windows.Forms.UserControl
    Dim imgPreview As Image
    ''' <summary>
    ''' Text collection for this pane, assigned in OnLoad; every handler that fills the preview area
    ''' reads from it, so it must be set before UpdateForm runs or any of those handlers fires.
    ''' </summary>
    Dim mytexts As CTextCollection
    ''' <summary>
    ''' Settings holder read by UpdateForm and edited in place by the change handlers the moment a
    ''' control changes.
    ''' </summary>
    Dim mySapguiSettings As SAPGuiSettings

    ''' <summary>
    ''' Registers the default text for every key this pane looks up. Keys named after controls, such
    ''' as ckCaretWidth, label those controls in OnLoad, while each Title/Desc pair feeds the
    ''' preview area from an Enter handler. A key renamed here must also be renamed at its
    ''' GetLanguageText call, or the lookup no longer finds this entry.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Visualization & Interaction"))
            .Add(New CTextItem("TitleInfo", _
                "Settings to enhance perceptance and interaction speed within SAP applications."))

            .Add(New CTextItem("lbFocusVisuals", "Focus Visualization"))
            .Add(New CTextItem("ckCaretWidth", "Use wide cursor for text editing."))
            .Add(New CTextItem("CaretWidthDesc", _
                    "The block cursor provides a better visual attraction so the current keyboard position can be detected on the screen more easily."))
            .Add(New CTextItem("CaretWidthTitle", "Cursor Width"))

            .Add(New CTextItem("ckBlockCursorForOverwrite", _
                    "Use block cursor in Overwrite Mode (OVR)."))
            .Add(New CTextItem("BlockCursorForOverwriteDesc", _
                    "The block cursor will only be used if the 'overwrite' mode of the keyboard is activated. By using this setting the difference between 'insert' and 'overwrite' mode is far more noticable."))
            .Add(New CTextItem("BlockCursorForOverwriteTitle", "Block Cursor Coverage"))

            .Add(New CTextItem("ckCursorInLists", _
                    "Use text cursor within lists"))
            .Add(New CTextItem("CursorInListsDesc", _
                    "The use of a text cursor within SAP Lists provides much better keyboard control, e.g. for keyboard navigation in lists or copying content to the clipboard."))
            .Add(New CTextItem("CursorInListsTitle", "Cursor in Lists"))

            .Add(New CTextItem("lbScreen1", "Screen Behavior"))

            .Add(New CTextItem("ckUnderlineLinks", "Underline links in lists"))
            .Add(New CTextItem("UnderlineLinksDesc", "Clickable links and hotspots within SAP Lists will be displayed underlined, similar to links in a web browser. Interactive areas are then perceivable as interactive elements."))
            .Add(New CTextItem("UnderlineLinksTitle", "Underline Links"))

            .Add(New CTextItem("ckSymbols", "Display symbols in lists as letters"))
            .Add(New CTextItem("SymbolsDesc", _
                "Displays font based symbols as simple letters."))
            .Add(New CTextItem("SymbolsTitle", "Display Symbols"))

            .Add(New CTextItem("ckTooltipFocusChange", "Show tooltip on focus change"))
            .Add(New CTextItem("AutoTooltipsDesc", _
                 "Automatically displays the tooltip of the next user interface element that receives keyboard control while navigating with the keyboard (tab-key)."))
            .Add(New CTextItem("AutoTooltipsTitle", "Display Tooltips"))

            .Add(New CTextItem("lbTooltipsAppearance", "Set tooltip appearance"))
            .Add(New CTextItem("cbTooltipAppearance", ""))
            .Add(New CTextItem("TooltipAppearanceTitle", "Tooltip Appearance"))
            .Add(New CTextItem("TooltipAppearanceDesc", _
                    "Deactivates the appearance of tooltips or adjusts the delay for showing tooltips. This setting has only effect on mouse interaction."))

            .Add(New CTextItem("ckKeyInDropdown", "Show keys within dropdown lists"))
            .Add(New CTextItem("KeyInDropdownDesc", _
                "Displays a unique key along with the description texts for each dropdown list item. You can easily select an item by type the key instead of the description text. Useful for frequent users to save keystrokes."))
            .Add(New CTextItem("KeyInDropdownTitle", "Dropdown Keys"))

            .Add(New CTextItem("ckSortKeysInDropdown", _
                "Sort by keys within dropdown lists for most efficient keyboard input"))
            .Add(New CTextItem("SortKeysInDropdownDesc", _
                  "Sorts the dropdown list items by the key, not the description. Using this method add even more efficiency to the use of keyboard input."))
            .Add(New CTextItem("SortKeysInDropdownTitle", "Sort Dropdown Lists"))

            .Add(New CTextItem("ckErrorMessage", "Show error messages in a dialog window"))
            .Add(New CTextItem("ErrorMessageDesc", _
                "Displays all error messages in a separate dialog window in addition to the output on the status bar."))
            .Add(New CTextItem("ErrorMessageTitle", "Error Message Appearance"))

            .Add(New CTextItem("ckWarningMessage", "Show warning messages in a dialog window"))
            .Add(New CTextItem("WarningMessageDesc", _
                "Displays all warning messages in a separate dialog window in addition to the output on the status bar."))
            .Add(New CTextItem("WarningMessageTitle", "Warning Message Appearance"))

            .Add(New CTextItem("ckSuccessMessage", "Show success messages in a dialog window"))
            .Add(New CTextItem("SuccessMessageDesc", _
                "Displays all success messages in a separate dialog window in addition to the output on the status bar."))
            .Add(New CTextItem("SuccessMessageTitle", "Success Message Appearance"))

        End With
    End Sub


    ''' <summary>
    ''' Only keeps the settings object; nothing is read from it until OnLoad calls UpdateForm.
    ''' </summary>
    Public Sub New(ByRef sapguiSettings As SAPGuiSettings)
        InitializeComponent()
        mySapguiSettings = sapguiSettings
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        ' The collection is chosen by this control's Name, so the Name decides which set of texts
        ' the lookups below draw from.
        mytexts = texts.GetCollection(Me.Name)

        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")

        lbFocusVisuals.Text = mytexts.GetLanguageText("lbFocusVisuals")
        ckCaretWidth.Text = mytexts.GetLanguageText("ckCaretWidth")
        ckBlockCursorForOverwrite.Text = mytexts.GetLanguageText("ckBlockCursorForOverwrite")
        ckCursorInLists.Text = mytexts.GetLanguageText("ckCursorInLists")

        lbScreen1.Text = mytexts.GetLanguageText("lbScreen1")
        ckUnderlineLinks.Text = mytexts.GetLanguageText("ckUnderlineLinks")

        ckSymbols.Text = mytexts.GetLanguageText("ckSymbols")

        ckTooltipFocusChange.Text = mytexts.GetLanguageText("ckTooltipFocusChange")
        lbTooltipsAppearance.Text = mytexts.GetLanguageText("lbTooltipsAppearance")
        cbTooltipAppearance.Text = mytexts.GetLanguageText("cbTooltipAppearance")

        ckKeyInDropdown.Text = mytexts.GetLanguageText("ckKeyInDropdown")
        ckSortKeysInDropdown.Text = mytexts.GetLanguageText("ckSortKeysInDropdown")

        ckErrorMessage.Text = mytexts.GetLanguageText("ckErrorMessage")
        ckWarningMessage.Text = mytexts.GetLanguageText("ckWarningMessage")
        ckSuccessMessage.Text = mytexts.GetLanguageText("ckSuccessMessage")


        ' UpdateForm comes after mytexts is assigned because setting Checked can raise handlers
        ' such as ckUnderlineLinks_CheckedChanged that read mytexts. The base OnLoad runs last, so
        ' Load subscribers see controls that are already populated.
        UpdateForm()
        MyBase.OnLoad(e)
    End Sub

    Private Sub verifySettings()
    End Sub

    ''' <summary>
    ''' Assigning Checked or SelectedIndex raises the matching change handler whenever the value
    ''' differs from the control's current state. Those handlers write the just-read value back into
    ''' the settings and may refresh the preview through Form1.
    ''' </summary>
    Public Sub UpdateForm()
        verifySettings()

        With mySapguiSettings.Customize

            ckTooltipFocusChange.Checked = .r.bBubbleOnTab

            ' Maps the stored delay code to a list position: 3 selects index 0, 0 selects 1, and 2
            ' selects 2. Any other code, such as 1, matches no case and leaves the current
            ' selection untouched. The inverse mapping is in
            ' cbTooltipAppearance_SelectedIndexChanged, and the two must change together.
            Select Case mySapguiSettings.Customize.r.nBubbleDelay
                Case 0 'quick
                    cbTooltipAppearance.SelectedIndex = 1
                Case 2 'slow
                    cbTooltipAppearance.SelectedIndex = 2
                Case 3 'none
                    cbTooltipAppearance.SelectedIndex = 0
            End Select

            ckCursorInLists.Checked = .r.bListCursor
            ckKeyInDropdown.Checked = .r.bDropdownShowKey
            ckSortKeysInDropdown.Checked = .r.bDropdownSortKey
            ckSymbols.Checked = .r.bSymbolsAsLetters
            ckUnderlineLinks.Checked = .r.bUnderlineHotspot

            ' Only width 1 counts as narrow; every other width shows as checked. If this flips the
            ' box to checked, ckCaretWidth_CheckedChanged then stores 3, so a stored width of 2,
            ' for example, becomes 3.
            If .r.nCaretWidth = 1 Then
                ckCaretWidth.Checked = False
            Else
                ckCaretWidth.Checked = True
            End If

            ckBlockCursorForOverwrite.Checked = .r.bBlockCursor

            ckErrorMessage.Checked = .r.bPopupError
            ckWarningMessage.Checked = .r.bPopupWarning
            ckSuccessMessage.Checked = .r.bPopupSuccess

        End With

    End Sub

    ''' <summary>
    ''' This option has no picture, so only the title and description are sent to the preview area.
    ''' </summary>
    Private Sub ckCursorInLists_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorInLists.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("CursorInListsTitle"), _
            mytexts.GetLanguageText("CursorInListsDesc"))
    End Sub

    Private Sub ckCursorInLists_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorInLists.Leave
    End Sub
    Private Sub ckCursorInLists_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCursorInLists.CheckedChanged
        ' The same write happens when UpdateForm sets the box, and then it carries the value
        ' UpdateForm has just read.
        mySapguiSettings.Customize.r.bListCursor = ckCursorInLists.Checked
    End Sub

    ''' <summary>
    ''' Chooses the preview image from the current check state: unchecked shows hotspots1.png and
    ''' checked shows hotspots2.png. The title and description are the same in both cases.
    ''' </summary>
    Private Sub update_ckUnderlineLinks()
        If Not ckUnderlineLinks.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UnderlineLinksTitle"), "hotspots1.png", _
                mytexts.GetLanguageText("UnderlineLinksDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("UnderlineLinksTitle"), "hotspots2.png", _
                mytexts.GetLanguageText("UnderlineLinksDesc"))
        End If

    End Sub
    Private Sub ckUnderlineLinks_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUnderlineLinks.Enter
        update_ckUnderlineLinks()
    End Sub
    Private Sub ckUnderlineLinks_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUnderlineLinks.Leave
    End Sub
    ''' <summary>
    ''' Stores the value first and then refreshes the preview, so the picture follows the new state
    ''' while the box keeps focus.
    ''' </summary>
    Private Sub ckUnderlineLinks_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckUnderlineLinks.CheckedChanged
        mySapguiSettings.Customize.r.bUnderlineHotspot = ckUnderlineLinks.Checked
        update_ckUnderlineLinks()
    End Sub

    ''' <summary>
    ''' Shows text only, like the other boxes that have no image pair.
    ''' </summary>
    Private Sub ckKeyInDropdown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckKeyInDropdown.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("KeyInDropdownTitle"), _
            mytexts.GetLanguageText("KeyInDropdownDesc"))

    End Sub

    Private Sub ckKeyInDropdown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckKeyInDropdown.Leave
    End Sub

    Private Sub ckKeyInDropdown_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckKeyInDropdown.CheckedChanged
        mySapguiSettings.Customize.r.bDropdownShowKey = ckKeyInDropdown.Checked
        verifySettings()
    End Sub

    Private Sub ckSortKeysInDropdown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSortKeysInDropdown.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("SortKeysInDropdownTitle"), _
            mytexts.GetLanguageText("SortKeysInDropdownDesc"))

    End Sub
    Private Sub ckSortKeysInDropdown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSortKeysInDropdown.Leave
    End Sub

    Private Sub ckSortKeysInDropdown_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSortKeysInDropdown.CheckedChanged
        ' Stored independently of ckKeyInDropdown; nothing in this pane ties sorting by key to
        ' showing keys.
        mySapguiSettings.Customize.r.bDropdownSortKey = ckSortKeysInDropdown.Checked
    End Sub


    Private Sub ckErrorMessage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckErrorMessage.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("ErrorMessageTitle"), _
            mytexts.GetLanguageText("ErrorMessageDesc"))
    End Sub

    Private Sub ckErrorMessage_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckErrorMessage.Leave
    End Sub

    Private Sub ckErrorMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckErrorMessage.CheckedChanged
        ' Each of the three message boxes maps to its own popup flag, so error, warning and
        ' success dialogs can be switched on in any combination.
        mySapguiSettings.Customize.r.bPopupError = ckErrorMessage.Checked
    End Sub

    Private Sub ckWarningMessage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckWarningMessage.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("WarningMessageTitle"), _
            mytexts.GetLanguageText("WarningMessageDesc"))
    End Sub

    Private Sub ckWarningMessage_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckWarningMessage.Leave
    End Sub

    Private Sub ckWarningMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckWarningMessage.CheckedChanged
        mySapguiSettings.Customize.r.bPopupWarning = ckWarningMessage.Checked
    End Sub

    Private Sub ckSuccessMessage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSuccessMessage.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("SuccessMessageTitle"), _
            mytexts.GetLanguageText("SuccessMessageDesc"))
    End Sub
    Private Sub ckSuccessMessage_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSuccessMessage.Leave
    End Sub
    Private Sub ckSuccessMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSuccessMessage.CheckedChanged
        mySapguiSettings.Customize.r.bPopupSuccess = ckSuccessMessage.Checked
    End Sub


    ''' <summary>
    ''' Same pattern as update_ckUnderlineLinks: unchecked previews cursor1.png and checked previews
    ''' cursor2.png, with a shared title and description.
    ''' </summary>
    Private Sub update_ckCaretWidth()
        If Not ckCaretWidth.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CaretWidthTitle"), "cursor1.png", _
                mytexts.GetLanguageText("CaretWidthDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("CaretWidthTitle"), "cursor2.png", _
                mytexts.GetLanguageText("CaretWidthDesc"))
        End If

    End Sub
    Private Sub ckCaretWidth_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCaretWidth.Enter
        update_ckCaretWidth()
    End Sub
    Private Sub ckCaretWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCaretWidth.Leave
    End Sub
    Private Sub ckCaretWidth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCaretWidth.CheckedChanged

        ' Checked maps to width 3 and unchecked to width 1, the two cases UpdateForm tells apart
        ' by testing for 1.
        If ckCaretWidth.Checked Then
            mySapguiSettings.Customize.r.nCaretWidth = 3
        Else
            mySapguiSettings.Customize.r.nCaretWidth = 1
        End If
        ' Refreshes the preview after storing the width, so the image matches the box while it has
        ' focus.
        update_ckCaretWidth()

    End Sub

    ''' <summary>
    ''' Stores the flag without a preview refresh; the description for this box appears only when it
    ''' receives focus.
    ''' </summary>
    Private Sub ckTooltipFocusChange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTooltipFocusChange.CheckedChanged
        mySapguiSettings.Customize.r.bBubbleOnTab = ckTooltipFocusChange.Checked
    End Sub

    Private Sub ckTooltipFocusChange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTooltipFocusChange.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("AutoTooltipsTitle"), _
            mytexts.GetLanguageText("AutoTooltipsDesc"))
    End Sub
    Private Sub ckTooltipFocusChange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTooltipFocusChange.Leave
    End Sub
    ''' <summary>
    ''' The description here applies to the whole delay list, not to the selected entry, so it does
    ''' not change with the selection.
    ''' </summary>
    Private Sub cbTooltipAppearance_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTooltipAppearance.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("TooltipAppearanceTitle"), _
            mytexts.GetLanguageText("TooltipAppearanceDesc"))
    End Sub
    Private Sub cbTooltipAppearance_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTooltipAppearance.Leave
    End Sub
    ''' <summary>
    ''' Inverse of the mapping in UpdateForm: index 0 stores 3, index 1 stores 0, and index 2 stores
    ''' 2. SelectedIndex -1, meaning no selection, matches no case and leaves nBubbleDelay
    ''' unchanged.
    ''' </summary>
    Private Sub cbTooltipAppearance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTooltipAppearance.SelectedIndexChanged
        Select Case cbTooltipAppearance.SelectedIndex
            Case 0
                mySapguiSettings.Customize.r.nBubbleDelay = 3 'none
            Case 1
                mySapguiSettings.Customize.r.nBubbleDelay = 0 'quick
            Case 2
                mySapguiSettings.Customize.r.nBubbleDelay = 2 'slow
        End Select

    End Sub
    Private Sub ckBlockCursorForOverwrite_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckBlockCursorForOverwrite.Enter
        Form1.SetPreviewDescription(mytexts.GetLanguageText("BlockCursorForOverwriteTitle"), _
            mytexts.GetLanguageText("BlockCursorForOverwriteDesc"))
    End Sub

    Private Sub ckBlockCursorForOverwrite_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckBlockCursorForOverwrite.Leave
    End Sub

    Private Sub ckBlockCursorForOverwrite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckBlockCursorForOverwrite.CheckedChanged
        ' Direct copy of the check state; unlike caret width, no numeric translation is involved.
        mySapguiSettings.Customize.r.bBlockCursor = ckBlockCursorForOverwrite.Checked
    End Sub

    ''' <summary>
    ''' Unchecked previews symbols1.png and checked previews symbols2.png, with a shared title and
    ''' description.
    ''' </summary>
    Private Sub Update_ckSymbols()
        If Not ckSymbols.Checked Then
            Form1.SetPreviewPicture(mytexts.GetLanguageText("SymbolsTitle"), "symbols1.png", _
                mytexts.GetLanguageText("SymbolsDesc"))
        Else
            Form1.SetPreviewPicture(mytexts.GetLanguageText("SymbolsTitle"), "symbols2.png", _
                mytexts.GetLanguageText("SymbolsDesc"))
        End If
    End Sub
    Private Sub ckSymbols_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSymbols.Enter
        Update_ckSymbols()
    End Sub

    ''' <summary>
    ''' Display and storage are split across two events: this one refreshes the preview, while
    ''' ckSymbols_CheckedChanged stores the value. For a two-state box both events fire on each
    ''' toggle, so the preview tracks every change.
    ''' </summary>
    Private Sub ckSymbols_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSymbols.CheckStateChanged
        Update_ckSymbols()
    End Sub

    Private Sub ckSymbols_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSymbols.CheckedChanged
        ' Stores the flag only; the preview refresh for this box comes from
        ' ckSymbols_CheckStateChanged.
        mySapguiSettings.Customize.r.bSymbolsAsLetters = ckSymbols.Checked
    End Sub
End Class

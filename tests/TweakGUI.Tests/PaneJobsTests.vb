''' <summary>
''' Jobs 5, 8, 9, 10, 13 to 16 as Form1 joins them.
''' </summary>
Public Class PaneJobsTests

    <Fact>
    Sub OverviewPanesShowTheirTexts()
        ' Closed in Finally so a failed assert does not leave the shared default window open for
        ' the next test; tests in this assembly run one at a time.
        Dim f As Form1 = ShowMainForm()
        Try
            ' SelectNode returns whatever control panelMain holds after the selection, so the cast
            ' fails if the node opens another pane type.
            Dim pane As PaneThemesOverview = CType(SelectNode(f, "Visual Design"), PaneThemesOverview)
            Assert.Equal("Change the visual appearance of SAP GUI.", pane.titleInfo.Text)
            Assert.StartsWith("Select among a list of predefined themes", pane.LabelInfo.Text)
            Dim acc As PaneAccOverview = CType(SelectNode(f, "Interaction Design"), PaneAccOverview)
            Assert.Equal("Interaction Design", acc.title.Text)
            Assert.Contains("Enhance the focus visualization", acc.LabelInfo.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub KeyboardBoxSetsItsFlagAndAutoSelectFollowsInsertMode()
        ' Both flags start at 0 so the initial state is known: with insert mode off, auto-select
        ' must start disabled.
        SetRegistryValue(SAPGUI.cRegPathCustomize, "Edit.InsertMode", 0)
        SetRegistryValue(SAPGUI.cRegPathCustomize, "PositionTAB", 0)
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As PaneAcc2 = CType(SelectNode(f, "Keyboard Settings"), PaneAcc2)
            Assert.False(pane.ckAutoSelect.Enabled)
            ' Auto-select becomes enabled as soon as insert mode is checked, before any apply.
            pane.ckUseInsertMode.Checked = True
            Assert.True(pane.ckAutoSelect.Enabled)
            pane.ckRememberCursorPos.Checked = True
            ' After DoApply the remember-cursor box must show up as PositionTAB = 1 and the insert
            ' mode box as Edit.InsertMode = 1.
            f.DoApply()
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "PositionTAB"))
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "Edit.InsertMode"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TooltipListAndWideCursorMapToTheirValues()
        ' A stored BubbleDelay of 0 must show as list index 1, and a caret width of 1 leaves the
        ' wide-cursor box clear.
        SetRegistryValue(SAPGUI.cRegPathCustomize, "BubbleDelay", 0)
        SetRegistryValue(SAPGUI.cRegPathCustomize, "Edit.CaretWidth", 1)
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As PaneAcc3 = CType(SelectNode(f, "Visualization & Interaction"), PaneAcc3)
            Assert.Equal(1, pane.cbTooltipAppearance.SelectedIndex)
            Assert.False(pane.ckCaretWidth.Checked)
            ' Each pair is list index, then the expected BubbleDelay: index 0 writes 3 and index 2
            ' writes 2.
            For Each mapping As Integer() In {New Integer() {0, 3}, New Integer() {2, 2}}
                ' Read again from panelMain on each pass, so the pane changed is the one shown
                ' after the previous DoApply.
                pane = CType(f.panelMain.Controls(0), PaneAcc3)
                pane.cbTooltipAppearance.SelectedIndex = mapping(0)
                f.DoApply()
                Assert.Equal(mapping(1), RegistryValue(SAPGUI.cRegPathCustomize, "BubbleDelay"))
            Next
            CType(f.panelMain.Controls(0), PaneAcc3).ckCaretWidth.Checked = True
            f.DoApply()
            ' A checked wide cursor writes Edit.CaretWidth = 3.
            Assert.Equal(3, RegistryValue(SAPGUI.cRegPathCustomize, "Edit.CaretWidth"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub SoundBoxSwitchesTheSoundSetAndPlayPlays()
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As PaneSound1 = CType(SelectNode(f, "Sound Settings"), PaneSound1)
            ' Off must write Sound = "Off" and BeepError 0; On, below, must write "On" and
            ' BeepAbort 1.
            pane.CheckboxSound.Checked = False
            f.DoApply()
            Assert.Equal("Off", RegistryValue(SAPGUI.cRegPathAppearance, "Sound"))
            Assert.Equal(0, RegistryValue(SAPGUI.cRegPathCustomize, "BeepError"))
            pane = CType(f.panelMain.Controls(0), PaneSound1)
            ' Play is disabled while sound is off.
            Assert.False(pane.ButtonPlay.Enabled)
            pane.CheckboxSound.Checked = True
            f.DoApply()
            Assert.Equal("On", RegistryValue(SAPGUI.cRegPathAppearance, "Sound"))
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "BeepAbort"))
            pane = CType(f.panelMain.Controls(0), PaneSound1)
            ' Rows 0 and 1 are each selected and played; nothing about the sound is asserted, so
            ' each click only must not throw.
            For Each row As Integer In {0, 1}
                pane.ListViewSounds.Items(row).Selected = True
                pane.ButtonPlay.PerformClick()
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reset brings back what was read at start, the sounds and font names included, after other
    ''' values were applied; File > Revert Tweak rebuilds the pane shown.
    ''' </summary>
    <Fact>
    Sub RevertBringsBackTheValuesRead()
        ' The starting values that Reset must bring back after they are changed below.
        SAPGUI.SetCurrentTheme("Enjoy")
        SetRegistryValue(SAPGUI.cRegPathCustomize, "UseClientAccesskeys", 0)
        SetRegistryValue(SAPGUI.cRegPathCustomize, "Prop.Facename", "Verdana")
        SetRegistryValue(SAPGUI.cRegPathCustomize, "BeepError", 1)
        SetRegistryValue(SAPGUI.cRegPathAppearance, "Sound", "On")
        Dim f As Form1 = ShowMainForm()
        Try
            CType(SelectNode(f, "Keyboard Settings"), PaneAcc2).ckAccesskeys.Checked = True
            ' List item 4 is Tradeshow, as the assert after DoApply checks.
            CType(SelectNode(f, "Theme Selection"), PaneThemes1).lvMenu.Items(4).Selected = True
            f.DoApply()
            Assert.Equal("Tradeshow", SAPGUI.GetCurrentTheme())
            ' Changing the registry behind the form shows that Reset restores the values read at
            ' start, not what the registry holds now.
            SetRegistryValue(SAPGUI.cRegPathCustomize, "Prop.Facename", "Tahoma")
            ' Access keys 0, Verdana and Enjoy are already back before any further DoApply, so
            ' Reset writes them itself.
            f.ButtonReset.PerformClick()
            Assert.Equal(0, RegistryValue(SAPGUI.cRegPathCustomize, "UseClientAccesskeys"))
            Assert.Equal("Verdana", RegistryValue(SAPGUI.cRegPathCustomize, "Prop.Facename"))
            Assert.Equal("Enjoy", SAPGUI.GetCurrentTheme())
            ' Sound and BeepError are checked only after this DoApply.
            f.DoApply()
            Assert.Equal("On", RegistryValue(SAPGUI.cRegPathAppearance, "Sound"))
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "BeepError"))
            CType(SelectNode(f, "Keyboard Settings"), PaneAcc2).ckAccesskeys.Checked = True
            ' The box is read from the control in panelMain after the click, since Revert Tweak
            ' rebuilds the pane shown.
            f.MenuItemRevertTweak.PerformClick()
            Assert.False(CType(f.panelMain.Controls(0), PaneAcc2).ckAccesskeys.Checked)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub FactoryDefaultsRestoreEachGroup()
        ' Each group is first set away from its factory value.
        SAPGUI.SetCurrentTheme("Streamline")
        SetRegistryValue(SAPGUI.cRegPathCustomize, "UseClientAccesskeys", 1)
        SetRegistryValue(SAPGUI.cRegPathCustomize, "BeepError", 1)
        SetRegistryValue(SAPGUI.cRegPathAppearance, "Sound", "Off")
        SetRegistryValue(SAPGUI.cRegPathCustomize, "Font.Facename", "Courier")
        Dim f As Form1 = ShowMainForm()
        Try
            Assert.True(CType(SelectNode(f, "Keyboard Settings"), PaneAcc2).ckAccesskeys.Checked)
            ' Access keys, font and theme are written at once, while BeepError keeps 1 until
            ' DoApply, which then writes Sound "On" and BeepError 0.
            f.MenuItemResetFactory.PerformClick()
            Assert.False(CType(f.panelMain.Controls(0), PaneAcc2).ckAccesskeys.Checked)
            Assert.Equal(0, RegistryValue(SAPGUI.cRegPathCustomize, "UseClientAccesskeys"))
            Assert.Equal("Arial Monospaced for SAP", RegistryValue(SAPGUI.cRegPathCustomize, "Font.Facename"))
            Assert.Equal("Enjoy", SAPGUI.GetCurrentTheme())
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "BeepError"))
            f.DoApply()
            Assert.Equal("On", RegistryValue(SAPGUI.cRegPathAppearance, "Sound"))
            Assert.Equal(0, RegistryValue(SAPGUI.cRegPathCustomize, "BeepError"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub AboutShowsItsTextsAndCloses()
        ' The text table is cleared and loaded again so the dialog reads from a fresh load,
        ' whatever earlier tests left in it.
        texts.textBlocks.Clear()
        texts.InitializeTexts()
        Dim dlg As New About
        dlg.Show()
        ' DoEvents lets the dialog's load handling run before its texts are read.
        Application.DoEvents()
        Assert.Equal("About SAP Tweak GUI", dlg.Text)
        Assert.Equal("Release 640, Patchlevel 20, Version 0.8 (alpha)", dlg.VersionInfo.Text)
        Assert.Equal("&Close", dlg.ButtonOK.Text)
        dlg.ButtonOK.PerformClick()
        ' Clicking Close must close the dialog; a form opened with Show is disposed when it
        ' closes.
        Assert.True(dlg.IsDisposed)
    End Sub

    <Fact>
    Sub FocusedButtonShowsItsDescription()
        Dim f As Form1 = ShowMainForm()
        Try
            ' Moving focus to Apply, then DoEvents, must fill the preview labels with that
            ' button's title and description.
            f.ActiveControl = f.ButtonApply
            Application.DoEvents()
            Assert.Equal("&Apply", f.lbPreviewTitle.Text)
            Assert.StartsWith("Applies the current settings", f.lbPreviewText.Text)
        Finally
            f.Close()
        End Try
    End Sub

End Class

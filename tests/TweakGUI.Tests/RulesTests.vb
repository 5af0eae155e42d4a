Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' The rules that the jobs rest on: theme decoding, release format, font sizes, theme files and
''' palette colors.
''' </summary>
Public Class RulesTests

    <Fact>
    Sub CurrentThemeDecodesTheRawRegistryValues()
        ' With no appearance key at all the theme reads as the empty string.
        Registry.CurrentUser.DeleteSubKeyTree(SAPGUI.cRegPathAppearance, False)
        Assert.Equal("", SAPGUI.GetCurrentTheme())
        Dim appearance As RegistryKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAppearance)
        Dim general As RegistryKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathGeneral)
        ' A user Enjoy key with Active "On" alone makes the theme Enjoy.
        Dim userEnjoy As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SAP\General\Enjoy")
        userEnjoy.SetValue("Active", "On")
        Assert.Equal("Enjoy", SAPGUI.GetCurrentTheme())
        appearance.SetValue("Theme", "Streamline")
        ' UseSMCRendering 2 turns the stored Streamline into Nova.
        appearance.SetValue("UseSMCRendering", 2)
        Assert.Equal("Nova", SAPGUI.GetCurrentTheme())
        ' Only "On" switches the design on; without it every name falls to Classic or System
        ' Dependent by AccMode.
        appearance.SetValue("UseSMCRendering", 0)
        userEnjoy.SetValue("Active", "on")
        general.SetValue("AccMode", "on")
        Assert.Equal("Classic", SAPGUI.GetCurrentTheme())
        general.SetValue("AccMode", "off")
        Assert.Equal("System Dependent", SAPGUI.GetCurrentTheme())
        ' Without a user setting the machine setting decides.
        Registry.CurrentUser.DeleteSubKey("Software\SAP\General\Enjoy")
        Registry.LocalMachine.CreateSubKey("Software\SAP\General\Enjoy").SetValue("Active", "Off")
        ' The machine key is deleted in Finally, since it would otherwise outlive the test.
        Try
            Assert.Equal("System Dependent", SAPGUI.GetCurrentTheme())
            Registry.LocalMachine.CreateSubKey("Software\SAP\General\Enjoy").SetValue("Active", "On")
            ' With the machine key "On" and UseSMCRendering back at 0, the stored Theme name,
            ' Streamline, is returned.
            Assert.Equal("Streamline", SAPGUI.GetCurrentTheme())
        Finally
            Registry.LocalMachine.DeleteSubKey("Software\SAP\General\Enjoy")
        End Try
    End Sub

    <Fact>
    Sub ReleaseIsPrintedWithADotInEveryCulture()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' German culture writes decimals with a comma, so this proves the dot is fixed: 7400
            ' gives "7.40" and 7550 gives "7.55", the value over 1000 with two places.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Assert.Equal("7.40", SAPGUI.FormatReleaseInfo(7400))
            Assert.Equal("7.55", SAPGUI.FormatReleaseInfo(7550))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Sub FontSettingsRoundSizesAndWarnOutsideNineToTwelve()
        SAPGUI.SetCurrentTheme("System Dependent")
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        ' Prop.Size 13 lies outside 9 to 12, so the pane must show the cluttered output warning.
        key.SetValue("Prop.Size", 13)
        key.SetValue("Font.Size", 9)
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As PaneAcc1 = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            Assert.True(pane.lbMessage.Visible)
            Assert.StartsWith("Current settings may lead to cluttered screen output", pane.lbMessage.Text)
            ' 10.75 gives 11, 10.25 gives 10 and 10.5 gives 11, so halves round up rather than to
            ' the even neighbour.
            Assert.Equal({"11", "10", "12", "11"}, {pane.GetFontSizeRounded(10.75F), pane.GetFontSizeRounded(10.25F), pane.GetFontSizeRounded(12.0F), pane.GetFontSizeRounded(10.5F)})

            ' With 12 both sizes are in range; another node is selected first so Font Settings
            ' builds a new pane that reads the new value.
            Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize).SetValue("Prop.Size", 12)
            SelectNode(f, "Visual Design")
            pane = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            Assert.False(pane.lbMessage.Visible)
            Assert.EndsWith(", 12", pane.TextFontNamePF.Text)
            ' Calling populateFontInfo with True brings up the message about the Regular setting
            ' even though the sizes are in range.
            pane.populateFontInfo(True)
            Assert.True(pane.lbMessage.Visible)
            Assert.StartsWith("Font settings can only be set when using the ""Regular""", pane.lbMessage.Text)

            ' Under Enjoy the font buttons are disabled and the message says fonts cannot change.
            SAPGUI.SetCurrentTheme("Enjoy")
            SelectNode(f, "Visual Design")
            pane = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            Assert.False(pane.btFontDialogPF.Enabled)
            Assert.False(pane.btRevertPF.Enabled)
            Assert.StartsWith("Font settings can only be changed when using", pane.lbMessage.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Restore Default Font writes every theme file, so the Enjoy theme shows the default font when
    ''' Font Settings opens again.
    ''' </summary>
    <Fact>
    Sub RestoreDefaultFontReachesTheThemeFiles()
        SAPGUI.SetCurrentTheme("Enjoy")
        ' Each of the four theme files gets Verdana 10 and Courier 10, so the ", 10" shown under
        ' Enjoy comes from its file.
        For Each theme As String In {"Enjoy", "Tradeshow", "Streamline", "HighCont"}
            File.WriteAllText(SAPGUI.GetInstallDir() & "\themes\" & theme & "\theme.xml",
                "<DefaultTheme><Fonts><Var><Facename>Verdana</Facename><Size>10</Size></Var><Fix><Facename>Courier</Facename><Size>10</Size></Fix></Fonts></DefaultTheme>")
        Next
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As PaneAcc1 = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            Assert.EndsWith(", 10", pane.TextFontNamePF.Text)
            ' Restore Default Font works only where fonts may change, and it still writes every theme file.
            SAPGUI.SetCurrentTheme("System Dependent")
            SelectNode(f, "Visual Design")
            pane = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            pane.btRevertPF.PerformClick()
            ' Back under Enjoy the pane shows Arial 12, read again from Enjoy's theme file.
            SAPGUI.SetCurrentTheme("Enjoy")
            SelectNode(f, "Visual Design")
            pane = CType(SelectNode(f, "Font Settings"), PaneAcc1)
            ' The name is taken from a created Font, since the system may substitute another
            ' family when Arial is not there.
            Assert.Equal(New Drawing.Font("Arial", 12).Name & ", 12", pane.TextFontNamePF.Text)
            ' HighCont, a theme that is not current, also holds size 12.
            Assert.Contains("<Size>12</Size>", File.ReadAllText(SAPGUI.GetInstallDir() & "\themes\HighCont\theme.xml"))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The palette colors read back as written, revert by name after a second read, and reset to
    ''' the factory colors in their own places.
    ''' </summary>
    <Fact>
    Sub PaletteColorsRevertAndResetByName()
        Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathGuiColors).SetValue("NormalColor1", "10 20 30")
        Dim colors As New CSAPGuiSettingsListColors
        ' ReadValues, RevertValues, then ApplyValues must write back exactly what was read.
        colors.ReadValues()
        colors.RevertValues()
        colors.ApplyValues()
        Assert.Equal("10 20 30", RegistryValue(SAPGUI.cRegPathGuiColors, "NormalColor1"))
        ' Factory defaults put each color back under its own name; NormalColor1 and InverseText1
        ' are checked for that.
        colors.RestoreFactoryDefaults()
        colors.ApplyValues()
        Assert.Equal({"171 199 222", "0 0 255"}, {RegistryValue(SAPGUI.cRegPathGuiColors, "NormalColor1"), RegistryValue(SAPGUI.cRegPathGuiColors, "InverseText1")})
    End Sub

End Class

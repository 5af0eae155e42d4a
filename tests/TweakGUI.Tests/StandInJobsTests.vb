Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Jobs 4, 6, 7 and 11, which need the stand-ins for the client installation and user32.
''' </summary>
Public Class StandInJobsTests

    <Fact>
    Sub SystemInformationShowsTheClientReleaseAndStartsTheCheck()
        ' The INSTALLCHECK_LOG file gains one line each time the check program starts, so lines
        ' are counted before and after the click.
        Dim log As String = Environment.GetEnvironmentVariable("INSTALLCHECK_LOG")
        Dim f As Form1 = ShowMainForm()
        Try
            ' Release, patch level and company must come from the installation registered for the
            ' test run.
            Dim info As String = FindControl(SelectNode(f, "System Information"), "LabelInfo").Text
            Assert.Contains("SAP GUI Release: 7.40", info)
            Assert.Contains("SAP GUI Patch Level: 5", info)
            Assert.Contains("Company: Front-End Client Stand-in", info)
            Dim link As LinkLabel = CType(FindControl(f.panelMain, "LinkCheckWorkstation"), LinkLabel)
            Assert.True(link.Enabled)
            Dim before As Integer = File.ReadAllLines(log).Length
            ' OnLinkClicked is protected, so it is invoked through reflection to raise LinkClicked
            ' as a user's click does.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
            ' The check is started without waiting, so the log is polled up to 50 times at 100 ms,
            ' five seconds in all.
            For i As Integer = 1 To 50
                If File.ReadAllLines(log).Length > before Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Exactly one new line: the check started once.
            Assert.Equal(before + 1, File.ReadAllLines(log).Length)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Without a registered installation the System Information pane shows that message and the
    ''' operating system, and no release.
    ''' </summary>
    <Fact>
    Sub WithoutAnInstallationSystemInformationSaysSo()
        ' SapDestDir is saved before the whole SAP Shared key is deleted, then written back in
        ' Finally.
        Dim destDir As Object = Registry.LocalMachine.OpenSubKey("SOFTWARE\SAP\SAP Shared").GetValue("SapDestDir")
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\SAP\SAP Shared")
        Try
            ' Without the key, IsInstalled is False and the local data folder is the empty string.
            Assert.False(SAPGUI.IsInstalled())
            Assert.Equal("", SAPGUI.GetLocalDataDir())
            Dim f As Form1 = ShowMainForm()
            Try
                Dim info As String = FindControl(SelectNode(f, "System Information"), "LabelInfo").Text
                Assert.StartsWith("No SAP GUI has been installed on this machine.", info)
                Assert.Contains("Operating System: ", info)
                Assert.DoesNotContain("SAP GUI Release: ", info)
            Finally
                f.Close()
            End Try
        Finally
            Registry.LocalMachine.CreateSubKey("SOFTWARE\SAP\SAP Shared").SetValue("SapDestDir", destDir)
        End Try
    End Sub

    <Fact>
    Sub EveryThemeWrittenReadsBack()
        ' Both keys are created up front; each name in the list must come back unchanged from
        ' SetCurrentTheme followed by GetCurrentTheme.
        Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAppearance).Close()
        Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathGeneral).Close()
        For Each name As String In {"Classic", "System Dependent", "Enjoy", "Streamline", "Tradeshow", "High Contrast Theme", "System Specific", "Nova"}
            SAPGUI.SetCurrentTheme(name)
            Assert.Equal(name, SAPGUI.GetCurrentTheme())
        Next
    End Sub

    <Fact>
    Sub RunningClientWarningShowsOnlyWhileAClientWindowIsOpen()
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As Control = SelectNode(f, "Theme Selection")
            Dim list As ListView = CType(FindControl(pane, "lvMenu"), ListView)
            ' Item 3 is selected while no client window is open, so no warning shows.
            list.Items(3).Selected = True
            Assert.False(FindControl(pane, "lbMessage").Visible)
            ' The script runs under bash; the loop polls the USER32_WINDOWS file until it lists
            ' SAP_FRONTEND_SESSION, for up to five seconds.
            Using session As Process = Process.Start("bash", """" & Path.Combine(RepoRoot(), "stubs", "client-session.sh") & """")
                Try
                    For i As Integer = 1 To 50
                        If File.ReadAllText(Environment.GetEnvironmentVariable("USER32_WINDOWS")).Contains("SAP_FRONTEND_SESSION") Then Exit For
                        Threading.Thread.Sleep(100)
                    Next
                    ' A different item is selected so the pane checks again for a running client.
                    list.Items(4).Selected = True
                    Assert.True(FindControl(pane, "lbMessage").Visible)
                Finally
                    ' Killed in Finally even on a failed assert, so later tests see no client
                    ' window.
                    session.Kill()
                End Try
            End Using
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub FontsComeFromTheRegistryOrTheThemeFile()
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        key.SetValue("Prop.Facename", "Verdana")
        key.SetValue("Prop.Size", 11)
        key.SetValue("Font.Facename", "Courier")
        key.SetValue("Font.Size", 13)
        key.Close()
        ' HighCont's file holds Arial 9 and Courier 9, which SetThemeSpecificFonts then replaces
        ' with Lucida 8 and Tahoma 14.
        File.WriteAllText(SAPGUI.GetInstallDir() & "\themes\HighCont\theme.xml",
            "<DefaultTheme><Fonts><Var><Facename>Arial</Facename><Size>9</Size></Var><Fix><Facename>Courier</Facename><Size>9</Size></Fix></Fonts></DefaultTheme>")
        SAPGUI.SetThemeSpecificFonts("High Contrast Theme", "Lucida", 8, "Tahoma", 14)
        ' Classic and System Dependent read the registry, Font.* as the fixed font and Prop.* as
        ' the variable one; High Contrast reads what SetThemeSpecificFonts wrote, in the order
        ' fixed name, fixed size, variable name, variable size.
        For Each theme As String In {"Classic", "System Dependent", "High Contrast Theme"}
            Dim fixName As String = "", varName As String = "", fixSize As Integer, varSize As Integer, fixBold As Boolean, varBold As Boolean
            SAPGUI.GetThemeFonts(theme, fixName, fixSize, fixBold, varName, varSize, varBold)
            If theme = "High Contrast Theme" Then
                Assert.Equal({"Lucida", "8", "Tahoma", "14"}, {fixName, fixSize.ToString(), varName, varSize.ToString()})
            Else
                Assert.Equal({"Courier", "13", "Verdana", "11"}, {fixName, fixSize.ToString(), varName, varSize.ToString()})
            End If
        Next
    End Sub

    <Fact>
    Sub RestoreDefaultFontWritesTheRegistry()
        SAPGUI.SetCurrentTheme("System Dependent")
        ' 16 lies out of range, so the restore visibly changes it.
        Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize).SetValue("Prop.Size", 16)
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As Control = SelectNode(f, "Font Settings")
            ' Restore Default Font writes Prop.Size 12 and the Arial name straight to the
            ' registry, with no DoApply.
            CType(FindControl(pane, "btRevertPF"), Button).PerformClick()
            Assert.Equal(12, RegistryValue(SAPGUI.cRegPathCustomize, "Prop.Size"))
            Assert.Equal(New Drawing.Font("Arial", 12).Name, RegistryValue(SAPGUI.cRegPathCustomize, "Prop.Facename"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ApplyWritesEveryGroupAndBroadcastsOnce()
        ' The USER32_MESSAGES file logs each broadcast message as one line.
        Dim log As String = Environment.GetEnvironmentVariable("USER32_MESSAGES")
        Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize).SetValue("UseClientAccesskeys", 0)
        Dim f As Form1 = ShowMainForm()
        Try
            Dim pane As Control = SelectNode(f, "Keyboard Settings")
            CType(FindControl(pane, "ckAccesskeys"), CheckBox).Checked = True
            SelectNode(f, "Theme Selection")
            ' Theme list item 4 is Tradeshow.
            CType(FindControl(f.panelMain, "lvMenu"), ListView).Items(4).Selected = True
            Dim before As Integer = File.ReadAllLines(log).Length
            f.DoApply()
            Assert.Equal(1, RegistryValue(SAPGUI.cRegPathCustomize, "UseClientAccesskeys"))
            Assert.Equal("Tradeshow", Registry.CurrentUser.OpenSubKey(SAPGUI.cRegPathAppearance).GetValue("Theme"))
            Assert.NotNull(Registry.CurrentUser.OpenSubKey(SAPGUI.cRegPathAppearance).GetValue("Sound"))
            Dim lines As String() = File.ReadAllLines(log)
            ' One DoApply that changes two groups adds exactly one line, so the message goes out
            ' once, not once per group.
            Assert.Equal(before + 1, lines.Length)
            ' The expected id is registered here under cSapGuiMsgIniFile, the same name the line
            ' must carry.
            Assert.Equal("65535 " & clsWindowMessaging.RegisterWindowMessage(SAPGUI.cSapGuiMsgIniFile).ToString() & " 65503 0", lines(before))
        Finally
            f.Close()
        End Try
    End Sub

End Class

Imports System.IO
Imports Microsoft.VisualBasic

''' <summary>
''' Jobs 1 to 3: the main window, texts by language and design mode.
''' </summary>
Public Class StartTests

    <Fact>
    Sub MainWindowStartsWithTreeAndMenuBar()
        Dim f As Form1 = ShowMainForm()
        Try
            ' Top-level nodes, and the children of the first two, are checked in order.
            Assert.Equal({"Visual Design", "Interaction Design", "System Information"}, (From n As TreeNode In f.tree.Nodes Select n.Text).ToArray())
            Assert.Equal({"Theme Selection", "Font Settings"}, (From n As TreeNode In f.tree.Nodes(0).Nodes Select n.Text).ToArray())
            Assert.Equal({"Keyboard Settings", "Visualization & Interaction", "Sound Settings"}, (From n As TreeNode In f.tree.Nodes(1).Nodes Select n.Text).ToArray())
            Assert.Same(f.MainMenu1, f.Menu)
            ' Menu captions keep their "&" access key marks.
            Assert.Equal({"&File", "&View", "&Help"}, (From m As MenuItem In f.Menu.MenuItems Select m.Text).ToArray())
            Assert.Equal("Tweak SAP GUI", f.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' /design writes the English files; a copy of them as SAPTweakGui-DE.txt with another title is
    ''' what /lang=DE and -lang=DE then show.
    ''' </summary>
    <Fact>
    Sub DesignModeWritesTheFilesThatLangLoads()
        Dim dir As String = NewTempDir()
        Dim slimFile As String = Path.Combine(dir, "SAPTweakGui-EN.slim.xml")
        ' The slim file may still be in progress when polled, so done() reads it with sharing and
        ' waits for the closing tag.
        Assert.True(RunProgram("/design", dir, Function() File.Exists(slimFile) AndAlso ReadShared(slimFile).TrimEnd().EndsWith("</slim>")))
        Assert.Contains("<lo tK=""PaneSound1.Title"" maxL=""28"">", File.ReadAllText(slimFile))
        ' Loading it as XML checks that the file is well formed and that "&OK" was written
        ' escaped.
        Assert.Contains("<loC>&amp;OK</loC>", Xml.Linq.XDocument.Load(slimFile).ToString())

        Dim en As String = File.ReadAllText(Path.Combine(dir, "SAPTweakGui-EN.txt"))
        Assert.Contains("AppTitle:=Tweak SAP GUI", en)
        ' The German file is the English one with only the title changed, so the window title
        ' alone tells which file was loaded.
        File.WriteAllText(Path.Combine(dir, "SAPTweakGui-DE.txt"), en.Replace("AppTitle:=Tweak SAP GUI", "AppTitle:=SAP GUI anpassen"))
        Assert.True(RunProgram("/lang=DE", dir, Function() WindowOpen("SAP GUI anpassen")))
        ' Both the "/" and "-" prefixes must select the language.
        Assert.True(RunProgram("-lang=DE", dir, Function() WindowOpen("SAP GUI anpassen")))
    End Sub

    Private Function ReadShared(ByVal file As String) As String
        ' FileShare.ReadWrite lets this open succeed while the running program still holds the
        ' file open for writing.
        Using s As New StreamReader(New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return s.ReadToEnd()
        End Using
    End Function

End Class

Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared helpers: the main window as the program creates it, and the program run as its own
''' process.
''' </summary>
Module TestHelpers

    ''' <summary>
    ''' Shows the main window (the default instance that the panes call) and lets Form1_Load run.
    ''' </summary>
    Function ShowMainForm() As Form1
        Dim f As Form1 = Global.TweakGUI.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Opens a tree node by its text, as a click on it does, and returns the pane it shows.
    ''' </summary>
    Function SelectNode(ByVal f As Form1, ByVal nodeText As String) As Control
        Dim found As TreeNode = Nothing
        For Each n As TreeNode In f.tree.Nodes
            If n.Text = nodeText Then found = n
            For Each c As TreeNode In n.Nodes
                If c.Text = nodeText Then found = c
            Next
        Next
        f.tree.SelectedNode = found
        Application.DoEvents()
        Return f.panelMain.Controls(0)
    End Function

    Function FindControl(ByVal parent As Control, ByVal name As String) As Control
        Return parent.Controls.Find(name, True)(0)
    End Function

    Function RegistryValue(ByVal keyPath As String, ByVal name As String) As Object
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keyPath).GetValue(name)
    End Function

    Sub SetRegistryValue(ByVal keyPath As String, ByVal name As String, ByVal value As Object)
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath).SetValue(name, value)
    End Sub

    Function NewTempDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Starts TweakGUI.exe with the arguments in the folder, waits up to 30 s until done() holds,
    ''' then ends it. Returns whether done() came to hold.
    ''' </summary>
    Function RunProgram(ByVal args As String, ByVal workDir As String, ByVal done As Func(Of Boolean)) As Boolean
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(RepoRoot(), "src", "bin", OutputFolder(), "TweakGUI.exe") & """ " & args)
        psi.WorkingDirectory = workDir
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p As Process = Process.Start(psi)
            Try
                For i As Integer = 1 To 60
                    If done() Then Return True
                    If p.WaitForExit(500) Then Return done()
                Next
                Return False
            Finally
                If Not p.HasExited Then p.Kill()
                p.WaitForExit()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The checkout: this assembly is built into tests/TweakGUI.Tests/bin/Configuration/net48.
    ''' </summary>
    Function RepoRoot() As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(New Uri(GetType(TestHelpers).Assembly.CodeBase).LocalPath), "..", "..", "..", "..", ".."))
    End Function

    ''' <summary>
    ''' "Configuration/net48" of this build, where the program's own output lies too.
    ''' </summary>
    Function OutputFolder() As String
        Dim d As New DirectoryInfo(Path.GetDirectoryName(New Uri(GetType(TestHelpers).Assembly.CodeBase).LocalPath))
        Return Path.Combine(d.Parent.Name, d.Name)
    End Function

    Function WindowOpen(ByVal title As String) As Boolean
        Dim psi As New ProcessStartInfo("xwininfo", "-root -tree")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p As Process = Process.Start(psi)
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s.Contains("""" & title & """")
        End Using
    End Function

End Module

' Stand-in for Visual Basic's Shell, compiled into TweakGUI only where the build does not run on
' Windows (TweakGUI.vbproj), so that PaneMessage's unqualified Shell call binds to it. Mono's own
' Shell throws FileNotFoundException for a program path written with backslashes.

''' <summary>
''' The one form of Shell that PaneMessage calls.
''' </summary>
Public Module ShellStandIn

    ''' <summary>
    ''' Starts the program named in sPathName, quoted, with backslashes as separators, and returns
    ''' its process id. It does not wait, as PaneMessage asks, and opens no window of its own.
    ''' </summary>
    Public Function Shell(ByVal sPathName As String, ByVal Style As AppWinStyle, ByVal bWait As Boolean, ByVal nTimeout As Integer) As Integer
        Dim psi As New ProcessStartInfo(sPathName.Trim(""""c).Replace("\"c, "/"c))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            Return p.Id
        End Using
    End Function

End Module

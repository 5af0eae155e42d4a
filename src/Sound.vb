''' <summary>
''' Plays the wave sounds that PaneSound1 previews. Both calls play in the background and return
''' at once; a name that is not there plays nothing and raises nothing.
''' </summary>
Module Sound

    ''' <summary>
    ''' Plays a wave from the Windows media folder, for example "Windows XP Start.wav" from
    ''' %SystemRoot%\Media.
    ''' </summary>
    Public Sub PlayWaveSystem(ByVal name As String)
        Dim sPath As String = System.Environment.GetEnvironmentVariable("SystemRoot") & "\Media\" & name
        If IO.File.Exists(sPath) Then
            PlayWave(New IO.FileStream(sPath, IO.FileMode.Open, IO.FileAccess.Read))
        End If
    End Sub

    ''' <summary>
    ''' Plays a wave carried inside the program; the resource is named after the file, such as
    ''' "sapmsg.wav".
    ''' </summary>
    Public Sub PlayWaveResource(ByVal name As String)
        PlayWave(GetType(Sound).Assembly.GetManifestResourceStream(name))
    End Sub

    Private Sub PlayWave(ByVal waveStream As IO.Stream)
        If IsNothing(waveStream) Then Exit Sub
        Dim player As New System.Media.SoundPlayer(waveStream)
        player.Play()
    End Sub

End Module

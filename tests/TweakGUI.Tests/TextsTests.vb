Imports System.IO
Imports Microsoft.VisualBasic

''' <summary>
''' Job 2's rules: the language file format and its fallback to the built-in English texts.
''' </summary>
Public Class TextsTests

    Private Function AllTexts() As String()
        Return (From c As CTextCollection In texts.textBlocks, t As CTextItem In c.texts Select c.id & "." & t.id & "=" & t.text).ToArray()
    End Function

    <Fact>
    Sub SavedTextsLoadBackUnchanged()
        Dim file As String = Path.Combine(NewTempDir(), "SAPTweakGui-XX.txt")
        texts.textBlocks.Clear()
        texts.InitializeTexts()
        Dim before As String() = AllTexts()
        texts.SaveLanguageTexts(file)
        texts.textBlocks.Clear()
        texts.LoadLanguageTexts(file)
        Assert.Equal(before, AllTexts())
    End Sub

    <Fact>
    Sub MissingOrBrokenFileFallsBackToEnglish()
        Dim dir As String = NewTempDir()
        texts.textBlocks.Clear()
        texts.LoadLanguageTexts(Path.Combine(dir, "missing.txt"))
        Assert.Equal("Tweak SAP GUI", texts.GetLanguageText("Form1", "AppTitle"))

        ' The line without ":=" breaks the file; its collection before the break is never added.
        File.WriteAllText(Path.Combine(dir, "broken.txt"), "[Form1]" & vbLf & "AppTitle:=Titel" & vbLf & "ButtonOK" & vbLf)
        texts.textBlocks.Clear()
        texts.LoadLanguageTexts(Path.Combine(dir, "broken.txt"))
        Assert.Equal("Tweak SAP GUI", texts.GetLanguageText("Form1", "AppTitle"))
        Assert.Equal("Sound Settings", texts.GetLanguageText("PaneSound1", "Title"))
    End Sub

End Class

''' <summary>
''' Holds every UI text as an ordered list of CTextCollection blocks, each found by its id.
''' InitializeTexts appends the built-in set: a Globals block followed by one block per form or
''' pane. LoadLanguageTexts appends blocks read from a file of "[id]" headers and "key:=text" lines,
''' and falls back to InitializeTexts on any error. SaveLanguageTexts writes that same format, and
''' SaveLanguageTextsAsSlim writes the blocks as XML. GetCollection returns the first block with a
''' given id, so an earlier block shadows any later block of the same name.
''' </summary>
Module texts
    Public textBlocks As New ArrayList

    Public Sub InitializeTexts()
        Dim Globals As New CTextCollection("Globals")
        Dim Form1Text As CTextCollection
        Dim PaneMessageText As CTextCollection
        Dim AboutText As CTextCollection
        Dim ThemesOverviewText As CTextCollection
        Dim ThemeText As CTextCollection
        Dim ColorText As CTextCollection
        Dim SystemCollection As CTextCollection
        Dim ColorVariations As CTextCollection
        Dim SoundsOverViewText As CTextCollection
        Dim SoundsCollection As CTextCollection
        Dim AccOverViewText As CTextCollection
        Dim AccTextCollection As CTextCollection
        ' Globals goes in first; the one-argument GetLanguageText reads only this block.
        With Globals.texts
            .Add(New CTextItem("ColorsOverview", "Themes and Colors"))
            .Add(New CTextItem("Theme", "Themes"))
            .Add(New CTextItem("Colors", "Colors"))
            .Add(New CTextItem("id1", "lang"))
            .Add(New CTextItem("id2", "lang"))
            .Add(New CTextItem("id3", "lang"))
        End With

        textBlocks.Add(Globals)
        Form1Text = New CTextCollection("Form1")
        ' Each form or pane is handed a fresh block named after it through its GetLanguageTexts,
        ' and the block is appended afterwards.
        Form1.GetLanguageTexts(Form1Text)
        textBlocks.Add(Form1Text)

        PaneMessageText = New CTextCollection("PaneMessage")
        PaneMessage.GetLanguageTexts(PaneMessageText)
        textBlocks.Add(PaneMessageText)

        AboutText = New CTextCollection("About")
        About.GetLanguageTexts(AboutText)
        textBlocks.Add(AboutText)

        ThemesOverviewText = New CTextCollection("PaneThemesOverview")
        PaneThemesOverview.GetLanguageTexts(ThemesOverviewText)
        textBlocks.Add(ThemesOverviewText)

        ThemeText = New CTextCollection("PaneThemes1")
        PaneThemes1.GetLanguageTexts(ThemeText)
        textBlocks.Add(ThemeText)

        ColorText = New CTextCollection("PaneThemes2")
        PaneThemes2.GetLanguageTexts(ColorText)
        textBlocks.Add(ColorText)

        SystemCollection = New CTextCollection("PaneThemesSystems")
        PaneThemesSystems.GetLanguageTexts(SystemCollection)
        textBlocks.Add(SystemCollection)

        ColorVariations = New CTextCollection("PaneColorVariations")
        PaneColorVariations.GetLanguageTexts(ColorVariations)
        textBlocks.Add(ColorVariations)

        SoundsOverViewText = New CTextCollection("PaneSoundOverview")
        PaneSoundOverview.GetLanguageTexts(SoundsOverViewText)
        textBlocks.Add(SoundsOverViewText)

        SoundsCollection = New CTextCollection("PaneSound1")
        PaneSound1.GetLanguageTexts(SoundsCollection)
        textBlocks.Add(SoundsCollection)

        AccOverViewText = New CTextCollection("PaneAccOverview")
        PaneAccOverview.GetLanguageTexts(AccOverViewText)
        textBlocks.Add(AccOverViewText)

        AccTextCollection = New CTextCollection("PaneAcc1")
        PaneAcc1.GetLanguageTexts(AccTextCollection)
        textBlocks.Add(AccTextCollection)

        ' The variable is reused, but New makes a separate block each time, and the list keeps the
        ' PaneAcc1 block that was already added.
        AccTextCollection = New CTextCollection("PaneAcc2")
        PaneAcc2.GetLanguageTexts(AccTextCollection)
        textBlocks.Add(AccTextCollection)

        AccTextCollection = New CTextCollection("PaneAcc3")
        PaneAcc3.GetLanguageTexts(AccTextCollection)
        textBlocks.Add(AccTextCollection)


    End Sub

    ''' <summary>
    ''' Linear search comparing ids with =; returns Nothing when no block matches.
    ''' </summary>
    Public Function GetCollection(ByVal collID As String) As CTextCollection
        Dim i As Integer
        Dim item As CTextCollection
        Dim result As CTextCollection = Nothing
        For i = 0 To textBlocks.Count - 1
            item = CType(textBlocks.Item(i), CTextCollection)
            If item.id = collID Then
                result = item
                Exit For
            End If
        Next i
        Return result
    End Function

    Public Function GetLanguageText(ByVal collection As String, ByVal langID As String) As String
        Dim collObj As CTextCollection
        Dim result As String
        ' GetCollection returns Nothing for an unknown block id, and calling GetLanguageText on
        ' that result throws NullReferenceException; a known block with an unknown key returns the
        ' key itself.
        collObj = GetCollection(collection)
        result = collObj.GetLanguageText(langID)
        Return result
    End Function

    Public Function GetLanguageText(ByVal langID As String) As String
        Dim collObj As CTextCollection
        Dim result As String
        ' Requires a block named Globals, which InitializeTexts always adds and a loaded file must
        ' supply as a [Globals] section.
        collObj = GetCollection("Globals")
        result = collObj.GetLanguageText(langID)
        Return result
    End Function

    Public Sub SaveLanguageTexts(ByVal filename As String)
        Dim i As Integer
        Dim item As CTextCollection
        Dim l As Integer
        Dim _item As CTextItem
        Try
            Dim s As New IO.StreamWriter(filename)
            For i = 0 To textBlocks.Count - 1
                item = CType(textBlocks.Item(i), CTextCollection)
                ' Each block starts with a blank line and a "[id]" header. LoadLanguageTexts skips
                ' empty lines, so this output reads back in; for example, "[Globals]" followed by
                ' "Theme:=Themes".
                s.WriteLine(vbCrLf & "[" & item.id & "]")
                For l = 0 To item.texts.Count - 1
                    _item = CType(item.texts.Item(l), CTextItem)
                    s.WriteLine(_item.id & ":=" & _item.text)
                Next l
            Next i
            s.Close()
        Catch e As UnauthorizedAccessException
            ' Only UnauthorizedAccessException is caught here; other I/O errors reach the caller.
            MsgBox("English language file is write protected! " & vbCrLf & e.Message)
        End Try
    End Sub

    Public Sub SaveLanguageTextsAsSlim(ByVal filename As String)
        Dim i As Integer
        Dim item As CTextCollection
        Dim l As Integer
        Dim _item As CTextItem
        Dim maxLen As Integer
        Try
            Dim emailaddress As String = "developer@mail.example"
            Dim s As New IO.StreamWriter(filename)
            s.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")
            s.WriteLine("<slim slimEd=""1.0"" xmlns=""www.vendor.example/slim"">")
            s.WriteLine(" <header>")
            s.WriteLine("  <locale>")
            s.WriteLine("   <develLc>EN</develLc>")
            s.WriteLine("   <contentLc>EN</contentLc>")
            s.WriteLine("  </locale>")
            s.WriteLine("  <objType/>")
            s.WriteLine("  <collection>SAPGui.TweakGui</collection>")
            s.WriteLine("  <domain>BC</domain>")
            s.WriteLine("  <contentName>TweakGui</contentName>")
            s.WriteLine("  <workflow>")
            s.WriteLine("   <contacts>")
            s.WriteLine("    <developer>" & emailaddress & "</developer>")
            s.WriteLine("   </contacts>")
            s.WriteLine("  </workflow>")
            s.WriteLine(" </header>")
            s.WriteLine(" <body>")
            For i = 0 To textBlocks.Count - 1
                item = CType(textBlocks.Item(i), CTextCollection)
                ' Every block becomes a loGrp with identical attributes; the block id survives
                ' only as the prefix of each tK, for example tK="Globals.Theme".
                s.WriteLine("  <loGrp grpClass=""textType"" grpName=""XTXT"">")
                For l = 0 To item.texts.Count - 1
                    _item = CType(item.texts.Item(l), CTextItem)
                    ' maxL is twice the text length, becomes 8 when that is under 4 (texts of 0 or
                    ' 1 character), and is capped at 255. For example, "Themes" gives 12, "lang"
                    ' gives 8, and a 200-character text gives 255.
                    maxLen = Len(_item.text) * 2
                    If (maxLen < 4) Then
                        maxLen = 8
                    End If
                    If (maxLen > 255) Then
                        maxLen = 255
                    End If
                    s.WriteLine("   <lo tK=""" & item.id & "." & _item.id & """ maxL=""" & maxLen & """>")
                    ' SecurityElement.Escape turns <, >, &, quote and apostrophe into XML entities
                    ' so that a text cannot break the element.
                    s.WriteLine("    <loC>" & System.Security.SecurityElement.Escape(_item.text) & "</loC>")
                    s.WriteLine("   </lo>")
                Next l
                s.WriteLine("  </loGrp>")
            Next i
            s.WriteLine(" </body>")
            s.WriteLine("</slim>")
            s.Close()
        Catch e As UnauthorizedAccessException
            MsgBox("English SLIM file is write protected! " & vbCrLf & e.Message)
        End Try
    End Sub


    Public Sub LoadLanguageTexts(ByVal filename As String)
        Dim s As IO.StreamReader = Nothing
        Try
            s = New IO.StreamReader(filename)
            Dim line As String
            Dim item As CTextCollection
            Dim itemID As String
            item = Nothing
            line = s.ReadLine()
            Do While Not line Is Nothing
                If (Len(line) > 0) Then
                    ' A "[id]" line appends the previous block and then starts a new one; Mid
                    ' drops the brackets, so "[Globals]" becomes "Globals".
                    If line.StartsWith("[") And line.EndsWith("]") Then
                        If Not IsNothing(item) Then
                            textBlocks.Add(item)
                        End If
                        item = New CTextCollection(Mid(line, 2, Len(line) - 2))
                    Else
                        ' Splits at the first ":=", so a text may contain ":=" but a key may not;
                        ' for example, "Theme:=Themes" gives key "Theme" and text "Themes". A line
                        ' without ":=" makes InStr return 0 and Left throw. A key line before any
                        ' header reaches a Nothing block. Both cases end in the Catch.
                        itemID = Left(line, InStr(line, ":=") - 1)
                        Dim itemText As String
                        itemText = Mid(line, InStr(line, ":=") + 2)
                        item.texts.Add(New CTextItem(itemID, itemText))
                    End If
                End If
                line = s.ReadLine()
            Loop
            s.Close()
            ' The last block has no following header to trigger its Add, so it is appended here.
            If Not IsNothing(item) Then
                textBlocks.Add(item)
            End If
        Catch e As Exception
            If Not IsNothing(s) Then s.Close()
            InitializeTexts()
        End Try

    End Sub

End Module

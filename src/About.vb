''' <summary>
''' About dialog whose captions come from a language text collection. The shared GetLanguageTexts
''' fills a collection with the default key/text pairs. OnLoad later fetches the collection stored
''' under the form's Name and copies each key's text onto the matching control.
''' </summary>
Public Class About

    Dim mytexts As CTextCollection

    ''' <summary>
    ''' Adds the default texts; each key must equal a key that OnLoad asks for, or that control gets
    ''' no text from here.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts

            .add(New CTextItem("WindowTitle", "About SAP Tweak GUI"))
            .add(New CTextItem("Title", "SAP GUI for Windows"))
            .add(New CTextItem("TitleInfo", "SAP Tweak Gui"))
            .add(New CTextItem("LabelInfo", "SAP Tweak Gui is a tool to apply settings instead of using the old settings dialog. "))
            .add(New CTextItem("VersionInfo", "Release 640, Patchlevel 20, Version 0.8 (alpha)"))
            .add(New CTextItem("ButtonOK", "&Close"))
        End With
    End Sub

    Public Sub New()
        MyBase.New()


        InitializeComponent()

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The collection is looked up by the form's Name, so renaming the form changes which
        ' collection is fetched.
        mytexts = texts.getCollection(Me.Name)
        Me.Text = mytexts.getLanguageText("WindowTitle")
        Me.title.Text = mytexts.getLanguageText("Title")
        Me.titleInfo.Text = mytexts.getLanguageText("TitleInfo")
        Me.LabelInfo.Text = mytexts.getLanguageText("LabelInfo")
        Me.VersionInfo.Text = mytexts.getLanguageText("VersionInfo")
        Me.ButtonOK.Text = mytexts.getLanguageText("ButtonOK")
        ' The base OnLoad runs after the captions are set, so Load handlers already see the
        ' localized texts.
        MyBase.OnLoad(e)
    End Sub


    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class

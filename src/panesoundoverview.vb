''' <summary>
''' Provides a sound settings user control that only lays out its designer components; its shared
''' GetLanguageTexts adds default Title and TitleInfo texts to a given collection.
''' </summary>
Public Class PaneSoundOverview
    Inherits System.Windows.Forms.UserControl
    Private currentSound As Integer
    Private mytexts As CTextCollection

    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        Dim li As ArrayList = tcoll.texts
        li.Add(New CTextItem("Title", "Sound Settings"))
        li.Add(New CTextItem("TitleInfo", "Activate sound settings for better perception of actions and navigation inside SAP Gui and its user interface elements."))
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

End Class

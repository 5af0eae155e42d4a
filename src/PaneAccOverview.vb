''' <summary>
''' A pane that shows a title, a subtitle and one info text, all read by key from a language text
''' collection. The shared method adds the default entries under the keys that OnLoad later reads,
''' so the keys in both places must match.
''' </summary>
Public Class PaneAccOverview

    ' texts
    Private mytexts As CTextCollection

    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts

            .Add(New CTextItem("Title", "Interaction Design"))
            .Add(New CTextItem("TitleInfo", "Change settings to enhance the interaction design of SAP GUI."))

            .Add(New CTextItem("LabelInfo1", "Change keyboard behavior to efficiently navigate on the screen."))
            .Add(New CTextItem("LabelInfo2", "Enhance the focus visualization to easier track the keyboard focus."))
            .Add(New CTextItem("LabelInfo3", "By changing the settings here you don't have to search among the large set of SAP GUI settings to achieve your goal."))

        End With
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' The collection is looked up by this control's Name, so renaming the control changes
        ' which texts load.
        mytexts = texts.GetCollection(Me.Name)
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")

        ' The three entries become paragraphs, separated by blank lines.
        LabelInfo.Text = mytexts.GetLanguageText("LabelInfo1") & vbCrLf & vbCrLf _
        & mytexts.GetLanguageText("LabelInfo2") & vbCrLf & vbCrLf _
        & mytexts.GetLanguageText("LabelInfo3")

        ' The base call comes after the labels are filled, so Load handlers see the final texts.
        MyBase.OnLoad(e)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Process.Start hands the address to the system's default handler.
        System.Diagnostics.Process.Start("http://service.sap.com/%7Eiron/fm/011000358700000431401997E/0855018E")
    End Sub

End Class

''' <summary>
''' User control for the visual design overview page, showing a title, subtitle and info label whose
''' texts come from a text collection looked up by the control's name.
''' </summary>
Public Class PaneThemesOverview
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Supplies the English defaults under the same keys that OnLoad reads back.
    ''' </summary>
    Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Visual Design"))
            .Add(New CTextItem("TitleInfo", "Change the visual appearance of SAP GUI."))
            .Add(New CTextItem("LabelInfo", "Select among a list of predefined themes and styles and influence color settings for forms and lists."))
        End With
    End Sub

    Private mytexts As CTextCollection

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Texts are set before the base call so handlers of the Load event already see them.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        mytexts = GetCollection(Me.Name)
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelInfo.Text = mytexts.GetLanguageText("LabelInfo")
        MyBase.OnLoad(e)
    End Sub

    Private Sub PaneAccPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PaneAccPage1.Paint

    End Sub
End Class

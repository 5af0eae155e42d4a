''' <summary>
''' A pane for theme color variations that loads captions from a shared text collection and turns
''' the time-based "to" color controls on or off from a checkbox. GetLanguageTexts is Shared and
''' registers default strings under keys. SetLanguageTexts reads those same keys back and writes
''' them onto the controls. On Load, the texts are applied first and the time-based controls are
''' then synced to CheckBoxTime. After that, its CheckedChanged handler keeps them in sync.
''' </summary>
Public Class PaneColorVariations

    ''' <summary>
    ''' Holds the collection fetched in SetLanguageTexts. It stays Nothing until the Load handler
    ''' has run.
    ''' </summary>
    Dim mytexts As CTextCollection

    ''' <summary>
    ''' Because this is Shared, it can fill a collection before any pane instance exists. The keys
    ''' must match the strings SetLanguageTexts looks up, or a caption will not find its entry.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts

            .Add(New CTextItem("Title", "Theme Color Variations"))
            .Add(New CTextItem("TitleInfo", "Change the selected theme's colors."))
            .Add(New CTextItem("GroupBoxColors", "Colors"))
            .Add(New CTextItem("ButtonSave", "Save..."))
            .Add(New CTextItem("ButtonDelete", "Delete"))
            .Add(New CTextItem("GroupBoxFore", "Foreground Color"))
            .Add(New CTextItem("GroupBoxBack", "Background Color"))
            .Add(New CTextItem("CheckBoxLink", "<- Link Colors ->"))
            .Add(New CTextItem("CheckBoxTime", "Time based"))
            .Add(New CTextItem("LabelTime", "between"))

            ' These two entries are not captions. They are the initial "from" and "to" times
            ' written into the TextFrom and TextTo boxes, so the default range is 08:00 to 18:00.
            .Add(New CTextItem("TextFrom", "08:00"))
            .Add(New CTextItem("TextTo", "18:00"))
            .Add(New CTextItem("LabelTextFrom", "hour"))
            .Add(New CTextItem("LabelTextTo", "hour"))

            .Add(New CTextItem("LabelTime2", "and"))
            .Add(New CTextItem("HourAbbr", "h"))

        End With
    End Sub
    Private Sub SetLanguageTexts()
        ' The collection is chosen by the form's Name, so renaming the control changes which
        ' collection is fetched.
        mytexts = texts.GetCollection(Me.Name)

        Me.title.Text = mytexts.GetLanguageText("Title")
        Me.titleInfo.Text = mytexts.GetLanguageText("TitleInfo")

        Me.GroupBoxColors.Text = mytexts.GetLanguageText("GroupBoxColors")
        Me.ButtonSave.Text = mytexts.GetLanguageText("ButtonSave")
        Me.ButtonDelete.Text = mytexts.GetLanguageText("ButtonDelete")

        Me.GroupBoxFore.Text = mytexts.GetLanguageText("GroupBoxFore")
        Me.GroupBoxBack.Text = mytexts.GetLanguageText("GroupBoxBack")
        Me.CheckBoxLink.Text = mytexts.GetLanguageText("CheckBoxLink")
        Me.CheckBoxTime.Text = mytexts.GetLanguageText("CheckBoxTime")
        Me.LabelTime.Text = mytexts.GetLanguageText("LabelTime")

        Me.TextFrom.Text = mytexts.GetLanguageText("TextFrom")
        Me.TextTo.Text = mytexts.GetLanguageText("TextTo")
        Me.LabelTextFrom.Text = mytexts.GetLanguageText("LabelTextFrom")
        Me.LabelTextTo.Text = mytexts.GetLanguageText("LabelTextTo")

        Me.LabelTime2.Text = mytexts.GetLanguageText("LabelTime2")

    End Sub

    Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only the "to" sliders, "to" pictures, range labels and time boxes are toggled; the "from"
    ''' sliders are left as they are. Each "to" picture is swapped with its Disabled twin, so
    ''' exactly one of each pair is visible.
    ''' </summary>
    Private Sub ShowTimebasedItems(ByVal show As Boolean)
        If show Then
            LabelForeFrom1.Enabled = True
            LabelForeFrom2.Enabled = True
            LabelForeTo1.Enabled = True
            LabelForeTo2.Enabled = True
            LabelBackFrom1.Enabled = True
            LabelBackFrom2.Enabled = True
            LabelBackTo1.Enabled = True
            LabelBackTo2.Enabled = True

            SliderForeTo.Enabled = True
            SliderBackTo.Enabled = True
            PicForeTo.Enabled = True
            PicBackTo.Enabled = True
            TextFrom.Enabled = True
            TextTo.Enabled = True
            LabelTextFrom.Enabled = True
            LabelTextTo.Enabled = True

            PicForeTo.Visible = True
            PicForeToDisabled.Visible = False
            PicBackTo.Visible = True
            PicBackToDisabled.Visible = False

        Else
            LabelForeFrom1.Enabled = False
            LabelForeFrom2.Enabled = False
            LabelForeTo1.Enabled = False
            LabelForeTo2.Enabled = False
            LabelBackFrom1.Enabled = False
            LabelBackFrom2.Enabled = False
            LabelBackTo1.Enabled = False
            LabelBackTo2.Enabled = False

            SliderForeTo.Enabled = False
            SliderBackTo.Enabled = False
            PicForeTo.Enabled = False
            PicBackTo.Enabled = False
            TextFrom.Enabled = False
            TextTo.Enabled = False
            LabelTextFrom.Enabled = False
            LabelTextTo.Enabled = False

            PicForeTo.Visible = False
            PicForeToDisabled.Visible = True
            PicBackTo.Visible = False
            PicBackToDisabled.Visible = True

        End If

    End Sub

    Private Sub UpdateScreen()
        ShowTimebasedItems(CheckBoxTime.Checked)

    End Sub

    ''' <summary>
    ''' SetLanguageTexts runs before UpdateScreen, so the default times are written even when the
    ''' boxes end up disabled.
    ''' </summary>
    Private Sub PaneColorVariations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLanguageTexts()
        UpdateScreen()

    End Sub

    Private Sub CheckBoxTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTime.CheckedChanged
        ' This makes the same call as UpdateScreen, so toggling the checkbox and loading the pane
        ' give the same control state.
        ShowTimebasedItems(CheckBoxTime.Checked)
    End Sub
End Class

''' <summary>
''' Shows a sound settings pane that switches audio feedback on or off in the settings object given
''' to the constructor, and lets the user preview each sound. OnLoad fills the labels and eight list
''' rows from texts stored under the keys that GetLanguageTexts registers, then sets the checkbox
''' from the settings. Selecting a row stores its index in currentSound, and the play button maps
''' that index to a wave file. Toggling the checkbox enables or disables the list and play button
''' together and writes the new state back to the settings.
''' </summary>
Public Class PaneSound1
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Read by UpdateForm and changed by the checkbox handler through ActivateSounds and
    ''' DeActivateSounds.
    ''' </summary>
    Private mySettings As CSAPGuiSettingsSounds
    ''' <summary>
    ''' Zero-based index of the selected list row, which PreviewSoundEntity turns into a sound; it
    ''' stays 0 until a row is selected.
    ''' </summary>
    Private currentSound As Integer
    Private mytexts As CTextCollection

    ''' <summary>
    ''' Appends key and default-text pairs to the collection; OnLoad looks up these same keys, so
    ''' renaming a key here needs the same change there.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        Dim li As ArrayList = tcoll.texts
        li.Add(New CTextItem("Title", "Sound Settings"))
        li.Add(New CTextItem("TitleInfo", "Activate sound settings for better perception of actions and navigation inside SAP GUI and its user interface elements."))
        li.Add(New CTextItem("CheckboxSound", "Activate audio feedback"))
        li.Add(New CTextItem("LabelSoundsTitle", "Select a sound and preview by clicking the play button."))
        li.Add(New CTextItem("ButtonClick", "Clicked Button"))
        li.Add(New CTextItem("OpenFolder", "Opened Tree Folder"))
        li.Add(New CTextItem("CloseFolder", "Closed Tree Folder"))
        li.Add(New CTextItem("Checkbox", "Checkbox checked/unchecked"))
        li.Add(New CTextItem("InfoMessage", "Information & Success Messages"))
        li.Add(New CTextItem("ErrorMessage", "Error Message"))
        li.Add(New CTextItem("EnterKey", "[Enter] Key Confirmation"))
        li.Add(New CTextItem("StartNavigation", "Start Navigation (Windows)"))
        li.Add(New CTextItem("MenuNavigation", "Menu Navigation"))
        li.Add(New CTextItem("LabelCheckboxInfo", "Check the checkbox to activate the sounds. Uncheck to deactivate the sounds."))
    End Sub

    Public Sub New(ByRef sounds As CSAPGuiSettingsSounds)
        MyBase.New()

        Me.mySettings = sounds

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Texts are looked up by the control's Name, so the name must match the collection
        ' registered for this pane.
        mytexts = texts.GetCollection(Me.Name)
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelCheckboxInfo.Text = mytexts.GetLanguageText("LabelCheckboxInfo")
        CheckboxSound.Text = mytexts.GetLanguageText("CheckboxSound")
        LabelSoundsTitle.Text = mytexts.GetLanguageText("LabelSoundsTitle")
        ' The order of rows fixes each row's index, which PreviewSoundEntity relies on; each row
        ' shows image index 1 of the list's image list.
        With Me.ListViewSounds.Items
            .Add(mytexts.GetLanguageText("StartNavigation"), 1)
            .Add(mytexts.GetLanguageText("MenuNavigation"), 1)
            .Add(mytexts.GetLanguageText("InfoMessage"), 1)
            .Add(mytexts.GetLanguageText("ErrorMessage"), 1)
            .Add(mytexts.GetLanguageText("ButtonClick"), 1)
            .Add(mytexts.GetLanguageText("OpenFolder"), 1)
            .Add(mytexts.GetLanguageText("CloseFolder"), 1)
            .Add(mytexts.GetLanguageText("Checkbox"), 1)
        End With

        ' Setting Checked raises CheckedChanged only when the value actually changes, and that
        ' handler is what enables the list and play button and writes the state to the settings.
        UpdateForm()
        MyBase.OnLoad(e)
    End Sub

    Private Sub UpdateForm()
        Me.CheckboxSound.Checked = mySettings.IsActive()
    End Sub

    ''' <summary>
    ''' Keeps the index of the last selected row, or 0 when none is selected, so an empty selection
    ''' previews the first row's sound.
    ''' </summary>
    Private Function GetSelectedListItem() As Integer
        Dim Index As Integer
        For Each obj As ListViewItem In Me.ListViewSounds.SelectedItems
            If obj.Selected = True Then Index = obj.Index
        Next
        Return Index

    End Function

    Private Sub ListViewSounds_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSounds.SelectedIndexChanged
        currentSound = Me.GetSelectedListItem
    End Sub

    Private Sub CheckboxSound_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckboxSound.CheckedChanged
        If CheckboxSound.Checked = True Then
            ListViewSounds.Enabled = True
            ButtonPlay.Enabled = True

            mySettings.ActivateSounds()
        Else
            ListViewSounds.Enabled = False
            ButtonPlay.Enabled = False

            mySettings.DeActivateSounds()
        End If
    End Sub

    Private Sub PreviewSoundEntity()
        ' An index with no case plays nothing. The list has no row for case 1, so each row after
        ' the first plays the case after its index.
        Select Case If(currentSound > 0, currentSound + 1, 0)
            Case 0 ' start nav windows
                Sound.PlayWaveSystem("Windows XP Start.wav")

            Case 1 ' start nav sap
                Sound.PlayWaveResource("sapsnd03.wav")

            Case 2 ' menu nav sap
                Sound.PlayWaveResource("sapsnd03.wav")

            Case 3 ' info
                Sound.PlayWaveResource("sapmsg.wav")

            Case 4 ' error
                Sound.PlayWaveResource("saperror.wav")

            Case 5 ' single click
                Sound.PlayWaveResource("sapsnd05.wav")

            Case 6 ' folderopen
                Sound.PlayWaveResource("treeopen.wav")

            Case 7 ' folderclose
                Sound.PlayWaveResource("treeclse.wav")

            Case 8 ' checkbox
                Sound.PlayWaveResource("sapsndtb.wav")
        End Select
    End Sub

    Private Sub ButtonPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click
        PreviewSoundEntity()
    End Sub
End Class

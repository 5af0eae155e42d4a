''' <summary>
''' Shows a status pane that reports a severity, a message and environment details, and offers a
''' link that starts an installation check tool. A caller sets the severity and a message key
''' through SetState before the pane loads. OnLoad then resolves localized texts from the collection
''' registered under the control's name. It builds the info label from file version data and the OS
''' description, and enables the link only when the tool file is found. OnPaint shows just the icon
''' that matches the stored severity. The tool path found during the existence check is kept in a
''' field and read back when the link is clicked.
''' </summary>
Public Class PaneMessage

#Region "Language Text Section"

    ''' <summary>
    ''' Fills the given collection with the default texts, keyed by the names OnLoad looks up;
    ''' LabelInfo is among them and can be passed to SetState as the message key.
    ''' </summary>
    Public Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "System Information"))
            .Add(New CTextItem("TitleInfo", "This pane shows environment information."))

            .Add(New CTextItem("LabelInfo", "SAP Gui for Windows is not installed on this machine. Your changes inside this tool may not result in any helpful changes."))

            .Add(New CTextItem("File", "File:"))
            .Add(New CTextItem("Version", "Version:"))
            .Add(New CTextItem("Company", "Company:"))
            .Add(New CTextItem("Language", "Language:"))
            .Add(New CTextItem("Product", "Product:"))
            .Add(New CTextItem("Internal", "Internal Name:"))
            .Add(New CTextItem("Comment", "Comment:"))
            .Add(New CTextItem("OS", "Operating System:"))

            .Add(New CTextItem("GUIRelease", "SAP GUI Release:"))
            .Add(New CTextItem("GUIPatchLevel", "SAP GUI Patch Level:"))

            .Add(New CTextItem("LinkCheckWorkstation", "SAP GUI Installation Check"))
            .Add(New CTextItem("LabelCheckWorkstation", "Check the installation of SAP Front-End components on this workstation."))
            .Add(New CTextItem("LabelCheckWorkstationNotFound", "SAP Front-End installation check tool was not found on this workstation."))


        End With
    End Sub

#End Region

    ''' <summary>
    ''' Joins the Program Files folder with the tool's relative path, inserting the 64-bit postfix
    ''' between them when Is64Bit reports true; on success the path is stored for the link handler,
    ''' so each call refreshes it.
    ''' </summary>
    Private Function InstallCheckToolExists() As Boolean
        Dim strAppPath As String = ""
        Dim strAppdir As String = ""
        strAppdir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
        strAppPath = strAppdir & SAPGUI.cInstallCheckTool
        If SAPGUI.Is64Bit() = True Then
            strAppPath = strAppdir & SAPGUI.cProgramFiles64BitPostfix & SAPGUI.cInstallCheckTool
        End If

        If IO.File.Exists(strAppPath) = True Then
            SetInstallCheckPath(strAppPath)
            InstallCheckToolExists = True
        Else
            ' A missing file leaves any previously stored path unchanged.
            Return False
        End If

    End Function

    Public Enum SeverityState
        ssSuccess
        ssInformation
        ssWarning
        ssError
    End Enum

    Private mytexts As CTextCollection
    ''' <summary>
    ''' Defaults to ssSuccess until SetState is called, so an unset pane shows the success icon and
    ''' leaves out the message text.
    ''' </summary>
    Private mystate As SeverityState
    Private textid As String
    Private m_strInstallCheckToolPath As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Texts are fetched per control name, so a collection must exist under this pane's Name
        ' before it loads.
        mytexts = texts.GetCollection(Me.Name)
        Dim sLanguageText As String
        Dim sPath As String

        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        ' Uses the key from SetState, so SetState has to run before the control loads for the
        ' intended message to appear.
        LabelInfo.Text = mytexts.GetLanguageText(textid)

        sPath = SAPGUI.GetInstallDir() & "\sapfront.dll"

        ' A warning or error message stays above the details; the success message is only the
        ' release label that the first line repeats. The release lines need sapfront.dll in the
        ' SAP GUI install folder, since GetVersionInfo throws FileNotFoundException without it.
        sLanguageText = ""
        ' With ssWarning, the built text starts with the message and a blank line; with ssSuccess,
        ' the message is dropped and the text starts with the release line or, without the DLL,
        ' the OS line.
        If mystate <> SeverityState.ssSuccess Then sLanguageText = LabelInfo.Text & ControlChars.CrLf & ControlChars.CrLf
        If IO.File.Exists(sPath) Then
            Dim fi As FileVersionInfo = FileVersionInfo.GetVersionInfo(sPath)
            sLanguageText = sLanguageText & mytexts.GetLanguageText("GUIRelease") & " " & SAPGUI.FormatReleaseInfo(fi.FileMajorPart) & ControlChars.CrLf & ControlChars.CrLf
            sLanguageText = sLanguageText & mytexts.GetLanguageText("GUIPatchLevel") & " " & fi.FileBuildPart & ControlChars.CrLf & ControlChars.CrLf
            sLanguageText = sLanguageText & mytexts.GetLanguageText("Company") & " " & fi.CompanyName & ControlChars.CrLf & ControlChars.CrLf
        End If
        ' The OS line is appended in every state, so the label never holds only the message.
        sLanguageText = sLanguageText & mytexts.GetLanguageText("OS") & " " & SAPGUI.GetOSVersionInfo() & ControlChars.CrLf & ControlChars.CrLf
        LabelInfo.Text = sLanguageText

        LinkCheckWorkstation.Text = mytexts.GetLanguageText("LinkCheckWorkstation")
        ' The file check runs here so the stored path is set before the link can be clicked; a
        ' missing tool disables the link and shows the not-found text instead.
        If InstallCheckToolExists() = True Then
            LabelCheckWorkstation.Text = mytexts.GetLanguageText("LabelCheckWorkstation")
            LinkCheckWorkstation.Enabled = True
        Else
            LabelCheckWorkstation.Text = mytexts.GetLanguageText("LabelCheckWorkstationNotFound")
            LinkCheckWorkstation.Enabled = False
        End If

        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Only stores the values; they take effect on the next load and paint, so call this before the
    ''' pane is shown.
    ''' </summary>
    Public Sub SetState(ByVal ss As SeverityState, ByVal textid As String)
        mystate = ss
        Me.textid = textid
    End Sub
    Private Sub SetInstallCheckPath(ByVal sPath As String)
        m_strInstallCheckToolPath = sPath
    End Sub


    Private Function GetInstallCheckPath() As String
        If m_strInstallCheckToolPath.Length = 0 Then
            GetInstallCheckPath = ""
        Else
            GetInstallCheckPath = m_strInstallCheckToolPath
        End If
    End Function

    Private Sub LabelInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelInfo.Click

    End Sub

    ''' <summary>
    ''' All four icons are hidden first so that, for any defined state, exactly one is visible
    ''' afterwards.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        PaneIconError.Visible = False
        PaneIconInfo.Visible = False
        PaneIconSuccess.Visible = False
        PaneIconWarning.Visible = False

        Select Case mystate
            Case SeverityState.ssError
                PaneIconError.Visible = True
            Case SeverityState.ssInformation
                PaneIconInfo.Visible = True
            Case SeverityState.ssSuccess
                PaneIconSuccess.Visible = True
            Case SeverityState.ssWarning
                PaneIconWarning.Visible = True
        End Select
    End Sub

    Private Sub PaneAccPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PaneAccPage1.Paint

    End Sub

    Private Sub LinkCheckWorkstation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCheckWorkstation.LinkClicked
        If InstallCheckToolExists() = True Then

            Try
                ' The path is wrapped in quotes so spaces in the Program Files folder stay part of
                ' one argument; Shell returns without waiting for the tool, and any launch
                ' exception is caught and ignored.
                Shell("""" & GetInstallCheckPath() & """", AppWinStyle.NormalFocus, False, -1)
            Catch ex As Exception

            End Try
        End If


    End Sub
End Class

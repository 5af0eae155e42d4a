''' <summary>
''' User control that lists logon systems and themes in two tree views, so that a system can be
''' assigned a theme or color variation. On Load it hides tree lines, applies texts looked up by the
''' control's name, then fills the systems tree and starts the themes tree with a "(default)" entry.
''' </summary>
Public Class PaneThemesSystems
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The keys here must match the ones SetLanguageTexts reads.
    ''' </summary>
    Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Themes to System Assignment"))
            .Add(New CTextItem("TitleInfo", "Assign your systems to themes or color variations."))
            .Add(New CTextItem( _
                "LabelInfo", "Select a system in the systems list, then select a theme or color. The selected theme or color will be shown in the preview area. To retain the standard color select the (default) value in the themes list"))
            .Add(New CTextItem("LabelSystems", "Available Systems"))
            .Add(New CTextItem("LabelThemes", "Available Themes and Colors"))
        End With
    End Sub

    Private mytexts As CTextCollection


    Private Sub SetLanguageTexts()
        mytexts = GetCollection(Me.Name)
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelInfo.Text = mytexts.GetLanguageText("LabelInfo")
        LabelSystems.Text = mytexts.GetLanguageText("LabelSystems")
        LabelThemes.Text = mytexts.GetLanguageText("LabelThemes")
    End Sub

    Private mySystems As Collection = New Collection
    Private myThemes As Collection = New Collection
    Private myColors As Collection = New Collection
    Private myAssignments As Collection = New Collection
    Private Sub FillSystemList()
        GetSystems(mySystems)

        ' A Visual Basic Collection is 1-based, hence 1 To Count. DirectCast throws if an item is
        ' not a CSAPLogonConnection, and items that are Nothing are skipped.
        For i As Integer = 1 To mySystems.Count
            Dim sys As CSAPLogonConnection = DirectCast(mySystems.Item(i), CSAPLogonConnection)
            If Not (sys Is Nothing) Then
                ' For example, sid "ABC" and sidName "Test" give the node text "ABC - Test". The
                ' Tag keeps the connection object so it can be reached from the selected node.
                Dim node As New TreeNode(sys.sid + " - " & sys.sidName, 0, 0)
                node.Tag = sys
                TreeView1.Nodes.Add(node)
            End If
        Next i
    End Sub
    Private Sub FillThemesList()
        Dim elem As New TreeNode("(default)", 0, 0)
        ' Tag -1 marks the entry that retains the standard color.
        elem.Tag = -1
        TreeView2.Nodes.Add(elem)
        GetColors(myColors)
        GetColorAssignments(myAssignments)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub PaneThemesSystems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hiding lines and root lines makes both trees look like flat lists.
        TreeView1.ShowLines = False
        TreeView1.ShowRootLines = False
        TreeView2.ShowLines = False
        TreeView2.ShowRootLines = False

        SetLanguageTexts()
        FillSystemList()
        FillThemesList()
    End Sub

End Class

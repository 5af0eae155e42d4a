''' <summary>
''' A settings pane lets the user pick one of eleven table color entries from a list and shows that
''' entry's six colors in a property grid. The shared GetLanguageTexts fills a text collection with
''' default English strings by key, and OnLoad later reads those keys back to label the controls and
''' the list rows. OnLoad also builds CListColorItem objects from the theme settings passed to the
''' constructor. Picking a list row swaps the object shown in the grid. Each CListColorItem reads
''' its colors from the settings by composed names and groups them into Normal, Highlighted and
''' Inverse categories for the grid.
''' </summary>
Public Class PaneThemes2
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Filled in OnLoad, and read again on every selection change to rebuild the properties label.
    ''' </summary>
    Private mytexts As CTextCollection
    ''' <summary>
    ''' Shared, so the default texts can be registered with no pane instance. The keys must match
    ''' the ones OnLoad asks for, or those labels get no text.
    ''' </summary>
    Shared Sub GetLanguageTexts(ByVal tcoll As CTextCollection)
        With tcoll.texts
            .Add(New CTextItem("Title", "Semantic Colors"))
            .Add(New CTextItem("TitleInfo", "Change the color settings for semantic colors in lists and grids. This defintion of semantic colors will be available in all themes and color variations."))
            .Add(New CTextItem("LabelInfo", "Select an item from the list and preview or change the colors used in the fields below the list."))
            .Add(New CTextItem("LabelListOfColors", "List of Color Items"))
            .Add(New CTextItem("LabelProperties", "Properties of"))
            .Add(New CTextItem("ButtonRestoreDefault", "Restore to Default"))
            .Add(New CTextItem("TableBackground", "Table Background"))
            .Add(New CTextItem("TableCell", "Table Cell (Focused)"))
            .Add(New CTextItem("TableAllCells", "Table Cells (All)"))
            .Add(New CTextItem("TableKeyColumn", "Key Columns"))
            .Add(New CTextItem("TableColumn", "Columns"))
            .Add(New CTextItem("TableColumnHeaders", "Column Headers"))
            .Add(New CTextItem("TableColumnFooters", "Column Footers"))
            .Add(New CTextItem("TableRow", "Standard Row"))
            .Add(New CTextItem("TableValidRow", "Valid Row"))
            .Add(New CTextItem("TableInvalidRow", "Invalid Row"))
            .Add(New CTextItem("TableSummaryRow", "Summary Row"))
            .Add(New CTextItem("MainWinBack", "Main Window Background"))
            .Add(New CTextItem("InputBack", "Input Field Background"))
            .Add(New CTextItem("InputFocus", "Focused Input Field"))
            .Add(New CTextItem("InputText", "Input Field Text"))
            .Add(New CTextItem("InputTextInvalid", "Invalid Input Field Text"))
            .Add(New CTextItem("OutputBack", "Output Field Background"))
            .Add(New CTextItem("OutputFocus", "Focused Output Field"))
            .Add(New CTextItem("OutputText", "Output Field Text"))
            .Add(New CTextItem("OutputTextIntensive", "Intensive Output Field Text"))
            .Add(New CTextItem("FrameBack", "Frame Background"))
            .Add(New CTextItem("Text", "Text"))
            .Add(New CTextItem("TextIntensive", "Intensive Text"))

        End With
    End Sub
    ''' <summary>
    ''' Blank item built with the parameterless constructor, so its colors are Color.Empty. The grid
    ''' shows it until the user picks a row.
    ''' </summary>
    Dim colorItem As New CListColorItem
    ''' <summary>
    ''' Has eleven slots, indexes 0 to 10, addressed by the list row index that GetSelectedListItem
    ''' returns.
    ''' </summary>
    Dim listcolors(10) As CListColorItem
    ''' <summary>
    ''' The settings object handed to the constructor, from which OnLoad builds each list color
    ''' item.
    ''' </summary>
    Dim mySettings As CSAPGuiSettingsListColors

    ''' <summary>
    ''' The settings are stored before InitializeComponent, so they are in place before OnLoad needs
    ''' them.
    ''' </summary>
    Public Sub New(ByRef themeSettings As CSAPGuiSettingsListColors)

        ' This call is required by the Windows Form Designer.
        mySettings = themeSettings
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' The collection is looked up by this control's Name, and the keys read after it are the
        ' ones registered by GetLanguageTexts.
        mytexts = texts.GetCollection(Me.Name)
        title.Text = mytexts.GetLanguageText("Title")
        titleInfo.Text = mytexts.GetLanguageText("TitleInfo")
        LabelListOfColors.Text = mytexts.GetLanguageText("LabelListOfColors")
        LabelProperties.Text = mytexts.GetLanguageText("LabelProperties")
        LabelInfo.Text = mytexts.GetLanguageText("LabelInfo")
        ButtonRestoreDefault.Text = mytexts.GetLanguageText("ButtonRestoreDefault")
        ' With the toolbar hidden, the grid keeps its default category grouping, which matches the
        ' Category attributes on CListColorItem.
        PropertyGrid1.ToolbarVisible = False
        PropertyGrid1.SelectedObject = colorItem
        ' The second argument is the row's image index. Each row's index, 0 to 10, is the slot of
        ' listcolors that the selection handler shows.
        With ListOfColors.Items
            .Add(mytexts.GetLanguageText("TableBackground"), 0)
            .Add(mytexts.GetLanguageText("TableCell"), 1)
            .Add(mytexts.GetLanguageText("TableAllCells"), 2)
            .Add(mytexts.GetLanguageText("TableKeyColumn"), 3)
            .Add(mytexts.GetLanguageText("TableColumn"), 4)
            .Add(mytexts.GetLanguageText("TableColumnHeaders"), 5)
            .Add(mytexts.GetLanguageText("TableColumnFooters"), 6)
            .Add(mytexts.GetLanguageText("TableRow"), 7)
            .Add(mytexts.GetLanguageText("TableValidRow"), 8)
            .Add(mytexts.GetLanguageText("TableInvalidRow"), 9)
            .Add(mytexts.GetLanguageText("TableSummaryRow"), 10)
        End With
        Dim i As Integer
        ' Slot i - 1 gets color set number i. For example, i = 1 fills slot 0 from names ending in
        ' "1", such as NormalColor1.
        For i = 1 To 9
            listcolors(i - 1) = New CListColorItem(i, mySettings)
        Next
        Dim installdir As String = SAPGUI.GetInstallDir()
        Dim localDataDir As String = SAPGUI.GetLocalDataDir()
        ' Runs last, so any Load handlers see the list and the color items already built.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Returns the index of the last selected row, or 0 if nothing is selected. With rows 2 and 5
    ''' selected it returns 5.
    ''' </summary>
    Private Function GetSelectedListItem() As Integer
        Dim tag As Integer = 0
        Dim item As ListViewItem
        For Each item In ListOfColors.SelectedItems
            If item.Selected Then tag = item.Index
        Next
        Return tag
    End Function

    ''' <summary>
    ''' This event also fires when a selection is cleared, and GetSelectedListItem then gives 0, so
    ''' the grid falls back to slot 0.
    ''' </summary>
    Private Sub ListOfColors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOfColors.SelectedIndexChanged
        Dim itemTag As Integer = GetSelectedListItem()

        ' Adds the row's index, not its caption, so selecting the fourth row gives "Properties of
        ' 3".
        LabelProperties.Text = mytexts.GetLanguageText("LabelProperties") & " " & itemTag

        ' The grid edits the item object itself, so changes persist in listcolors while the pane
        ' stays loaded.
        PropertyGrid1.SelectedObject = listcolors(itemTag)
    End Sub
End Class

''' <summary>
''' Holds one entry's six colors for the property grid. The Category attributes split them into
''' Normal, Highlighted and Inverse groups, each with a background and a font color.
''' </summary>
Public Class CListColorItem
    Private m_name As String
    Private m_languageName As String
    Private m_normalBackColor As Color
    Private m_normalFontColor As Color
    Private m_highlightBackColor As Color
    Private m_highlightFontColor As Color
    Private m_InverseBackColor As Color
    Private m_InverseFontColor As Color


    ''' <summary>
    ''' Leaves every color as Color.Empty. The pane's placeholder grid object comes from this
    ''' constructor.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Each setting name is a fixed prefix plus itemNo. For itemNo 4 it reads NormalColor4,
    ''' NormalText4, IntensiveColor4, IntensiveText4, InverseColor4 and InverseText4. The
    ''' "Intensive" values go into the highlight fields.
    ''' </summary>
    Sub New(ByVal itemNo As Integer, ByRef listColorSettings As CSAPGuiSettingsListColors)
        m_normalBackColor = listColorSettings.GetNamedColor("NormalColor" & itemNo)
        m_normalFontColor = listColorSettings.GetNamedColor("NormalText" & itemNo)
        m_highlightBackColor = listColorSettings.GetNamedColor("IntensiveColor" & itemNo)
        m_highlightFontColor = listColorSettings.GetNamedColor("IntensiveText" & itemNo)
        m_InverseBackColor = listColorSettings.GetNamedColor("InverseColor" & itemNo)
        m_InverseFontColor = listColorSettings.GetNamedColor("InverseText" & itemNo)
    End Sub
    ''' <summary>
    ''' The setters in this class only change its own fields. The class holds no reference to the
    ''' settings it was read from.
    ''' </summary>
    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("White"), _
        ComponentModel.Category("Normal"), ComponentModel.Description("Background")> _
    Public Property NormalBackgroundColor() As Color
        Get
            Return m_normalBackColor
        End Get
        Set(ByVal Value As Color)
            m_normalBackColor = Value
        End Set
    End Property

    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("Black"), _
         ComponentModel.Category("Normal"), ComponentModel.Description("Font Color")> _
    Public Property NormalFontColor() As Color
        Get
            Return m_normalFontColor
        End Get
        Set(ByVal Value As Color)
            m_normalFontColor = Value
        End Set
    End Property

    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("White"), _
 ComponentModel.Category("Highlighted"), ComponentModel.Description("Background")> _
    Public Property HighlightBackgroundColor() As Color
        Get
            Return m_highlightBackColor
        End Get
        Set(ByVal Value As Color)
            m_highlightBackColor = Value
        End Set
    End Property
    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("Black"), _
             ComponentModel.Category("Highlighted"), ComponentModel.Description("Font Color")> _
    Public Property HighlightFontColor() As Color
        Get
            Return m_highlightFontColor
        End Get
        Set(ByVal Value As Color)
            m_highlightFontColor = Value
        End Set
    End Property

    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("White"), _
        ComponentModel.Category("Inverse"), ComponentModel.Description("Background")> _
    Public Property InverseBackgroundColor() As Color
        Get
            Return m_InverseBackColor
        End Get
        Set(ByVal Value As Color)
            m_InverseBackColor = Value
        End Set
    End Property
    <ComponentModel.Bindable(True), ComponentModel.DefaultValue("Black"), _
             ComponentModel.Category("Inverse"), ComponentModel.Description("Font Color")> _
    Public Property InverseFontColor() As Color
        Get
            Return m_InverseFontColor
        End Get
        Set(ByVal Value As Color)
            m_InverseFontColor = Value
        End Set
    End Property


End Class

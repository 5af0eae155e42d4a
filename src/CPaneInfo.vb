''' <summary>
''' Stores one pane's id, object, language keys with their looked-up texts, icon indices and tree
''' node; the id-based constructors fetch the title through texts.GetLanguageText with "Title" but
''' leave the pane, tree node and description fields unset.
''' </summary>
Public Class CPaneInfo
    Public ID As Integer
    Public pane As Object
    Public langTextID As String
    Public langText As String
    Public langDescriptionID As String
    Public langDescription As String
    Public icon As Integer
    Public iconSelected As Integer
    Public treenode As TreeNode

    ''' <summary>
    ''' Leaves every field at its default, so langText stays Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The single icon is used for both the normal and selected states.
    ''' </summary>
    Public Sub New(ByVal id As Integer, ByVal langtextid As String, ByVal icon As Integer)
        Me.ID = id
        Me.langTextID = langtextid
        Me.langText = texts.GetLanguageText(langtextid, "Title")
        Me.icon = icon
        Me.iconSelected = icon
    End Sub

    ''' <summary>
    ''' Use this overload when the selected state needs a different icon.
    ''' </summary>
    Public Sub New(ByVal id As Integer, ByVal langtextid As String, ByVal icon As Integer, ByVal selectedIcon As Integer)
        Me.ID = id
        Me.langTextID = langtextid
        Me.langText = texts.GetLanguageText(langtextid, "Title")
        Me.icon = icon
        Me.iconSelected = selectedIcon
    End Sub
End Class

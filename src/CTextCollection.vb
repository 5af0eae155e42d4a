''' <summary>
''' Named group of CTextItem entries; GetLanguageText returns the text of the first exact id match,
''' or the requested id itself when none matches.
''' </summary>
Public Class CTextCollection
    Public id As String
    Public texts As New ArrayList

    Public Function GetLanguageText(ByVal ID As String) As String
        Dim i As Integer
        Dim item As CTextItem
        For i = 0 To texts.Count - 1
            item = CType(texts.Item(i), CTextItem)
            If ID = item.id Then
                Return item.text
            End If
        Next i
        Return ID
    End Function

    Public Sub New(ByVal collid As String)
        id = collid
    End Sub
End Class

''' <summary>
''' One id-to-text pair held in a CTextCollection's texts list.
''' </summary>
Public Class CTextItem
    Public id As String
    Public text As String
    Public Sub New(ByVal id As String, ByVal text As String)
        Me.id = id
        Me.text = text
    End Sub
End Class

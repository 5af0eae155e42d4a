''' <summary>
''' Control class whose constructor only runs InitializeComponent and adds nothing else.
''' </summary>
Public Class ColorListView

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

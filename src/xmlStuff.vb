' Parses an XML file; a Nothing XmlResolver blocks external entity fetching.
Imports System.Xml
Module xmlStuff

    Public Sub LoadXMLFile(ByVal filename As String)
        Dim theDoc As New XmlDocument
        theDoc.XmlResolver = Nothing
        theDoc.Load(filename)
    End Sub


End Module

''' <summary>
''' Reads a Windows .ini file: "[section]" headers followed by "key=value" lines. Section and key
''' names compare ignoring case, and lines starting with ";" are comments.
''' </summary>
Public Class IniFile

    Private m_sections As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' A path of Nothing, or a file that does not exist, gives an empty file.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        Dim values As Dictionary(Of String, String) = Nothing
        Dim pos As Integer
        If filename = Nothing OrElse Not IO.File.Exists(filename) Then Exit Sub
        For Each iniline As String In IO.File.ReadAllLines(filename)
            iniline = iniline.Trim()
            If iniline.StartsWith("[") And iniline.EndsWith("]") Then
                Dim section As String = iniline.Substring(1, iniline.Length - 2).Trim()
                If Not m_sections.TryGetValue(section, values) Then
                    values = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    m_sections.Add(section, values)
                End If
            ElseIf Not IsNothing(values) And Not iniline.StartsWith(";") Then
                ' The first "=" splits key and value; the first line of a repeated key wins.
                pos = iniline.IndexOf("=")
                If pos > 0 AndAlso Not values.ContainsKey(iniline.Substring(0, pos).Trim()) Then
                    values.Add(iniline.Substring(0, pos).Trim(), iniline.Substring(pos + 1).Trim())
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The key's value in the section, or defaultValue where the section or key is missing.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim values As Dictionary(Of String, String) = Nothing
        Dim value As String = Nothing
        If key <> Nothing AndAlso m_sections.TryGetValue(section, values) AndAlso values.TryGetValue(key, value) Then
            Return value
        End If
        Return defaultValue
    End Function

End Class

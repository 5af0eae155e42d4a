''' <summary>
''' Plain data holders with public fields: a logon connection entry with name, sid, sidName and an
''' internal ID; a theme with palette, preview and time-activation settings; and a color variation
''' tied to a theme by its name.
''' </summary>
Public Class CSAPLogonConnection

    Public name As String
    Public sid As String
    Public sidName As String
    Public internalID As Integer

End Class
Public Class CSAPTheme
    Public Name As String
    Public ActiveColorSetting As String
    Public bWriteProtected As Boolean
    Public HuePaletteBuffer As String
    Public Path As String
    Public SapCreateKey As Boolean
    Public strPaletteMain As String
    Public Preview As String
    Public PreviewMapping As String
    Public bTimeActivated As Boolean
    Public strTimeSettings As String
    Public strPaletteShift As String
    Public Sub New(ByVal name As String)
        Me.Name = name
    End Sub

End Class

Public Class CSAPThemeColor
    Public Name As String
    Public Theme As String
    Public bWriteProtected As Boolean
    Public SapCreateKey As Boolean
    Public strPaletteMain As String
    Public strPaletteShift As String
    Public bTimeActivated As Boolean

    ''' <summary>
    ''' Arguments come theme first, then name, the reverse of the field order.
    ''' </summary>
    Public Sub New(ByVal theme As String, ByVal name As String)
        Me.Name = name
        Me.Theme = theme
    End Sub

End Class

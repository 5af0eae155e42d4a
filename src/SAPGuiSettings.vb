Imports Microsoft.Win32
''' <summary>
''' Groups the three settings areas and forwards each ISettings call to them, always in the order
''' Customize, Sounds, Themes.
''' </summary>
Public Class SAPGuiSettings
    Implements ISettings

    ''' <summary>
    ''' The three area objects are created once with this instance and are public, so callers can
    ''' also reach one area directly; the grouped calls below act on these same objects.
    ''' </summary>
    Public Sounds As New CSAPGuiSettingsSounds
    Public Themes As New CSAPGuiSettingsThemes
    Public Customize As New CSAPGuiSettingsCustomize

    Public Function Save(ByVal filename As String) As Integer
    End Function

    Public Function Load(ByVal filename As String) As Integer
    End Function

    ''' <summary>
    ''' No exceptions are caught here, so if one area's call throws, the areas after it are not
    ''' reached.
    ''' </summary>
    Public Sub ApplyValues() Implements ISettings.ApplyValues
        Customize.ApplyValues()
        Sounds.ApplyValues()
        Themes.ApplyValues()
    End Sub

    Public Sub ReadValues() Implements ISettings.ReadValues
        Customize.ReadValues()
        Sounds.ReadValues()
        Themes.ReadValues()
    End Sub

    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        Customize.RestoreFactoryDefaults()
        Sounds.RestoreFactoryDefaults()
        Themes.RestoreFactoryDefaults()
    End Sub

    ''' <summary>
    ''' RevertValues is forwarded the same way as the other grouped calls; any undo behaviour comes
    ''' from each area's own implementation.
    ''' </summary>
    Public Sub RevertValues() Implements ISettings.RevertValues
        Customize.RevertValues()
        Sounds.RevertValues()
        Themes.RevertValues()
    End Sub

End Class

''' <summary>
''' Carries the SAP GUI theme name and accessibility mode in work, and reads and writes them through
''' SAPGUI helper calls rather than through the registry directly. ReadValues fills work and copies
''' it to backup. ApplyValues always sets the theme, but sets the accessibility mode only when
''' SAPGUI.GetDomain equals cSAPInternalDomain, ignoring case. RevertValues copies backup into work
''' and applies it.
''' </summary>
Public Class CSAPGuiSettingsThemes
    Implements ISettings

    Structure GuiTheme
        Public currentTheme As Integer
        Public currentThemeName As String
        Public currentAccMode As String

        Public r As tTheme
        Structure tTheme
            Public Const tThemeKey As String = "Theme"
            Public Const sThemeDefault As String = "Enjoy"
            Public sTheme As String

            Public Const tNewNameKey As String = "NewName"
            Public Const sNewNameDefault As String = "Enjoy"
            Public sNewName As String

            Public Const tOldNameKey As String = "OldName"
            Public Const sOldNameDefault As String = "Default"
            Public sOldName As String

            Public Const tEnjoyActiveKey As String = "Active"
            Public Const sEnjoyActiveDefault As String = "On"
            Public sEnjoyActive As String

        End Structure

    End Structure

    Public work As GuiTheme
    Public backup As GuiTheme

    Public Sub ApplyValues() Implements ISettings.ApplyValues
        SAPGUI.SetCurrentTheme(work.currentThemeName)
        If String.Compare(SAPGUI.GetDomain(), SAPGUI.cSAPInternalDomain, True) = 0 Then
            SAPGUI.SetCurrentAccMode(work.currentAccMode)
        End If
    End Sub

    Public Sub ReadValues() Implements ISettings.ReadValues
        work.currentThemeName = SAPGUI.GetCurrentTheme()
        work.currentAccMode = SAPGUI.GetCurrentAccMode()
        backup = work
    End Sub

    ''' <summary>
    ''' Sets the theme through SAPGUI directly and leaves work unchanged, so a later ApplyValues
    ''' would set the theme held in work again.
    ''' </summary>
    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        SAPGUI.SetCurrentTheme("Enjoy")
    End Sub

    Public Sub RevertValues() Implements ISettings.RevertValues
        work = backup
        ApplyValues()
    End Sub

End Class

' Holds one setting, an I18n mode integer, in three tFontsStuff copies: working, backup and
' factory default. The constructor sets the factory mode to 0 before calling ReadValues.
' RevertValues overwrites the working copy with the backup copy, and RestoreFactoryDefaults
' overwrites it with the factory copy.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Public Class CSAPGuiSettingsFonts
    Implements ISettings

    Private Const cRegPathForClassicFonts As String = "Software\SAP\SAPGUI Front\SAP Frontend Server\Customize"
    Private Const cI18nModeKey As String = "I18nMode"
    Private Const cI18nModeDefault As Integer = 0
    Private Const cI18nModeDefaultEastern As Integer = 1

    Public Structure tFontsStuff
        Dim i18nMode As Integer
    End Structure

    Private workingSet As tFontsStuff
    Private backupSet As tFontsStuff
    Dim factoryDefaultSet As tFontsStuff


    Public Sub New()
        factoryDefaultSet.i18nMode = cI18nModeDefault
        ReadValues()
    End Sub

    Public Sub ApplyValues() Implements ISettings.ApplyValues
    End Sub


    Public Sub ReadValues() Implements ISettings.ReadValues
        Dim l_key As RegistryKey
        If SAPGUI.IsInstalled() Then
            l_key = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAppearance)
            If Not IsNothing(l_key) Then
                l_key.Close()
            End If
        End If
    End Sub

    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        ' tFontsStuff is a structure, so this assignment copies its field, and later edits to
        ' workingSet leave the factory copy unchanged.
        workingSet = factoryDefaultSet
    End Sub

    Public Sub RevertValues() Implements ISettings.RevertValues
        workingSet = backupSet
    End Sub
End Class

' Holds four SAP GUI sound options in workingSet. Active and Sound are kept as "On"/"Off" strings
' under the Appearance key, while BeepError and BeepAbort are DWORDs under the Customize key. The
' constructor fills factoryDefaultSet and then calls ReadValues, which loads workingSet with those
' defaults for missing values and copies it to backupSet. RestoreFactoryDefaults, RevertValues,
' ActivateSounds and DeActivateSounds change only workingSet, so nothing reaches the registry
' until ApplyValues runs. Both reading and writing are skipped when SAPGUI.IsInstalled returns
' False.
Imports Microsoft.Win32

Public Class CSAPGuiSettingsSounds
    Implements ISettings

    Const cSound As String = "Sound"
    Const cActive As String = "Active"
    Const cBeepAbort As String = "BeepAbort"
    Const cBeepError As String = "BeepError"

    Structure tSoundStuff
        Public Active As Boolean
        Public Sound As Boolean
        Public beepOnAbort As Boolean
        Public beepOnError As Boolean
    End Structure

    Dim workingSet As tSoundStuff
    Dim backupSet As tSoundStuff

    Dim factoryDefaultSet As tSoundStuff

    ''' <summary>
    ''' The defaults must be set before ReadValues, which uses them as fallbacks. When SAP GUI is
    ''' not installed, ReadValues returns at once and both sets keep every field False.
    ''' </summary>
    Sub New()
        factoryDefaultSet.Sound = True
        factoryDefaultSet.Active = True
        factoryDefaultSet.beepOnError = False
        factoryDefaultSet.beepOnAbort = False
        ReadValues()
    End Sub

    Public Sub ApplyValues() Implements ISettings.ApplyValues
        Dim objKey As RegistryKey

        If SAPGUI.IsInstalled() = False Then
            Exit Sub
        End If

        'Starte SAP Regeditierung
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAppearance)
        If workingSet.Sound = True Then
            objKey.SetValue(cSound, "On")
        Else
            objKey.SetValue(cSound, "Off")
        End If
        If workingSet.Active = True Then
            objKey.SetValue(cActive, "On")
        Else
            objKey.SetValue(cActive, "Off")
        End If
        objKey.Close()

        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        ' With the DWord kind, True is stored as 1 and False as 0.
        objKey.SetValue(cBeepError, workingSet.beepOnError, RegistryValueKind.DWord)
        objKey.SetValue(cBeepAbort, workingSet.beepOnAbort, RegistryValueKind.DWord)
        objKey.Close()

    End Sub

    Public Sub ReadValues() Implements ISettings.ReadValues
        Dim sActive As String
        Dim sValue As String
        Dim objKey As RegistryKey

        'raus wenn kein SAP installiert
        If SAPGUI.IsInstalled() = False Then
            Exit Sub
        End If

        'Starte SAP Registeraktion
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAppearance)
        If Not IsNothing(objKey) Then

            ' Welchen Wert unterstuetzen wir hier?
            ' Zweiten Parameter der GetValue Funktion
            ' Setzen wir hier auf den Defaultwert,
            ' um die defaults nicht in der Registry zuzulassen
            If factoryDefaultSet.Active = True Then
                sActive = "On"
            Else
                sActive = "Off"
            End If

            ' Ist eingeschaltet
            sValue = CStr(objKey.GetValue(cActive, sActive))
            ' Only a stored "On" counts as on; "Off" or any other string gives False.
            If sValue = "On" Then
                workingSet.Active = True
            Else
                workingSet.Active = False
            End If


            sValue = CStr(objKey.GetValue(cSound, sActive))
            If sValue = "On" Then
                workingSet.Sound = True
            Else
                workingSet.Sound = False
            End If

            objKey.Close()
        End If

        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        If Not IsNothing(objKey) Then

            workingSet.beepOnError = CBool(objKey.GetValue(cBeepError, factoryDefaultSet.beepOnError))
            workingSet.beepOnAbort = CBool(objKey.GetValue(cBeepAbort, factoryDefaultSet.beepOnAbort))

            objKey.Close()
        End If
        ' This copy is taken even when a key could not be opened, so for those fields backupSet
        ' gets whatever workingSet held before.
        backupSet = workingSet

    End Sub

    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        workingSet = factoryDefaultSet
    End Sub

    Public Sub RevertValues() Implements ISettings.RevertValues
        workingSet = backupSet
    End Sub

    Public Sub ActivateSounds()
        workingSet.Active = True
        workingSet.Sound = True
        workingSet.beepOnError = True
        workingSet.beepOnAbort = True
    End Sub

    Public Sub DeActivateSounds()
        workingSet.Active = False
        workingSet.Sound = False
        workingSet.beepOnError = False
        workingSet.beepOnAbort = False

    End Sub

    ''' <summary>
    ''' ReadValues runs first, which discards unapplied changes in workingSet and resets backupSet
    ''' from the registry. The answer is the Sound flag alone; Active is not consulted.
    ''' </summary>
    Public Function IsActive() As Boolean
        ReadValues()
        IsActive = workingSet.Sound
    End Function

End Class

' Keeps 54 list colours as Color values keyed by name, in six groups of nine: NormalColor,
' NormalText, IntensiveColor, IntensiveText, InverseColor and InverseText. The constructor builds
' a factory table of number strings and then calls ReadValues. ReadValues reads each colour from
' the current user's registry colour key, falls back to the factory string, and copies the results
' into a keyless backup in the same order. RevertValues and RestoreFactoryDefaults rebuild the
' working set by position, turning positions back into names with GetColorName, so its group order
' must match the loop order in ReadValues. ApplyValues writes every working colour back to that
' key as a string.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Public Class CSAPGuiSettingsListColors
    Implements ISettings


    ''' <summary>
    ''' Factory table keyed by colour name, with each value a space-separated number string, such as
    ''' "171 199 222" for NormalColor1; a Collection key may be added only once, and its keys ignore
    ''' case.
    ''' </summary>
    Private factoryDefaultColors As New Collection

    ''' <summary>
    ''' Throws ArgumentException for a key that is not in the factory table, so callers must pass
    ''' one of the 54 names.
    ''' </summary>
    Public Function GetDefaultColor(ByVal id As String) As String
        Return CType(factoryDefaultColors.Item(id), String)
    End Function


    Public Sub New()
        With factoryDefaultColors
            .Add("171 199 222", "NormalColor1")
            .Add("242 242 242", "NormalColor2")
            .Add("255 255 179", "NormalColor3")
            .Add("171 212 212", "NormalColor4")
            .Add("191 230 153", "NormalColor5")
            .Add("242 140 140", "NormalColor6")
            .Add("227 199 235", "NormalColor7")
            .Add("255 255 255", "NormalColor8")
            .Add("0 0 0", "NormalColor9")

            .Add("0 0 0", "NormalText1")
            .Add("0 0 0", "NormalText2")
            .Add("0 0 0", "NormalText3")
            .Add("0 0 0", "NormalText4")
            .Add("0 0 0", "NormalText5")
            .Add("0 0 0", "NormalText6")
            .Add("0 0 0", "NormalText7")
            .Add("0 0 0", "NormalText8")
            .Add("0 0 0", "NormalText9")


            .Add("192 192 192", "InverseColor1")
            .Add("192 192 192", "InverseColor2")
            .Add("192 192 192", "InverseColor3")
            .Add("192 192 192", "InverseColor4")
            .Add("192 192 192", "InverseColor5")
            .Add("192 192 192", "InverseColor6")
            .Add("192 192 192", "InverseColor7")
            .Add("255 255 255", "InverseColor8")
            .Add("0 0 0", "InverseColor9")

            .Add("0 0 255", "InverseText1")
            .Add("120 120 120", "InverseText2")
            .Add("255 230 0", "InverseText3")
            .Add("0 128 255", "InverseText4")
            .Add("0 102 0", "InverseText5")
            .Add("255 0 0", "InverseText6")
            .Add("204 0 204", "InverseText7")
            .Add("255 255 255", "InverseText8")
            .Add("0 0 0", "InverseText9")

            .Add("125 166 207", "IntensiveColor1")
            .Add("212 212 212", "IntensiveColor2")
            .Add("255 255 128", "IntensiveColor3")
            .Add("135 196 196", "IntensiveColor4")
            .Add("153 204 102", "IntensiveColor5")
            .Add("237 97 94", "IntensiveColor6")
            .Add("196 150 207", "IntensiveColor7")
            .Add("255 255 255", "IntensiveColor8")
            .Add("0 0 0", "IntensiveColor9")

            .Add("0 0 0", "IntensiveText1")
            .Add("0 0 0", "IntensiveText2")
            .Add("0 0 0", "IntensiveText3")
            .Add("0 0 0", "IntensiveText4")
            .Add("0 0 0", "IntensiveText5")
            .Add("0 0 0", "IntensiveText6")
            .Add("0 0 0", "IntensiveText7")
            .Add("0 0 0", "IntensiveText8")
            .Add("0 0 0", "IntensiveText9")

        End With
        ' Runs after the table is filled, because GetRegistryBasedListColor takes its fallback
        ' from that table.
        ReadValues()
    End Sub


    ''' <summary>
    ''' The result starts as the factory colour. If the registry key opens, the value of the same
    ''' name is read with the factory string as its default, so a missing key and a missing value
    ''' both yield the factory colour; for example, an absent NormalColor1 gives the colour for "171
    ''' 199 222".
    ''' </summary>
    Private Function GetRegistryBasedListColor(ByVal colorName As String) As Color
        Dim result As Color
        Dim l_temp As String
        Dim l_tempDefault As String
        Dim l_sapColorsKey As RegistryKey
        l_temp = ""
        l_tempDefault = GetDefaultColor(colorName)

        result = SAPGUI.GetColorByString(l_tempDefault)

        l_sapColorsKey = Registry.CurrentUser.OpenSubKey(SAPGUI.cRegPathGuiColors, True)
        If Not IsNothing(l_sapColorsKey) Then
            l_temp = CType(l_sapColorsKey.GetValue(colorName, l_tempDefault), String)
            result = SAPGUI.GetColorByString(l_temp)
            l_sapColorsKey.Close()
        End If
        Return result
    End Function


    ''' <summary>
    ''' workingSet holds Color values keyed by name; backupSet holds the same values without keys,
    ''' in the order ReadValues adds them, and is read only by position.
    ''' </summary>
    Private workingSet As New Collection
    Private backupSet As New Collection

    ''' <summary>
    ''' Returns the working colour for a name; ApplyValues fetches all 54 colours through this
    ''' method.
    ''' </summary>
    Public Function GetNamedColor(ByVal colorName As String) As Color
        Dim l_o As Object
        Dim result As Color
        l_o = workingSet.Item(colorName)
        If l_o Is Nothing Then
            Return result
        End If
        Return CType(l_o, Color)
    End Function

    Public Sub ReadValues() Implements ISettings.ReadValues
        Dim l_counter As Integer
        ' Clearing first matters because Add throws on a key that is already present, and
        ' ReadValues runs in the constructor and may run again.
        workingSet.Clear()
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("NormalColor" & l_counter), "NormalColor" & l_counter)
        Next l_counter
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("NormalText" & l_counter), "NormalText" & l_counter)
        Next l_counter
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("IntensiveColor" & l_counter), "IntensiveColor" & l_counter)
        Next l_counter
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("IntensiveText" & l_counter), "IntensiveText" & l_counter)
        Next l_counter
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("InverseColor" & l_counter), "InverseColor" & l_counter)
        Next l_counter
        For l_counter = 1 To 9
            workingSet.Add(GetRegistryBasedListColor("InverseText" & l_counter), "InverseText" & l_counter)
        Next l_counter
        ' Backup!
        backupSet.Clear()
        ' The backup is positional: entry 1 is NormalColor1 and entry 54 is InverseText9, which
        ' lets RevertValues restore the keys with GetColorName.
        For l_counter = 1 To workingSet.Count
            backupSet.Add(workingSet.Item(l_counter))
        Next l_counter
    End Sub

    Public Sub RevertValues() Implements ISettings.RevertValues
        Dim l_counter As Integer
        workingSet.Clear()
        ' Restore 
        For l_counter = 1 To backupSet.Count
            ' Keys are recomputed from the position because backupSet was filled without keys; for
            ' example, 28 gives IntensiveText1.
            workingSet.Add(backupSet.Item(l_counter), GetColorName(l_counter))
        Next l_counter
    End Sub

    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        Dim l_counter As Integer
        ' Reset Working Set
        workingSet.Clear()
        ' Walks positions 1 to 54 rather than the table's own order, which lists Inverse before
        ' Intensive. Each position becomes a name and the name selects the default; for example,
        ' 19 gives IntensiveColor1 and "125 166 207".
        For l_counter = 1 To factoryDefaultColors.Count
            workingSet.Add(SAPGUI.GetColorByString(GetDefaultColor(GetColorName(l_counter))), GetColorName(l_counter))
        Next l_counter
    End Sub

    ''' <summary>
    ''' The key of workingSet's entry at a position, 1 to 54, in the group order of ReadValues: 1
    ''' gives "NormalColor1", 10 gives "NormalText1".
    ''' </summary>
    Private Function GetColorName(ByVal position As Integer) As String
        Dim groups() As String = {"NormalColor", "NormalText", "IntensiveColor", "IntensiveText", "InverseColor", "InverseText"}
        ' Position 54 gives index 5 and suffix 9, which is InverseText9; 55 would index past the
        ' six groups and throw IndexOutOfRangeException.
        Return groups((position - 1) \ 9) & ((position - 1) Mod 9 + 1)
    End Function

    Public Sub ApplyValues() Implements ISettings.ApplyValues
        Dim l_stringvalue As String
        Dim l_value As Color
        Dim l_counter As Integer
        Dim l_sapColorsKey As RegistryKey
        ' Opens the existing key for writing; if the key is absent, nothing is written and the key
        ' is not created.
        l_sapColorsKey = Registry.CurrentUser.OpenSubKey(SAPGUI.cRegPathGuiColors, True)
        If IsNothing(l_sapColorsKey) Then
            Return
        End If
        ' Each pass writes one Color value and the Text value of the same number. Values are
        ' stored by name, so the write order does not matter.
        For l_counter = 1 To 9
            l_value = GetNamedColor("NormalColor" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("NormalColor" & l_counter, l_stringvalue)

            l_value = GetNamedColor("NormalText" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("NormalText" & l_counter, l_stringvalue)
        Next
        For l_counter = 1 To 9
            l_value = GetNamedColor("IntensiveColor" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("IntensiveColor" & l_counter, l_stringvalue)

            l_value = GetNamedColor("IntensiveText" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("IntensiveText" & l_counter, l_stringvalue)
        Next
        For l_counter = 1 To 9
            l_value = GetNamedColor("InverseColor" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("InverseColor" & l_counter, l_stringvalue)

            l_value = GetNamedColor("InverseText" & l_counter)
            l_stringvalue = SAPGUI.GetStringByColor(l_value)
            l_sapColorsKey.SetValue("InverseText" & l_counter, l_stringvalue)
        Next
        l_sapColorsKey.Close()

    End Sub
End Class

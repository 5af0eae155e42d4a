''' <summary>
''' Two enumerations: Themes with values 0 to 8 and Views with values 0 to 12. Each value is written
''' explicitly, so a member keeps its number even if lines are reordered.
''' </summary>
Module enums
    Public Enum Themes
        cClassic = 0
        cWindowsTheme = 1
        cEnjoy = 2
        cStreamline = 3
        cTradeshow = 4
        cHighContrast = 5
        cSystemSpecific = 6
        cNova = 7
        cZZZ = 8
    End Enum
    Public Enum Views
        cNothing = 0
        cMessage = 1
        cThemesOverview = 2
        cThemesThemes = 3
        cThemesColorVariations = 4
        cThemesSystems = 5
        cThemesColors = 6
        cSoundsOverview = 7
        cSounds = 8
        cAccOverview = 9
        cAccPane1 = 10
        cAccPane2 = 11
        cAccPane3 = 12
    End Enum
End Module

''' <summary>
''' Operations every settings class offers: read, apply, revert, factory reset.
''' </summary>
Interface ISettings
    Sub RestoreFactoryDefaults()
    Sub ReadValues()
    Sub RevertValues()
    Sub ApplyValues()
End Interface

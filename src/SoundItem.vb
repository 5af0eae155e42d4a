''' <summary>
''' Plain record of a sound's name, file name and integer type, plus SoundItemTypes.
''' </summary>
Public Class SoundItem

    Public Enum SoundItemTypes
        cSystem
        cWindowsFile
        cCustomFile
        cProgramResource
    End Enum
    Public name As String
    Public type As Integer
    Public filename As String

End Class

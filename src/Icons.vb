''' <summary>
''' Two enumerations naming table elements and tree nodes; members take default values counting from
''' zero in declared order, so cBackground and cDefault are 0.
''' </summary>
Module Icons

    Public Enum Table
        cBackground
        cCell
        cAllCells
        cKeyColumn
        cColumn
        cColumnHeaders
        cColumnFooters
        cRow
        cValidRow
        cInvalidRow
        cSummaryRow
    End Enum

    Public Enum Tree
        cDefault
        cWindow
        cDefault2
        cEmptyPanel
        cFontPanel
        cInfoPanel
        cKeyboardPanel
        cMousePanel
        cScreenPanel
        cSoundPanel
        cThemePanel
    End Enum
End Module

' Keeps the current user's SAP GUI customizing options in one structure, r, which is loaded from
' and saved to two registry keys under HKEY_CURRENT_USER. ReadValues fills r from the
' Accessibility and Customize keys and falls back on each option's factory default when a value is
' missing. It then snapshots r into backup. ApplyValues writes r back, with Booleans and numbers
' stored as DWORD values. The four font face names are written only by ApplyFontFacenames, which
' RestoreFactoryDefaults and RevertValues call after ApplyValues. ReadValues should run before
' RevertValues is used, because until then backup holds only the structure's zero values.
Imports Microsoft.Win32

Public Class CSAPGuiSettingsCustomize
    Implements ISettings

    ''' <summary>
    ''' Each option is a triple: a registry value name (t…Key), a factory default (…Default or
    ''' …FactoryDefault) and the live field, whose first letter gives its type (b Boolean, n
    ''' Integer, s String). ReadValues and ApplyValues spell the value names as string literals
    ''' equal to these t…Key constants, so a name changed here has to be changed in those literals
    ''' too.
    ''' </summary>
    Structure Cu

        Public Const tFontFacenameKey As String = "Font.Facename"
        Public Const sFontFacenameDefault As String = "Arial Monospaced for SAP"
        Public sFontFacename As String

        Public Const tFontPropFacenameKey As String = "Prop.Facename"
        Public Const sFontPropFacenameDefault As String = "Arial"
        Public sFontPropFacename As String

        ''' <summary>
        ''' The two custom face names, like the two above, are read by ReadValues but written only
        ''' through ApplyFontFacenames.
        ''' </summary>
        Public Const tCustomFontFacenameKey As String = "CustomFont.Facename"
        Public Const sCustomFontFacenameDefault As String = ""
        Public sCustomFontFacename As String

        Public Const tCustomFontPropFacenameKey As String = "CustomProp.Facename"
        Public Const sCustomFontPropFacenameDefault As String = ""
        Public sCustomFontPropFacename As String

        ''' <summary>
        ''' The registry name UseClientAccesskeys pairs with the field bAccelerators; both
        ''' ReadValues and ApplyValues keep that pairing.
        ''' </summary>
        Public Const tAcceleratorsKey As String = "UseClientAccesskeys"
        Public Const bAcceleratorsFactoryDefault As Boolean = False
        Public bAccelerators As Boolean

        Public Const tAsMatrixInLineKey As String = "AsMatrixInLine"
        Public Const bAsMatrixInLineFactoryDefault As Boolean = True
        Public bAsMatrixInLine As Boolean

        Public Const tAutoTabKey As String = "AutoTAB"
        Public Const bAutoTabFactoryDefault As Boolean = False
        Public bAutoTab As Boolean

        ''' <summary>
        ''' The same BeepAbort and BeepError values in the Customize key are read and written by
        ''' CSAPGuiSettingsSounds as its beepOnAbort and beepOnError.
        ''' </summary>
        Public Const tBeepAbortKey As String = "BeepAbort"
        Public Const bBeepAbortFactoryDefault As Boolean = False
        Public bBeepAbort As Boolean

        Public Const tBeepErrorKey As String = "BeepError"
        Public Const bBeepErrorFactoryDefault As Boolean = False
        Public bBeepError As Boolean

        Public Const tBubbleDelayKey As String = "BubbleDelay"
        Public Const nBubbleDelayFactoryDefault As Integer = 2
        Public nBubbleDelay As Integer

        Public Const tBubbleOnTabKey As String = "BubbleOnTab"
        Public Const bBubbleOnTabFactoryDefault As Boolean = False
        Public bBubbleOnTab As Boolean

        Public Const tButtonbarKey As String = "Buttonbar"
        Public Const bButtonbarFactoryDefault As Boolean = True
        Public bButtonbar As Boolean

        Public Const tInsertModeKey As String = "Edit.InsertMode"
        Public Const bInsertModeFactoryDefault As Boolean = False
        Public bInsertMode As Boolean

        Public Const tCaretWidthKey As String = "Edit.CaretWidth"
        Public Const nCaretWidthFactoryDefault As Integer = 1
        Public nCaretWidth As Integer

        Public Const tBlockCursorKey As String = "Edit.BlockCursor"
        Public Const bBlockCursorFactoryDefault As Boolean = False
        Public bBlockCursor As Boolean

        Public Const tEnterFieldSelectAllKey As String = "Edit.EnterFieldSelectAll"
        Public Const bEnterFieldSelectAllFactoryDefault As Boolean = True
        Public bEnterFieldSelectAll As Boolean

        Public Const tDropdownShowKeyKey As String = "Dropdown.ShowKey"
        Public Const bDropdownShowKeyFactoryDefault As Boolean = False
        Public bDropdownShowKey As Boolean

        Public Const tDropdownSortKeyKey As String = "Dropdown.SortKey"
        Public Const bDropdownSortKeyFactoryDefault As Boolean = False
        Public bDropdownSortKey As Boolean

        Public Const tListCursorKey As String = "ListCursor"
        Public Const bListCursorFactoryDefault As Boolean = True
        Public bListCursor As Boolean

        Public Const tListEffectKey As String = "ListEffect"
        Public Const bListEffectFactoryDefault As Boolean = False
        Public bListEffect As Boolean

        Public Const tSymbolsAsLettersKey As String = "SymbolsAsLetters"
        Public Const bSymbolsAsLettersFactoryDefault As Boolean = False
        Public bSymbolsAsLetters As Boolean

        Public Const tListLinesKey As String = "ListLines"
        Public Const bListLinesFactoryDefault As Boolean = True
        Public bListLines As Boolean

        Public Const tPopupBatchInKey As String = "PopupBatchIn"
        Public Const bPopupBatchInFactoryDefault As Boolean = True
        Public bPopupBatchIn As Boolean

        Public Const tPopupErrorKey As String = "PopupError"
        Public Const bPopupErrorFactoryDefault As Boolean = False
        Public bPopupError As Boolean

        Public Const tPopupSuccessKey As String = "PopupSuccess"
        Public Const bPopupSuccessFactoryDefault As Boolean = False
        Public bPopupSuccess As Boolean

        Public Const tPopupWarningKey As String = "PopupWarning"
        Public Const bPopupWarningFactoryDefault As Boolean = False
        Public bPopupWarning As Boolean

        Public Const tPositionMouseKey As String = "PositionMouse"
        Public Const bPositionMouseFactoryDefault As Boolean = True
        Public bPositionMouse As Boolean

        Public Const tPositionTabKey As String = "PositionTAB"
        Public Const bPositionTabFactoryDefault As Boolean = True
        Public bPositionTab As Boolean

        Public Const tStatusbarKey As String = "Statusbar"
        Public Const bStatusbarFactoryDefault As Boolean = True
        Public bStatusbar As Boolean

        ''' <summary>
        ''' Integer options such as this one are stored as a DWORD and read back with CInt, so
        ''' whatever number the registry holds is taken as is, with no range check.
        ''' </summary>
        Public Const tStatusbarLayoutKey As String = "Statusbar.Layout"
        Public Const nStatusbarLayoutFactoryDefault As Integer = 1
        Public nStatusbarLayout As Integer

        Public Const tStatusShowModeKey As String = "StatusShowMode"
        Public Const nStatusShowModeFactoryDefault As Integer = 1
        Public nStatusShowMode As Integer

        Public Const tShowCmdLineKey As String = "ShowCmdLine"
        Public Const bShowCmdLineFactoryDefault As Boolean = True
        Public bShowCmdLine As Boolean

        Public Const tShadowKey As String = "Shadow"
        Public Const bShadowFactoryDefault As Boolean = False
        Public bShadow As Boolean

        Public Const tToolbarKey As String = "Toolbar"
        Public Const bToolbarFactoryDefault As Boolean = True
        Public bToolbar As Boolean

        Public Const tUnderlineHotspotKey As String = "UnderlineHotspot"
        Public Const bUnderlineHotspotFactoryDefault As Boolean = False
        Public bUnderlineHotspot As Boolean

        Public Const tQuickCopyPasteKey As String = "QuickCP"
        Public Const bQuickCopyPasteFactoryDefault As Boolean = False
        Public bQuickCopyPaste As Boolean

        Public Const tEnhancedTabChainKey As String = "EnhancedTabChain"
        Public Const bEnhancedTabChainFactoryDefault As Boolean = True
        Public bEnhancedTabChain As Boolean

    End Structure

    ''' <summary>
    ''' r is the working copy that callers edit through its public fields; every method here either
    ''' fills it, writes it out or replaces it.
    ''' </summary>
    Public r As Cu
    ''' <summary>
    ''' Assigning a Structure copies every field, so backup stays unchanged while r is edited
    ''' afterwards.
    ''' </summary>
    Dim backup As Cu

    ''' <summary>
    ''' Writes r to the registry. Each key is opened with CreateSubKey, so it is created when
    ''' absent, and a key that cannot be opened is skipped, leaving its stored values as they were.
    ''' With the DWord kind, SetValue converts the value to an integer: True is stored as 1 and
    ''' False as 0.
    ''' </summary>
    Public Sub ApplyValues() Implements ISettings.ApplyValues
        Dim objKey As RegistryKey = Nothing
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAccessibility)
        If Not IsNothing(objKey) Then
            ' SymbolsAsLetters and EnhancedTabChain live under the Accessibility path rather than
            ' the Customize path, and ReadValues keeps the same split.
            objKey.SetValue("SymbolsAsLetters", r.bSymbolsAsLetters, RegistryValueKind.DWord)
            objKey.SetValue("EnhancedTabChain", r.bEnhancedTabChain, RegistryValueKind.DWord)
            objKey.Close()
        End If
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        If Not IsNothing(objKey) Then
            objKey.SetValue("AutoTAB", r.bAutoTab, RegistryValueKind.DWord)
            objKey.SetValue("PositionTAB", r.bPositionTab, RegistryValueKind.DWord)
            objKey.SetValue("ListCursor", r.bListCursor, RegistryValueKind.DWord)
            objKey.SetValue("Edit.InsertMode", r.bInsertMode, RegistryValueKind.DWord)
            ' Integer options go in unchanged; for example, the default caret width 1 is stored as
            ' DWORD 1.
            objKey.SetValue("Edit.CaretWidth", r.nCaretWidth, RegistryValueKind.DWord)
            objKey.SetValue("Edit.BlockCursor", r.bBlockCursor, RegistryValueKind.DWord)
            objKey.SetValue("Edit.EnterFieldSelectAll", r.bEnterFieldSelectAll, RegistryValueKind.DWord)
            objKey.SetValue("Dropdown.ShowKey", r.bDropdownShowKey, RegistryValueKind.DWord)
            objKey.SetValue("Dropdown.SortKey", r.bDropdownSortKey, RegistryValueKind.DWord)
            objKey.SetValue("ListCursor", r.bListCursor, RegistryValueKind.DWord)
            objKey.SetValue("ListEffect", r.bListEffect, RegistryValueKind.DWord)
            objKey.SetValue("ListLines", r.bListLines, RegistryValueKind.DWord)
            objKey.SetValue("UnderlineHotspot", r.bUnderlineHotspot, RegistryValueKind.DWord)
            objKey.SetValue("PopupBatchIn", r.bPopupBatchIn, RegistryValueKind.DWord)
            objKey.SetValue("PopupError", r.bPopupError, RegistryValueKind.DWord)
            objKey.SetValue("PopupSuccess", r.bPopupSuccess, RegistryValueKind.DWord)
            objKey.SetValue("PopupWarning", r.bPopupWarning, RegistryValueKind.DWord)
            objKey.SetValue("PositionMouse", r.bPositionMouse, RegistryValueKind.DWord)
            objKey.SetValue("Statusbar", r.bStatusbar, RegistryValueKind.DWord)
            objKey.SetValue("Statusbar.Layout", r.nStatusbarLayout, RegistryValueKind.DWord)
            objKey.SetValue("StatusShowMode", r.nStatusShowMode, RegistryValueKind.DWord)
            objKey.SetValue("ShowCmdLine", r.bShowCmdLine, RegistryValueKind.DWord)
            objKey.SetValue("Shadow", r.bShadow, RegistryValueKind.DWord)
            objKey.SetValue("UseClientAccesskeys", r.bAccelerators, RegistryValueKind.DWord)
            objKey.SetValue("QuickCP", r.bQuickCopyPaste, RegistryValueKind.DWord)
            objKey.SetValue("AsMatrixInLine", r.bAsMatrixInLine, RegistryValueKind.DWord)
            objKey.SetValue("BubbleOnTab", r.bBubbleOnTab, RegistryValueKind.DWord)
            objKey.SetValue("BubbleDelay", r.nBubbleDelay, RegistryValueKind.DWord)
            objKey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads r from the registry. GetValue returns the supplied factory default when a value name
    ''' is missing, so a fresh profile yields exactly the defaults in Cu. CreateSubKey is used even
    ''' for reading, so an empty key is created when none exists.
    ''' </summary>
    Public Sub ReadValues() Implements ISettings.ReadValues
        Dim objKey As RegistryKey = Nothing
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathAccessibility)
        If Not IsNothing(objKey) Then
            ' A DWORD comes back as an Integer, and CBool maps 0 to False and any other number to
            ' True, so both 1 and 5 read as True. A string value such as "True" or "1" also
            ' converts, while text that is neither a number nor a Boolean makes CBool throw.
            r.bSymbolsAsLetters = CBool(objKey.GetValue("SymbolsAsLetters", Cu.bSymbolsAsLettersFactoryDefault))
            r.bEnhancedTabChain = CBool(objKey.GetValue("EnhancedTabChain", Cu.bEnhancedTabChainFactoryDefault))
            objKey.Close()
        End If
        objKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        If Not IsNothing(objKey) Then
            r.bAutoTab = CBool(objKey.GetValue("AutoTAB", Cu.bAutoTabFactoryDefault))
            r.bPositionTab = CBool(objKey.GetValue("PositionTAB", Cu.bPositionTabFactoryDefault))
            r.bListCursor = CBool(objKey.GetValue("ListCursor", Cu.bListCursorFactoryDefault))
            r.bInsertMode = CBool(objKey.GetValue("Edit.InsertMode", Cu.bInsertModeFactoryDefault))
            ' CInt passes a stored DWORD through unchanged, and a numeric string such as "2"
            ' converts to 2.
            r.nCaretWidth = CInt(objKey.GetValue("Edit.CaretWidth", Cu.nCaretWidthFactoryDefault))
            r.bBlockCursor = CBool(objKey.GetValue("Edit.BlockCursor", Cu.bBlockCursorFactoryDefault))
            r.bEnterFieldSelectAll = CBool(objKey.GetValue("Edit.EnterFieldSelectAll", Cu.bEnterFieldSelectAllFactoryDefault))
            r.bDropdownShowKey = CBool(objKey.GetValue("Dropdown.ShowKey", Cu.bDropdownShowKeyFactoryDefault))
            r.bDropdownSortKey = CBool(objKey.GetValue("Dropdown.SortKey", Cu.bDropdownSortKeyFactoryDefault))
            r.bListCursor = CBool(objKey.GetValue("ListCursor", Cu.bListCursorFactoryDefault))
            r.bListEffect = CBool(objKey.GetValue("ListEffect", Cu.bListEffectFactoryDefault))
            r.bListLines = CBool(objKey.GetValue("ListLines", Cu.bListLinesFactoryDefault))
            r.bUnderlineHotspot = CBool(objKey.GetValue("UnderlineHotspot", Cu.bUnderlineHotspotFactoryDefault))
            r.bPopupBatchIn = CBool(objKey.GetValue("PopupBatchIn", Cu.bPopupBatchInFactoryDefault))
            r.bPopupError = CBool(objKey.GetValue("PopupError", Cu.bPopupErrorFactoryDefault))
            r.bPopupSuccess = CBool(objKey.GetValue("PopupSuccess", Cu.bPopupSuccessFactoryDefault))
            r.bPopupWarning = CBool(objKey.GetValue("PopupWarning", Cu.bPopupWarningFactoryDefault))
            r.bPositionMouse = CBool(objKey.GetValue("PositionMouse", Cu.bPositionMouseFactoryDefault))
            r.bStatusbar = CBool(objKey.GetValue("Statusbar", Cu.bStatusbarFactoryDefault))
            r.nStatusbarLayout = CInt(objKey.GetValue("Statusbar.Layout", Cu.nStatusbarLayoutFactoryDefault))
            r.nStatusShowMode = CInt(objKey.GetValue("StatusShowMode", Cu.nStatusShowModeFactoryDefault))
            r.bShowCmdLine = CBool(objKey.GetValue("ShowCmdLine", Cu.bShowCmdLineFactoryDefault))
            r.bShadow = CBool(objKey.GetValue("Shadow", Cu.bShadowFactoryDefault))
            r.bAccelerators = CBool(objKey.GetValue("UseClientAccesskeys", Cu.bAcceleratorsFactoryDefault))
            r.bQuickCopyPaste = CBool(objKey.GetValue("QuickCP", Cu.bQuickCopyPasteFactoryDefault))
            r.bAsMatrixInLine = CBool(objKey.GetValue("AsMatrixInLine", Cu.bAsMatrixInLineFactoryDefault))
            ' Face names are strings; a value stored with another kind is turned into text by
            ' CStr, so DWORD 5 becomes "5".
            r.sFontFacename = CStr(objKey.GetValue("Font.Facename", Cu.sFontFacenameDefault))
            r.sFontPropFacename = CStr(objKey.GetValue("Prop.Facename", Cu.sFontPropFacenameDefault))
            r.sCustomFontFacename = CStr(objKey.GetValue("CustomFont.Facename", Cu.sCustomFontFacenameDefault))
            r.sCustomFontPropFacename = CStr(objKey.GetValue("CustomProp.Facename", Cu.sCustomFontPropFacenameDefault))
            r.bBubbleOnTab = CBool(objKey.GetValue("BubbleOnTab", Cu.bBubbleOnTabFactoryDefault))
            r.nBubbleDelay = CInt(objKey.GetValue("BubbleDelay", Cu.nBubbleDelayFactoryDefault))
            objKey.Close()
            ' The snapshot is taken only when the Customize key opens. If it does not, backup keeps
            ' the earlier state while the Accessibility values in r have already been replaced.
            backup = r
        End If
    End Sub

    ''' <summary>
    ''' Overwrites r with the defaults and writes them at once, the font face names included. backup
    ''' is untouched, so RevertValues can still bring back the values read before.
    ''' </summary>
    Public Sub RestoreFactoryDefaults() Implements ISettings.RestoreFactoryDefaults
        ' These are the same constants that ReadValues falls back on when a value name is missing.
        r.bSymbolsAsLetters = Cu.bSymbolsAsLettersFactoryDefault
        r.bAutoTab = Cu.bAutoTabFactoryDefault
        r.bPositionTab = Cu.bPositionTabFactoryDefault
        r.bListCursor = Cu.bListCursorFactoryDefault
        r.bInsertMode = Cu.bInsertModeFactoryDefault
        r.nCaretWidth = Cu.nCaretWidthFactoryDefault
        r.bBlockCursor = Cu.bBlockCursorFactoryDefault
        r.bEnterFieldSelectAll = Cu.bEnterFieldSelectAllFactoryDefault
        r.bDropdownShowKey = Cu.bDropdownShowKeyFactoryDefault
        r.bDropdownSortKey = Cu.bDropdownSortKeyFactoryDefault
        r.bListCursor = Cu.bListCursorFactoryDefault
        r.bListEffect = Cu.bListEffectFactoryDefault
        r.bListLines = Cu.bListLinesFactoryDefault
        r.bUnderlineHotspot = Cu.bUnderlineHotspotFactoryDefault
        r.bPopupBatchIn = Cu.bPopupBatchInFactoryDefault
        r.bPopupError = Cu.bPopupErrorFactoryDefault
        r.bPopupSuccess = Cu.bPopupSuccessFactoryDefault
        r.bPopupWarning = Cu.bPopupWarningFactoryDefault
        r.bPositionMouse = Cu.bPositionMouseFactoryDefault
        r.bStatusbar = Cu.bStatusbarFactoryDefault
        r.nStatusbarLayout = Cu.nStatusbarLayoutFactoryDefault
        r.nStatusShowMode = Cu.nStatusShowModeFactoryDefault
        r.bShowCmdLine = Cu.bShowCmdLineFactoryDefault
        r.bShadow = Cu.bShadowFactoryDefault
        r.bAccelerators = Cu.bAcceleratorsFactoryDefault
        r.bQuickCopyPaste = Cu.bQuickCopyPasteFactoryDefault
        r.bInsertMode = Cu.bInsertModeFactoryDefault
        r.bAsMatrixInLine = Cu.bAsMatrixInLineFactoryDefault
        r.bEnhancedTabChain = Cu.bEnhancedTabChainFactoryDefault
        r.sFontFacename = Cu.sFontFacenameDefault
        r.sFontPropFacename = Cu.sFontPropFacenameDefault
        r.sCustomFontFacename = Cu.sCustomFontFacenameDefault
        r.sCustomFontPropFacename = Cu.sCustomFontPropFacenameDefault
        r.bBubbleOnTab = Cu.bBubbleOnTabFactoryDefault
        r.nBubbleDelay = Cu.nBubbleDelayFactoryDefault
        ' ApplyValues does not write the face names, so without the following ApplyFontFacenames
        ' call the four defaults would stay only in r.
        ApplyValues()
        ApplyFontFacenames()
    End Sub

    ''' <summary>
    ''' Returns r to the snapshot taken by the last successful ReadValues and writes it at once,
    ''' face names included. Before any such read, backup holds the structure's zero values (False,
    ''' 0 and Nothing), not the Cu defaults.
    ''' </summary>
    Public Sub RevertValues() Implements ISettings.RevertValues
        r = backup
        ApplyValues()
        ApplyFontFacenames()
    End Sub

    ''' <summary>
    ''' Writes the four font face names of r. Font Settings writes the face names itself when a font
    ''' changes, so ApplyValues leaves them alone and only a factory reset or a revert puts r's names
    ''' back.
    ''' </summary>
    Private Sub ApplyFontFacenames()
        Dim objKey As RegistryKey = Registry.CurrentUser.CreateSubKey(SAPGUI.cRegPathCustomize)
        ' SetValue with no kind stores a String as a REG_SZ value.
        objKey.SetValue("Font.Facename", r.sFontFacename)
        objKey.SetValue("Prop.Facename", r.sFontPropFacename)
        objKey.SetValue("CustomFont.Facename", r.sCustomFontFacename)
        objKey.SetValue("CustomProp.Facename", r.sCustomFontPropFacename)
        objKey.Close()
    End Sub

End Class

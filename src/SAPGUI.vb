' Gathers static helpers for a Windows desktop GUI frontend: they detect the operating system and
' process bitness, locate the installation and its ini files through the registry, and read and
' write theme, accessibility-mode and font settings in registry keys and per-theme theme.xml
' files. Many helpers build paths from GetInstallDir, and the font helpers act only when
' IsInstalled, which rests on that same registry lookup, reports True. GetCurrentTheme and
' SetCurrentTheme share one encoding spread over three registry keys, so a change to one must be
' matched in the other. After settings change, BroadcastUpdates and BroadcastTermination post
' registered window messages to all top-level windows.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices

Public Class SAPGUI

    ''' <summary>
    ''' Members take the implicit values 0 through 4 in declaration order.
    ''' </summary>
    Public Enum SapGuiThemes As Integer
        cThemeClassic
        cThemeEnjoy
        cThemeTradeshow
        cThemeStreamline
        cThemeXP
    End Enum

    Public Const cInstallCheckTool As String = "\SAP\SapSetup\setup\NwCheckWorkstation.exe"
    Public Const cProgramFiles64BitPostfix As String = " (x86)"
    Public Const cSAPInternalDomain As String = "SAP_ALL"

    Public Const bNovaDesignReleased As Boolean = True

    ' registry key strings
    Public Const cRegPathThemes As String = "Software\SAP\General\Appearance\Themes\"
    Public Const cRegPathGuiHome As String = "Software\SAP\SAPGUI Front\SAP Frontend Server"
    Public Const cRegPathGuiColors As String = "Software\SAP\SAPGUI Front\SAP Frontend Server\Palette"
    Public Const cRegPathCustomize As String = "Software\SAP\SAPGui Front\SAP Frontend Server\Customize"
    Public Const cRegPathAccessibility As String = "Software\SAP\SAPGui Front\SAP Frontend Server\Accessibility"
    Public Const cRegPathAppearance As String = "Software\SAP\General\Appearance"
    Public Const cRegPathGeneral As String = "Software\SAP\General"

    ' broadcast message names
    Public Const cSapGuiMsgIniFile As String = "SAP_PRIVATE_INI"
    Public Const cSapGuiMsgTerminate As String = "SAP_TERMINATE"

    ''' <summary>
    ''' Fallbacks used by GetThemeFonts when a font value is missing from the Customize key;
    ''' GetCustomSetting also falls back to the proportional name.
    ''' </summary>
    Public Const cDefaultFontSize As Integer = 12
    Public Const cDefaultPropFontName As String = "Arial"
    Public Const cDefaultFixFontName As String = "Arial Monospaced for SAP"

    ''' <summary>
    ''' Parser state for GetSystems, telling which ini section the current line belongs to;
    ''' cIgnoredSection makes lines be skipped until a recognised header appears.
    ''' </summary>
    Private Enum SAPLogonIniSections
        cNone
        cSID
        cDescription
        cIgnoredSection
    End Enum

    ' broadcast messages
    Public Enum SapGuiMsgProfileLevel
        ''' <summary>
        ''' Bit flags combined with Or into the wParam of the profile-change message;
        ''' INI_ALL_CHANGED sets all sixteen low bits, which is every flag below at once.
        ''' </summary>
        INI_ALL_CHANGED = &HFFFF
        INI_COLOR_CHANGED = &H1
        INI_FONT_CHANGED = &H2
        INI_CODE_CHANGED = &H4
        INI_AUTOTAB_CHANGED = &H8
        INI_QUICKCP_CHANGED = &H10
        INI_KANJIKEY_CHANGED = &H20
        INI_LISTGRID_CHANGED = &H40
        INI_TIME_CHANGED = &H80
        INI_LISTGRID_EFFECT = &H100
        INI_POSITION_TAB = &H200
        INI_POSITION_MOUSE = &H400
        INI_OLE_TIMEOUT_CHANGED = &H800
        INI_INSERT_MODE = &H1000
        INI_GUI_XT = &H2000
        INI_HISTORY_CHANGED = &H4000
        INI_FILECACHE_CHANGED = &H8000
    End Enum

    ''' <summary>
    ''' Windows API that reports whether visual styles are active for the user; reached through
    ''' IsXPThemeActive.
    ''' </summary>
    Declare Function IsThemeActive Lib "UxTheme.dll" () As Boolean

    ''' <summary>
    ''' Returns nonzero on success; on success Wow64Process is True when the process is a 32-bit one
    ''' running on 64-bit Windows.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="IsWow64Process", SetLastError:=True)>
    Public Shared Function IsWow64Process(ByVal hProcess As IntPtr, ByRef Wow64Process As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Thin wrapper over the UxTheme call declared above.
    ''' </summary>
    Public Shared Function IsXPThemeActive() As Boolean
        Return IsThemeActive()
    End Function

    ''' <summary>
    ''' Matches NT 5.x with a minor version above zero, so both 5.1 and 5.2 count; 5.0 and 6.x
    ''' return False.
    ''' </summary>
    Public Shared Function IsWindowsXP() As Boolean
        With System.Environment.OSVersion
            If .Platform = PlatformID.Win32NT Then
                If .Version.Major = 5 Then
                    If .Version.Minor > 0 Then
                        Return True
                    End If
                End If
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Only NT 6.0 matches; 6.1 and later return False.
    ''' </summary>
    Public Shared Function IsWindowsVista() As Boolean
        With System.Environment.OSVersion
            If .Platform = PlatformID.Win32NT Then
                If .Version.Major = 6 Then
                    If .Version.Minor = 0 Then
                        Return True
                    End If
                End If
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Builds a display string: a name from the platform and version numbers, then a bitness marker
    ''' and the service pack, then the build number. Example on 32-bit NT 5.1 with no service pack:
    ''' "Windows XP" becomes "Windows XP, " and then "Windows XP, Build 2600"; with "Service Pack 3"
    ''' it reads "Windows XP, Service Pack 3, Build 2600".
    ''' </summary>
    Public Shared Function GetOSVersionInfo() As String
        Dim os As System.OperatingSystem
        os = System.Environment.OSVersion

        Dim strOSVersion As String = ""
        With os
            Select Case .Platform
                Case PlatformID.Win32Windows
                    ' On the Win32Windows platform only minors 10 and 90 are named; any other
                    ' minor leaves the name empty.
                    Select Case .Version.Minor
                        Case 10
                            strOSVersion = "Windows 98"
                        Case 90
                            strOSVersion = "Windows Me"
                    End Select
                Case PlatformID.Win32NT
                    Select Case .Version.Major
                        Case 4
                            strOSVersion = "Windows NT 4.0"
                        Case 5
                            Select Case .Version.Minor
                                Case 0
                                    strOSVersion = "Windows 2000"
                                Case 1
                                    strOSVersion = "Windows XP"
                                ' NT 5.2 is shared by two releases, and the bitness check tells
                                ' them apart here.
                                Case 2
                                    If Is64Bit() Then
                                        strOSVersion = "Windows XP"
                                    Else
                                        strOSVersion = "Windows Server 2003"
                                    End If
                            End Select
                        Case 6
                            Select Case .Version.Minor
                                Case 0
                                    strOSVersion = "Windows Vista"
                            End Select
                    End Select
                ' Any platform other than Win32Windows and Win32NT is labelled unknown; NT
                ' versions not listed above leave the name empty instead.
                Case Else
                    strOSVersion = "Unknown Windows-Version"
            End Select
        End With

        If Is64Bit() Then
            strOSVersion = strOSVersion & " x64 Edition, " & os.ServicePack
        Else
            strOSVersion = strOSVersion & ", " & os.ServicePack
        End If
        ' The separator before Build is added only when service-pack text precedes it, because the
        ' step above already ended the string with ", ".
        If os.ServicePack.Length > 0 Then
            strOSVersion = strOSVersion & ", " & "Build " & os.Version.Build.ToString
        Else
            strOSVersion = strOSVersion & "Build " & os.Version.Build.ToString
        End If
        Return strOSVersion
    End Function

    ''' <summary>
    ''' Asks Windows whether this process runs under WOW64, passing the handle of the current
    ''' process.
    ''' </summary>
    Public Shared Function Is64Bit() As Boolean
        Dim MeProcess As Process
        MeProcess = Process.GetCurrentProcess()
        ' We declare our bool value
        Dim isWow64 As Boolean = False
        Try
            ' Indicates if the process is running under Wow64 or not
            ' WOW (Windows on Windows) allows 32-bit Windows-based 
            ' applications to run on 64-bit Windows.
            If IsWow64Process(MeProcess.Handle, isWow64) <> 0 Then
                'Process is running under Wow64
                Return isWow64
            Else
                Return True
            End If
        Catch ex As Exception
            ' Indicates a failure in the IsWow64Process Function
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Turns a major version number scaled by 1000 into a two-decimal string. Example: 7200 / 1000
    ''' = 7.2, formatted with ".00" as "7.20"; 720 gives ".72" because the format has no digit
    ''' before the point.
    ''' </summary>
    Public Shared Function FormatReleaseInfo(ByVal nMajorPart As Integer) As String
        Dim tmpsingle As Double
        Dim release As String

        tmpsingle = nMajorPart / 1000
        release = tmpsingle.ToString(".00")
        ' Cultures with a comma decimal separator produce "7,20"; the replace gives the same text
        ' in every culture.
        release = release.Replace(",", ".")
        Return release
    End Function

    ''' <summary>
    ''' Domain of the user running the process, as reported by the environment.
    ''' </summary>
    Public Shared Function GetDomain() As String
        Return System.Environment.UserDomainName
    End Function

    ''' <summary>
    ''' Reads the SapDestDir value, trying the 32-bit registry view under Wow6432Node before the
    ''' native path, and returns ".." when neither key exists. When the value lists several paths
    ''' separated by ';', only the first is kept, and "\SapGui" is then appended to it.
    ''' </summary>
    Public Shared Function GetInstallDir() As String
        Dim reg As Microsoft.Win32.RegistryKey
        Dim tmp As Object

        reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\SAP\SAP Shared")
        If IsNothing(reg) Then
            reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SAP\SAP Shared")
            If IsNothing(reg) Then
                GetInstallDir = ".."
                Exit Function
            Else
                tmp = reg.GetValue("SapDestDir", "")
                reg.Close()
                If tmp Is Nothing Then
                    GetInstallDir = ".."
                    Exit Function
                End If
                If CStr(tmp).Contains(";") Then
                    ' InStr is 1-based, so Left keeps the characters before the first ';'.
                    ' Example: "C:\A;D:\B" becomes "C:\A", and the function returns "C:\A\SapGui".
                    tmp = Left(tmp, InStr(tmp, ";") - 1)
                End If
                tmp = tmp & "\SapGui"
                Return tmp
            End If

        Else
            ' Same reading as the native-path branch above; keep both branches in step if the
            ' value format changes.
            tmp = reg.GetValue("SapDestDir", "")
            reg.Close()
            If tmp Is Nothing Then
                GetInstallDir = ".."
                Exit Function
            End If
            If CStr(tmp).Contains(";") Then
                tmp = Left(tmp, InStr(tmp, ";") - 1)
            End If
            tmp = tmp & "\SapGui"
            Return tmp
        End If
    End Function

    ''' <summary>
    ''' Reports only whether the per-user General key exists; no values inside it are checked.
    ''' </summary>
    Public Shared Function CheckRegistryKeys() As Boolean
        Dim sapreg As Microsoft.Win32.RegistryKey

        sapreg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\SAP\General\")

        If IsNothing(sapreg) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Gates every font read and write below: when this is False they do nothing or keep their
    ''' defaults.
    ''' </summary>
    Public Shared Function IsInstalled() As Boolean
        Dim t As String
        t = GetInstallDir()
        ' ".." is GetInstallDir's answer when no installation is registered.
        If Len(t) > 0 And t <> ".." Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Reads DataPath from the machine-wide LocalData key; a missing key or value yields an empty
    ''' string.
    ''' </summary>
    Public Shared Function GetLocalDataDir() As String
        Dim sapreg As Microsoft.Win32.RegistryKey
        Dim Tmp As Object
        sapreg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SAP\SAPGUI Front\SAP Frontend Server\LocalData")
        If sapreg Is Nothing Then Return ""
        Tmp = sapreg.GetValue("DataPath", "")
        If Tmp = Nothing Then Return ""
        Return Tmp
    End Function

    ''' <summary>
    ''' Looks for the message-server ini file in the install directory first and then in the Windows
    ''' folder; returns Nothing when neither file exists.
    ''' </summary>
    Private Shared Function FindSAPMsgIniFile() As String
        Dim tmp As String
        tmp = GetInstallDir() + "\sapmsg.ini"
        If (System.IO.File.Exists(tmp)) Then
            Return tmp
        End If
        tmp = System.Environment.GetEnvironmentVariable("SystemRoot") + "\sapmsg.ini"
        If (System.IO.File.Exists(tmp)) Then
            Return tmp
        End If
        'Not found
        Return Nothing
    End Function

    ''' <summary>
    ''' Resolves the logon ini file with a fixed precedence: the file named by SAPLOGON_INI_FILE,
    ''' then the one in the install directory, then the one in the Windows folder. All three
    ''' locations are probed before choosing, the first existing one wins, and Nothing comes back
    ''' when none exists.
    ''' </summary>
    Private Shared Function FindSAPLogonIniFile() As String

        Dim existsEnvVariable As Boolean = False
        Dim existsGUIpath As Boolean = False
        Dim existsSystemRoot As Boolean = False
        Dim EnvVariable As String
        Dim GUIpath As String
        Dim SystemRoot As String


        'First check an environment variable
        EnvVariable = System.Environment.GetEnvironmentVariable("SAPLOGON_INI_FILE")
        ' The variable's file is probed only when the variable is set, since an unset variable
        ' returns Nothing.
        If Not EnvVariable = Nothing Then
            existsEnvVariable = System.IO.File.Exists(EnvVariable)
        End If
        'Next check the path of the current SAPGUI installation
        GUIpath = GetInstallDir() + "\saplogon.ini"
        existsGUIpath = System.IO.File.Exists(GUIpath)
        'Last, try the Windows folder
        SystemRoot = System.Environment.GetEnvironmentVariable("SystemRoot") + "\saplogon.ini"
        existsSystemRoot = System.IO.File.Exists(SystemRoot)

        If existsEnvVariable And Not EnvVariable = Nothing Then
            Return EnvVariable
        ElseIf existsGUIpath And Not GUIpath = Nothing Then
            Return GUIpath
        ElseIf existsSystemRoot And Not SystemRoot = Nothing Then
            Return SystemRoot
        End If

        'All failed -> return nothing
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills coll with one connection per ItemN entry of the logon ini file, merging the
    ''' [MSSysName] and [Description] sections by the number N. The first section to mention N
    ''' creates the entry and adds it under key N; a later section updates it. The update uses
    ''' coll.Item(pos), which addresses by 1-based position, so position and N agree only when coll
    ''' starts empty and items are numbered 1, 2, 3 in file order. Nothing is added when no logon
    ''' ini file is found.
    ''' </summary>
    Public Shared Sub GetSystems(ByRef coll As Collection)
        Dim fname As String
        Dim inif As String = FindSAPMsgIniFile()
        Dim sinif As IniFile
        Dim section As SAPLogonIniSections
        Dim iniline As String
        Dim pos As Integer
        Dim s_tmp As CSAPLogonConnection
        Dim s_old As CSAPLogonConnection

        ' get mapping of SYSTEM_ID from saplogon.ini and sapmsg.ini
        sinif = New IniFile(inif)
        ' Starting in the ignored state skips any lines before the first section header.
        section = SAPLogonIniSections.cIgnoredSection
        Dim key As String
        Dim value As String
        fname = FindSAPLogonIniFile()

        If fname <> Nothing Then
            Dim src As New System.IO.StringReader(System.IO.File.ReadAllText(fname))

            iniline = src.ReadLine()
            While Not iniline Is Nothing
                If Len(iniline) > 0 Then
                    ' Headers are matched by case-sensitive prefix; any other header switches to
                    ' the ignored state until a known one appears.
                    If iniline.StartsWith("[") Then
                        If iniline.StartsWith("[MSSysName]") Then
                            section = SAPLogonIniSections.cSID
                        ElseIf iniline.StartsWith("[Description]") Then
                            section = SAPLogonIniSections.cDescription
                        Else
                            section = SAPLogonIniSections.cIgnoredSection
                        End If
                    Else
                        If (section <> SAPLogonIniSections.cIgnoredSection) Then
                            If iniline.StartsWith("Item") Then
                                ' Splitting on '=' gives key and value: "Item3=ABC" gives key
                                ' "Item3" and value "ABC".
                                With iniline.Split("=")
                                    key = .GetValue(0)
                                    value = .GetValue(1)
                                End With
                                ' Mid from character 5 drops the "Item" prefix and Val reads the
                                ' number, so "Item12" gives 12.
                                pos = Val(Mid(key, 5))
                                ' A number above the current count means the entry is new.
                                ' Example: once Item1 and Item2 exist, Item3 creates a third
                                ' entry, while a later Item2 updates the second.
                                If coll.Count < pos Then
                                    s_tmp = New CSAPLogonConnection
                                    s_tmp.internalID = pos
                                    Select Case section
                                        Case SAPLogonIniSections.cDescription
                                            s_tmp.name = value
                                        Case SAPLogonIniSections.cSID
                                            s_tmp.sid = value
                                    End Select
                                    coll.Add(s_tmp, CStr(pos))
                                Else
                                    s_old = coll.Item(pos)
                                    If Not s_old Is Nothing Then
                                        Select Case section
                                            Case SAPLogonIniSections.cDescription
                                                s_old.name = value
                                            Case SAPLogonIniSections.cSID
                                                s_old.sid = value
                                                ' The description from the message-server ini file
                                                ' is looked up only on this update path, so sidName
                                                ' is filled only when the system id arrives for an
                                                ' entry an earlier section created; a missing
                                                ' description gives "No Description".
                                                s_old.sidName = sinif.GetString("Message Server Description", s_old.sid, "No Description")
                                        End Select
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                iniline = src.ReadLine()
            End While
            src.Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps a Themes value to the display name that the registry helpers below use; any unknown
    ''' value gives "Enjoy".
    ''' </summary>
    Public Shared Function Theme2String(ByVal theme As Integer) As String
        ' the const value not given will produce "Enjoy" as default
        Theme2String = "Enjoy"
        Select Case theme
            Case Themes.cClassic
                Theme2String = "Classic"
            Case Themes.cEnjoy
                Theme2String = "Enjoy"

            Case Themes.cStreamline
                Theme2String = "Streamline"
            Case Themes.cTradeshow
                Theme2String = "Tradeshow"
            Case Themes.cHighContrast
                Theme2String = "High Contrast Theme"
            Case Themes.cWindowsTheme
                Theme2String = "System Dependent"
            Case Themes.cSystemSpecific
                Theme2String = "System Specific"
            Case Themes.cNova
                Theme2String = "Nova"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of Theme2String; matching is exact, and any other text yields the Enjoy value.
    ''' </summary>
    Public Shared Function String2Theme(ByVal theme As String) As Integer
        ' the const value not given will produce "Enjoy" as default
        String2Theme = Themes.cEnjoy
        Select Case theme
            Case "Classic" : String2Theme = Themes.cClassic
            Case "Enjoy" : String2Theme = Themes.cEnjoy
            Case "Streamline" : String2Theme = Themes.cStreamline
            Case "Tradeshow" : String2Theme = Themes.cTradeshow
            Case "High Contrast Theme" : String2Theme = Themes.cHighContrast
            Case "System Dependent" : String2Theme = Themes.cWindowsTheme
            Case "System Specific" : String2Theme = Themes.cSystemSpecific
            Case "Nova" : String2Theme = Themes.cNova
        End Select
    End Function

    ''' <summary>
    ''' Derives the effective theme name from the stored Theme value, the new-design flag from
    ''' IsNewVisualDesignActivated, UseSMCRendering and AccMode. With the new design on, a nonzero
    ''' UseSMCRendering gives "Nova", and 0 returns the stored name, except that a stored "System
    ''' Dependent" becomes "System Specific". With it off, the result is "Classic" when AccMode is
    ''' "on" and "System Dependent" otherwise, whatever Theme holds. A missing Appearance key
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function GetCurrentTheme() As String
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim ctheme As String = ""
        Dim IsNovaDesignActivated As Boolean = False
        Dim UseSMCRendering As Integer = 0

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathAppearance)
        If Not regkey Is Nothing Then
            ctheme = regkey.GetValue("Theme", "", Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
            If ctheme = Nothing Then ctheme = "Enjoy" ' set EnjoyTheme as default
            ' check UseNovaDesign flag in order to secure that select Nova theme means also activating nova design
            IsNovaDesignActivated = IsNewVisualDesignActivated()
            UseSMCRendering = regkey.GetValue("UseSMCRendering", 0, Microsoft.Win32.RegistryValueOptions.None)
            regkey.Close()
            ' These two lines route every case that needs the second stage into the "System
            ' Dependent" branch below.
            If IsNovaDesignActivated And UseSMCRendering <> 0 Then ctheme = "System Dependent"
            If Not IsNovaDesignActivated And ctheme <> "System Dependent" Then ctheme = "System Dependent"

            If ctheme = "System Dependent" Then
                Dim acc_mode As String = "off"
                regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathGeneral)
                If Not regkey Is Nothing Then
                    acc_mode = regkey.GetValue("AccMode", "off", Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
                    regkey.Close()
                End If
                If IsNovaDesignActivated And UseSMCRendering <> 0 Then
                    ctheme = "Nova"
                ElseIf IsNovaDesignActivated And UseSMCRendering <> 1 Then
                    ctheme = "System Specific"
                ElseIf acc_mode = "on" Then
                    ctheme = "Classic"
                Else
                    ctheme = "System Dependent"
                End If
            End If
        End If
        Return ctheme
    End Function

    ''' <summary>
    ''' Resolves the new-design flag: the machine-wide Enjoy key is read first and a per-user key
    ''' overrides it. When neither key exists the flag is on; when a key exists without an Active
    ''' value it reads "Off". Only the exact text "On" counts as on.
    ''' </summary>
    Public Shared Function IsNewVisualDesignActivated() As Boolean
        Dim SAP_Enjoy_isActive As String
        Dim regkey As Microsoft.Win32.RegistryKey = Nothing
        SAP_Enjoy_isActive = "On"
        ' check the machine wide setting first
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\SAP\General\Enjoy")
        If Not regkey Is Nothing Then
            SAP_Enjoy_isActive = regkey.GetValue("Active", "Off", Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
            regkey.Close()
        End If
        regkey = Nothing
        ' a user setting overrides the machine wide setting
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\SAP\General\Enjoy")
        If Not regkey Is Nothing Then
            SAP_Enjoy_isActive = regkey.GetValue("Active", "Off", Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
            regkey.Close()
        End If
        If SAP_Enjoy_isActive = "On" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes a theme choice in the encoding GetCurrentTheme decodes. Classic, System Dependent,
    ''' Nova and System Specific are all stored as Theme "System Dependent" and told apart by
    ''' UseSMCRendering, AccMode and the Enjoy Active flag. Round trip: "Nova" writes
    ''' UseSMCRendering 1 and Active On and reads back as "Nova"; "Classic" writes AccMode on and
    ''' Active Off and reads back as "Classic"; "Tradeshow" is stored as itself with Active On and
    ''' reads back unchanged.
    ''' </summary>
    Public Shared Sub SetCurrentTheme(ByVal newTheme As String)
        Dim regkey As Microsoft.Win32.RegistryKey
        ' Nothing or empty text leaves every key unchanged.
        If newTheme = Nothing Or newTheme = "" Then Exit Sub
        ' Opened writable; if the key is absent these values are not written, while the Enjoy key
        ' below is created when missing.
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathAppearance, True)
        If Not regkey Is Nothing Then
            ' the following smpa button settings should be set steady to indicate the usage of smpa buttons in the visual design
            regkey.SetValue("OldName", "Default", Microsoft.Win32.RegistryValueKind.String)
            regkey.SetValue("NewName", "Enjoy", Microsoft.Win32.RegistryValueKind.String)
            If newTheme = "Classic" Or newTheme = "System Dependent" Or newTheme = "Nova" Or newTheme = "System Specific" Then
                ' set active theme path to System Dependent
                regkey.SetValue("Theme", "System Dependent", Microsoft.Win32.RegistryValueKind.String)
            Else
                regkey.SetValue("Theme", newTheme, Microsoft.Win32.RegistryValueKind.String)
            End If
            If newTheme = "Nova" Then
                regkey.SetValue("UseSMCRendering", 1, Microsoft.Win32.RegistryValueKind.DWord)
            Else
                regkey.SetValue("UseSMCRendering", 0, Microsoft.Win32.RegistryValueKind.DWord)
            End If

            regkey.Close()
        End If
        ' update acc mode also
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathGeneral, True)
        If Not regkey Is Nothing Then
            If newTheme = "Classic" Then
                regkey.SetValue("AccMode", "on", Microsoft.Win32.RegistryValueKind.String)
            Else
                regkey.SetValue("AccMode", "off", Microsoft.Win32.RegistryValueKind.String)
            End If
            regkey.Close()
        End If
        ' CreateSubKey opens the key or creates it, so the flag is written even when the key did
        ' not exist before.
        regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\SAP\General\Enjoy")
        If Not regkey Is Nothing Then
            If newTheme = "Classic" Or newTheme = "System Dependent" Then
                regkey.SetValue("Active", "Off", Microsoft.Win32.RegistryValueKind.String)
            Else
                regkey.SetValue("Active", "On", Microsoft.Win32.RegistryValueKind.String)
            End If
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stores the text exactly as given; GetCurrentTheme treats only the exact text "on" as on.
    ''' </summary>
    Public Shared Sub SetCurrentAccMode(ByVal newAccMode As String)
        Dim regkey As Microsoft.Win32.RegistryKey
        ' update acc mode
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathGeneral, True)
        If Not regkey Is Nothing Then
            regkey.SetValue("AccMode", newAccMode, Microsoft.Win32.RegistryValueKind.String)
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns "off" when the key or the value is missing.
    ''' </summary>
    Public Shared Function GetCurrentAccMode() As String
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim actAccMode As String = "off"
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathGeneral)
        If Not regkey Is Nothing Then
            actAccMode = regkey.GetValue("AccMode", "off", Microsoft.Win32.RegistryValueOptions.DoNotExpandEnvironmentNames)
            regkey.Close()
        End If
        Return actAccMode
    End Function

    ''' <summary>
    ''' Adds one theme object per subkey of the per-user Themes key, copying the named values it
    ''' recognises; other values are ignored, and subkeys that cannot be opened are skipped. Values
    ''' keep their registry types and are converted on assignment under Option Strict Off.
    ''' </summary>
    Public Shared Sub GetThemes(ByRef coll As Collection)
        Dim tmpstring As String
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim tmpkey As Microsoft.Win32.RegistryKey
        Dim regavbthemes As String = cRegPathThemes
        Dim newTheme As CSAPTheme
        Dim subkey() As String
        Dim allkey() As String
        Dim eachkey As String
        ' read themes
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regavbthemes)
        If Not regkey Is Nothing Then
            subkey = regkey.GetSubKeyNames
            Dim i As Integer
            For i = 0 To subkey.GetLength(0) - 1
                tmpstring = regavbthemes & "\" & subkey(i)
                tmpkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(tmpstring)
                If Not tmpkey Is Nothing Then
                    newTheme = New CSAPTheme(subkey(i))
                    allkey = tmpkey.GetValueNames
                    Dim j As Integer
                    For j = 0 To allkey.GetLength(0) - 1
                        eachkey = allkey(j)
                        Select Case eachkey
                            Case "ActiveColorSetting" : newTheme.ActiveColorSetting = tmpkey.GetValue(allkey(j))
                            Case "bTimeActivated" : newTheme.bTimeActivated = tmpkey.GetValue(allkey(j))
                            Case "bWriteProtected" : newTheme.bWriteProtected = tmpkey.GetValue(allkey(j))
                            Case "HuePaletteBuffer" : newTheme.HuePaletteBuffer = tmpkey.GetValue(allkey(j))
                            Case "Path" : newTheme.Path = tmpkey.GetValue(allkey(j))
                            Case "Preview" : newTheme.Preview = tmpkey.GetValue(allkey(j))
                            Case "PreviewMapping" : newTheme.PreviewMapping = tmpkey.GetValue(allkey(j))
                            Case "SapCreateKey" : newTheme.SapCreateKey = tmpkey.GetValue(allkey(j))
                            Case "strPaletteMain" : newTheme.strPaletteMain = tmpkey.GetValue(allkey(j))
                            Case "strPaletteShift" : newTheme.strPaletteShift = tmpkey.GetValue(allkey(j))
                            Case "strTimeSettings" : newTheme.strTimeSettings = tmpkey.GetValue(allkey(j))
                        End Select
                    Next
                    coll.Add(newTheme)
                    tmpkey.Close()
                End If
            Next
            regkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Walks the same Themes key as GetThemes, one level deeper: each theme subkey is a container,
    ''' and each of its own subkeys becomes one color object tagged with the container name. On
    ''' Error Resume Next makes a failing statement be skipped and execution continue with the next
    ''' one.
    ''' </summary>
    Public Shared Sub GetColors(ByRef colors As Collection)
        On Error Resume Next
        Dim tmpstring As String
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim tmpkey As Microsoft.Win32.RegistryKey
        Dim regavbthemes As String = cRegPathThemes
        Dim newColor As CSAPThemeColor
        Dim container As String
        Dim subkey() As String
        ' read vendor colors
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regavbthemes)
        If Not regkey Is Nothing Then
            ' enumerate theme containers
            subkey = regkey.GetSubKeyNames
            If subkey.GetLength(0) > 0 Then
                Dim i As Integer
                For i = 0 To subkey.GetLength(0) - 1
                    tmpstring = regavbthemes & "\" & subkey(i)
                    tmpkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(tmpstring)
                    If Not tmpkey Is Nothing Then
                        ' enumerate colors in a container
                        container = subkey(i)
                        Dim csubkey() As String = tmpkey.GetSubKeyNames
                        Dim j As Integer
                        For j = 0 To csubkey.GetLength(0) - 1
                            newColor = New CSAPThemeColor(container, csubkey(j))
                            colors.Add(newColor)
                        Next
                        tmpkey.Close()
                    End If
                Next
            End If
            regkey.Close()
        End If
    End Sub

    Public Shared Sub GetColorAssignments(ByRef assignments As Collection)
    End Sub

    ''' <summary>
    ''' Saves the given fonts only when an installation is found. "System Dependent" writes them to
    ''' the per-user Customize key, the four file-based themes write them into that theme's
    ''' theme.xml, and any other name writes nothing. The ByRef arguments are only read.
    ''' </summary>
    Public Shared Sub SetThemeSpecificFonts(ByVal themeName As String, ByRef FixName As String, ByRef fixSize As Integer, ByRef VarName As String, ByRef varSize As Integer)
        If IsInstalled() Then
            'write fonts in registry or theme file..
            Dim reg As Microsoft.Win32.RegistryKey
            Select Case themeName
                Case "System Dependent" ' stay here for backward compatibility
                    ' set font in the operating system
                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize, True)
                    reg.SetValue("Prop.Facename", VarName)
                    reg.SetValue("Prop.Size", varSize)
                    reg.Close()
                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize, True)
                    reg.SetValue("Font.Facename", FixName)
                    reg.SetValue("Font.Size", fixSize)
                    reg.Close()
                Case "Enjoy", "Tradeshow", "Streamline", "High Contrast Theme"
                    'save fonts in theme file
                    Dim text As String
                    Dim tnode As System.Xml.XmlNode
                    ' High Contrast lives in the HighCont folder, as in GetThemeFonts.
                    If themeName = "High Contrast Theme" Then themeName = "HighCont"
                    text = GetInstallDir() + "\themes\" + themeName + "\theme.xml"
                    Dim doc As New Xml.XmlDocument
                    doc.Load(text)
                    tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                    ' The integer size is turned into text implicitly under Option Strict Off.
                    tnode.InnerText = varSize
                    tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                    tnode.InnerText = VarName
                    tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                    tnode.InnerText = fixSize
                    tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                    tnode.InnerText = FixName
                    doc.Save(text)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Writes both fonts to the per-user Customize key and then into the theme.xml of the four
    ''' file-based themes. The .Bold values receive the whole FontStyle flags as a number, so Bold
    ''' alone is 1 and Bold with Italic is 3.
    ''' </summary>
    Public Shared Sub SetThemeFonts(ByVal themeName As String, ByRef fixFont As System.Drawing.Font, ByRef varFont As System.Drawing.Font)
        If IsInstalled() Then
            'write fonts in registry or theme file..
            ' set font in the operating system
            Dim reg As Microsoft.Win32.RegistryKey
            reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize, True)
            reg.SetValue("Prop.Facename", varFont.Name)
            reg.SetValue("Prop.Size", varFont.Size, Microsoft.Win32.RegistryValueKind.DWord)
            reg.SetValue("Prop.Bold", varFont.Style, Microsoft.Win32.RegistryValueKind.DWord)
            reg.Close()
            reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize, True)
            reg.SetValue("Font.Facename", fixFont.Name)
            reg.SetValue("Font.Size", fixFont.Size, Microsoft.Win32.RegistryValueKind.DWord)
            reg.SetValue("Font.Bold", fixFont.Style, Microsoft.Win32.RegistryValueKind.DWord)
            reg.Close()

            ' save fonts in theme file
            Dim text As String = ""
            Dim tnode As System.Xml.XmlNode
            Dim doc As New Xml.XmlDocument

            ' write into .xml files in all cases, otherwise you may get interesting efects if you try to reject fonts derived from an .xml based theme
            Try
                text = GetInstallDir() + "\themes\enjoy\theme.xml"
                doc.Load(text)
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                tnode.InnerText = varFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                tnode.InnerText = varFont.Name
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                tnode.InnerText = fixFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                tnode.InnerText = fixFont.Name
                doc.Save(text)


                text = GetInstallDir() + "\themes\tradeshow\theme.xml"
                doc.Load(text)
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                tnode.InnerText = varFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                tnode.InnerText = varFont.Name
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                tnode.InnerText = fixFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                tnode.InnerText = fixFont.Name
                doc.Save(text)

                text = GetInstallDir() + "\themes\streamline\theme.xml"
                doc.Load(text)
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                tnode.InnerText = varFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                tnode.InnerText = varFont.Name
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                tnode.InnerText = fixFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                tnode.InnerText = fixFont.Name
                doc.Save(text)

                text = GetInstallDir() + "\themes\HighCont\theme.xml"
                doc.Load(text)
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                tnode.InnerText = varFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                tnode.InnerText = varFont.Name
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                tnode.InnerText = fixFont.Size
                tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                tnode.InnerText = fixFont.Name
                doc.Save(text)
            Catch ex As System.IO.DirectoryNotFoundException
                MsgBox("Themes file '" & text & "' not installed on this machine", MsgBoxStyle.Critical)
            Catch ex As System.IO.FileNotFoundException
                MsgBox("Themes file '" & text & "' not installed on this machine", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the fonts for a theme through the ByRef arguments. Defaults are set first and remain
    ''' when nothing is installed, when the theme name is not listed, or when the theme file is
    ''' missing. Registry-based themes fall back to size 12, while the defaults set here use size 9.
    ''' The bold flags are set only on the registry path; the file path leaves them as the caller
    ''' passed them.
    ''' </summary>
    Public Shared Sub GetThemeFonts(ByVal themeName As String, ByRef FixName As String, ByRef fixSize As Integer, ByRef fixBold As Boolean, ByRef VarName As String, ByRef varSize As Integer, ByRef varBold As Boolean)
        FixName = cDefaultFixFontName
        fixSize = 9
        VarName = cDefaultPropFontName
        varSize = 9
        If IsInstalled() Then
            'read fonts from registry or theme file..
            Dim reg As Microsoft.Win32.RegistryKey
            Select Case themeName
                Case "System Dependent", "Classic"
                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize)
                    VarName = reg.GetValue("Prop.Facename", cDefaultPropFontName)
                    varSize = reg.GetValue("Prop.Size", cDefaultFontSize)
                    varBold = reg.GetValue("Prop.Bold", False)
                    reg.Close()

                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize)
                    FixName = reg.GetValue("Font.Facename", cDefaultFixFontName)
                    fixSize = reg.GetValue("Font.Size", cDefaultFontSize)
                    fixBold = reg.GetValue("Font.Bold", False)
                    reg.Close()

                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize)
                    Dim customVarName As String = reg.GetValue("CustomProp.Facename", cDefaultPropFontName)
                    Dim customVarSize As Integer = reg.GetValue("CustomProp.Size", cDefaultFontSize)
                    reg.Close()

                    reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize)
                    Dim customFixName As String = reg.GetValue("CustomFont.Facename", cDefaultFixFontName)
                    Dim customFixSize As Integer = reg.GetValue("CustomFont.Size", cDefaultFontSize)
                    reg.Close()

                Case "Enjoy", "Tradeshow", "Streamline", "High Contrast Theme", "System Specific", "Nova"
                    If themeName = "High Contrast Theme" Then themeName = "HighCont"
                    ' These two themes have no file of their own here and take their fonts from
                    ' Enjoy's theme.xml.
                    If themeName = "System Specific" Or themeName = "Nova" Then themeName = "Enjoy"

                    Dim text As String
                    Dim tnode As System.Xml.XmlNode
                    text = GetInstallDir() + "\themes\" + themeName + "\theme.xml"
                    Dim doc As New Xml.XmlDocument
                    Try
                        doc.Load(text)
                        tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Size")
                        ' InnerText is converted to Integer implicitly, so the node must hold a
                        ' whole number.
                        varSize = tnode.InnerText
                        tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Var/Facename")
                        VarName = tnode.InnerText
                        tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Size")
                        fixSize = tnode.InnerText
                        tnode = doc.SelectSingleNode("/DefaultTheme/Fonts/Fix/Facename")
                        FixName = tnode.InnerText
                    Catch ex As System.IO.DirectoryNotFoundException
                        MsgBox("Themes file '" & text & "' not installed on this machine", MsgBoxStyle.Critical)
                    Catch ex As System.IO.FileNotFoundException
                        MsgBox("Themes file '" & text & "' not installed on this machine", MsgBoxStyle.Critical)
                    End Try
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Parses "R G B" with single spaces into an opaque color; Nothing, empty text and anything
    ''' that does not split into exactly three parts give White. Example: "255 128 0" gives
    ''' (255,128,0), while "10 20" gives White. Values outside 0 to 255 make FromArgb throw.
    ''' </summary>
    Public Shared Function GetColorByString(ByVal colStr As String) As Color
        Dim tmp() As String = New String(4) {}
        Dim tmpcol As Color
        tmpcol = Color.White
        If colStr = Nothing Then Return tmpcol
        tmp = colStr.Split(" ")
        If tmp.GetLength(0) = 3 Then
            tmpcol = Color.FromArgb(CInt(Int(tmp(0))), CInt(Int(tmp(1))), CInt(Int(tmp(2))))
        End If
        Return tmpcol
    End Function

    ''' <summary>
    ''' Inverse of GetColorByString, writing "R G B" with single spaces and dropping alpha. Example:
    ''' (255,128,0) gives "255 128 0".
    ''' </summary>
    Public Shared Function GetStringByColor(ByVal colValue As Color) As String
        Dim tmp() As String = New String(4) {}
        tmp(0) = colValue.R    ' r
        tmp(1) = " "
        tmp(2) = colValue.G    ' g
        tmp(3) = " "
        tmp(4) = colValue.B    ' b
        Return String.Concat(tmp)
    End Function

    ''' <summary>
    ''' Instance method, unlike the rest: reads any value from the Customize key and falls back to
    ''' the default proportional font name when the value is missing.
    ''' </summary>
    Function GetCustomSetting(ByVal key As String) As String
        Dim reg As Microsoft.Win32.RegistryKey
        Dim tmp As String

        reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cRegPathCustomize)
        tmp = reg.GetValue(key, cDefaultPropFontName)
        reg.Close()
        Return tmp
    End Function

    ''' <summary>
    ''' True when a window of either class exists; the session window class is tried first and the
    ''' logon window class only when none is found.
    ''' </summary>
    Public Shared Function FindGuiWindow() As Boolean
        Dim ok As Boolean
        ' SAP Frontend Client Gui-Window ID
        ok = clsWindowMessaging.FindRunningWindowByClass("SAP_FRONTEND_SESSION")
        If Not ok Then ok = clsWindowMessaging.FindRunningWindowByClass("SAP_LOGON")
        Return ok
    End Function

    ''' <summary>
    ''' Registering the same name in every process yields the same message number, which lets the
    ''' receiving windows recognise the broadcast; ival starts at 0 and collects the flags below.
    ''' </summary>
    Public Shared Sub BroadcastUpdates()
        Dim ival As Integer
        ' send update notification to all gui instances

        ' register profile change message and send change to all gui instances
        Dim nMsgIniFile As IntPtr = clsWindowMessaging.RegisterWindowMessage(cSapGuiMsgIniFile)
        ival = ival Or SapGuiMsgProfileLevel.INI_COLOR_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_FONT_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_CODE_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_AUTOTAB_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_QUICKCP_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_LISTGRID_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_TIME_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_LISTGRID_EFFECT
        ival = ival Or SapGuiMsgProfileLevel.INI_POSITION_TAB
        ival = ival Or SapGuiMsgProfileLevel.INI_POSITION_MOUSE
        ival = ival Or SapGuiMsgProfileLevel.INI_OLE_TIMEOUT_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_INSERT_MODE
        ival = ival Or SapGuiMsgProfileLevel.INI_GUI_XT
        ival = ival Or SapGuiMsgProfileLevel.INI_HISTORY_CHANGED
        ival = ival Or SapGuiMsgProfileLevel.INI_FILECACHE_CHANGED
        ' With HWND_BROADCAST (65535) every top-level window gets the message, and only windows
        ' that registered the same name recognise it. PostMessage returns without waiting for
        ' them. The mask holds every flag except INI_KANJIKEY_CHANGED: &HFFFF minus &H20 gives
        ' &HFFDF (65503).
        clsWindowMessaging.PostMessage(clsWindowMessaging.HWND_BROADCAST, nMsgIniFile, ival, 0)
    End Sub

    ''' <summary>
    ''' Posts the registered termination message to all top-level windows with wParam 1 and returns
    ''' without waiting for them.
    ''' </summary>
    Public Shared Sub BroadcastTermination()
        ' send termination message to all gui instances
        Dim nMsgTerminate As IntPtr = clsWindowMessaging.RegisterWindowMessage(cSapGuiMsgTerminate)
        clsWindowMessaging.PostMessage(clsWindowMessaging.HWND_BROADCAST, nMsgTerminate, 1, 0)
    End Sub


End Class

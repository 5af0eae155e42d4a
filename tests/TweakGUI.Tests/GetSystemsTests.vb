Imports System.IO
Imports Microsoft.VisualBasic

''' <summary>
''' SAPGUI.GetSystems over a saplogon.ini and a sapmsg.ini, read through IniFile.
''' </summary>
Public Class GetSystemsTests

    <Fact>
    Sub DescriptionsComeFromSapmsgIniOrDefault()
        ' The temporary folder serves twice: saplogon.ini is written here, and SystemRoot is
        ' pointed at it below, so the sapmsg.ini written here is the one whose descriptions the
        ' asserts expect.
        Dim dir As String = NewTempDir()
        ' Saved so the Finally block can restore it, since later tests, and Sound's system folder
        ' lookup, read the same variable.
        Dim systemRoot As String = Environment.GetEnvironmentVariable("SystemRoot")
        File.WriteAllText(Path.Combine(dir, "saplogon.ini"), "[Description]" & vbLf & "Item1=Development" & vbLf & "Item2=Quality" & vbLf &
                          "[MSSysName]" & vbLf & "Item1=DEV" & vbLf & "Item2=QAS" & vbLf)
        ' QAS appears only under another section, and the DEV line has spaces around "=", so the
        ' asserts check that lookup stays within [Message Server Description] and that IniFile
        ' trims keys and values.
        File.WriteAllText(Path.Combine(dir, "sapmsg.ini"), "[Other]" & vbLf & "QAS=wrong section" & vbLf &
                          "[Message Server Description]" & vbLf & "; comment" & vbLf & "DEV = Development host" & vbLf)
        Environment.SetEnvironmentVariable("SAPLOGON_INI_FILE", Path.Combine(dir, "saplogon.ini"))
        Environment.SetEnvironmentVariable("SystemRoot", dir)
        Try
            Dim coll As New Collection
            SAPGUI.GetSystems(coll)
            ' Item1 maps to DEV, which the description section holds; Item2 maps to QAS, which
            ' only [Other] holds, so it gets the default text.
            Assert.Equal("Development host", CType(coll(1), CSAPLogonConnection).sidName)
            Assert.Equal("No Description", CType(coll(2), CSAPLogonConnection).sidName)

            ' With sapmsg.ini gone, IniFile reads as empty and even DEV falls back to the default.
            File.Delete(Path.Combine(dir, "sapmsg.ini"))
            coll = New Collection
            SAPGUI.GetSystems(coll)
            Assert.Equal("No Description", CType(coll(1), CSAPLogonConnection).sidName)
        Finally
            Environment.SetEnvironmentVariable("SAPLOGON_INI_FILE", Nothing)
            Environment.SetEnvironmentVariable("SystemRoot", systemRoot)
        End Try
    End Sub

End Class

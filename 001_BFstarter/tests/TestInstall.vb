' WinForms under Mono is not safe for forms made on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A small server install made for one test in a temporary folder: mod alpha with the maps dunes
''' (gpm_cq 16 and 32, gpm_coop 16) and harbor (gpm_ctf 64 and 128), mod beta with canyon
''' (gpm_cq 32 and 64), and an empty exe. Form is a Form1 shown as the program shows it, after the
''' exe was saved as the one to open, with the mod modName selected. Disposing it puts back the
''' exe path that BFStarter had saved and removes the folder.
''' </summary>
Public Class TestInstall
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "bfs_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly ExePath As String = Path.Combine(Root, "bf2_w32ded.exe")
    Public ReadOnly Form As Form1
    ReadOnly savedExe As String = GetSetting("BelveDorBF2Launcher", "Settings", "exePath")

    Sub New(Optional ByVal modName As String = "alpha")
        AddMap("alpha", "dunes", "gpm_cq", "16 32", "gpm_coop", "16")
        AddMap("alpha", "harbor", "gpm_ctf", "64 128")
        AddMap("beta", "canyon", "gpm_cq", "32 64")
        File.WriteAllText(ExePath, "")
        SaveSetting("BelveDorBF2Launcher", "Settings", "exePath", ExePath)
        Form = New Form1()
        Form.Show()
        If modName IsNot Nothing Then SelectMod(modName)
    End Sub

    ' Modes and sizes come in pairs: a mode, then its player counts separated by spaces.
    Sub AddMap(ByVal modName As String, ByVal map As String, ByVal ParamArray modes As String())
        Dim dir As String = Path.Combine(Root, "mods", modName, "Levels", map, "Info")
        Directory.CreateDirectory(dir)
        Dim xml As String = "<?xml version=""1.0""?><map><name>" & map & "</name><briefing locid=""b"">x</briefing><modes>"
        For i As Integer = 0 To modes.Length - 1 Step 2
            xml &= "<mode type=""" & modes(i) & """>"
            For Each size As String In modes(i + 1).Split(" "c)
                xml &= "<maptype players=""" & size & """ type=""headon"" />"
            Next
            xml &= "</mode>"
        Next
        File.WriteAllText(Path.Combine(dir, map & ".desc"), xml & "</modes></map>")
    End Sub

    Sub SelectMod(ByVal name As String)
        For Each m As bf2Mod In Form.lbxMods.Items
            If m.name = name Then Form.lbxMods.SelectedItem = m
        Next
    End Sub

    Function SettingsFile(ByVal name As String) As String
        Return Path.Combine(Root, "mods", "alpha", "Settings", name)
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        SaveSetting("BelveDorBF2Launcher", "Settings", "exePath", savedExe)
        Directory.Delete(Root, True)
    End Sub

End Class

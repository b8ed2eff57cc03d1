''' <summary>
''' Checks what the form loads from an exe path: the mods found next to it, the mod menu, and the
''' maps of the selected mod. The first test lets the form choose the mod itself. The others reload
''' the exe, or point it at a folder with no mods, and check that nothing is listed twice and that
''' controls needing a mod stay inert.
''' </summary>
Public Class StartTests

    <Fact>
    Sub TheSavedExeIsLoadedWithItsModsAndTheFirstModsMaps()
        ' Nothing skips SelectMod, so the selection is the one the form makes on load.
        Using inst As New TestInstall(Nothing)
            Dim f As Form1 = inst.Form

            Dim mods = f.lbxMods.Items.Cast(Of bf2Mod)().Select(Function(m) m.name).ToList()
            ' The listing order of the mods is not fixed, so the names are sorted before
            ' comparing, and the branch below handles either mod coming first.
            mods.Sort()
            Assert.Equal(New String() {"alpha", "beta"}, mods)
            Assert.Equal(0, f.lbxMods.SelectedIndex)
            Assert.True(f.btnStart.Enabled)

            Dim first As bf2Mod = f.lbxMods.Items(0)
            Dim maps = f.lbxAvailMaps.Items.Cast(Of Map)().ToList()
            If first.name = "alpha" Then
                Dim dunes As Map = maps.Single(Function(m) m.name = "dunes")
                Assert.Equal(2, maps.Count)
                Assert.Equal(New String() {"gpm_cq", "gpm_coop"}, dunes.gpms)
                ' dunes lists 16 and 32 for gpm_cq, and the result 48 equals 16 + 32; canyon's 32
                ' and 64 give 96.
                Assert.Equal(48, dunes.GetSizesForGPM("gpm_cq"))
                Assert.Equal(16, dunes.GetSizesForGPM("gpm_coop"))
            Else
                Assert.Equal("canyon", maps.Single().name)
                Assert.Equal(96, maps.Single().GetSizesForGPM("gpm_cq"))
            End If
        End Using
    End Sub

    <Fact>
    Sub ChoosingTheExeAgainListsEachModOnceInTheMenu()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            ' Loading the same exe a second time must not add a second menu entry for each mod.
            f.LoadFromExePath(inst.ExePath)

            Dim items = f.MenuItem5.MenuItems.Cast(Of MenuItem)().ToList()
            Assert.Equal(New String() {"alpha", "beta"}, items.Select(Function(m) m.Text).OrderBy(Function(t) t))
            ' A menu entry selects its mod and loads that mod's maps.
            items.Single(Function(m) m.Text = "beta").PerformClick()
            Assert.Equal("beta", f.lbxMods.SelectedItem.ToString())
            Assert.Equal("canyon", f.lbxAvailMaps.Items(0).ToString())
        End Using
    End Sub

    <Fact>
    Sub AnExeInAFolderWithoutModsListsNoModsAndWhatNeedsAModDoesNothing()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            ' No mods folder sits next to this exe.
            Dim exe As String = Path.Combine(inst.Root, "bin", "bf2_w32ded.exe")
            Directory.CreateDirectory(Path.GetDirectoryName(exe))
            File.WriteAllText(exe, "")
            f.LoadFromExePath(exe)

            Assert.Equal(0, f.lbxMods.Items.Count)
            Assert.Equal(0, f.MenuItem5.MenuItems.Count)
            Assert.False(f.btnStart.Enabled)

            ' Without a mod, what needs one does nothing.
            f.MenuItem4.PerformClick()
            Assert.Equal("No server running", f.statusPanel1.Text)
            f.TabControl.SelectedTab = f.tabMaplist
            f.btnRefresh.PerformClick()
            f.btnMaplist.PerformClick()
        End Using
    End Sub

End Class

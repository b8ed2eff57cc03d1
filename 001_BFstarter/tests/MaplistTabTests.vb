''' <summary>
''' Drives the Maplist tab the way a user does: pick an available map, choose its mode and size, add
''' it, edit a highlighted row, and reorder or remove rows. The shared helpers read the form's state
''' back as plain values. Rows returns each row as "name size mode". EnabledSizes returns the player
''' counts of the size buttons that can be chosen. AvailMap finds a map in lbxAvailMaps by name.
''' </summary>
Public Class MaplistTabTests

    Shared Function Rows(ByVal f As Form1) As String()
        Return f.lvwSelectedMaps.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text & " " & r.SubItems(1).Text & " " & r.SubItems(2).Text).ToArray()
    End Function

    ''' <summary>
    ''' Each radio button's Tag holds its player count, and the result keeps the fixed order 16, 32,
    ''' 64, 128.
    ''' </summary>
    Shared Function EnabledSizes(ByVal f As Form1) As Integer()
        Return New RadioButton() {f.rbtnMapSize16, f.rbtnMapSize32, f.rbtnMapSize64, f.rbtnMapSize128} _
            .Where(Function(b) b.Enabled).Select(Function(b) CInt(b.Tag)).ToArray()
    End Function

    Shared Function AvailMap(ByVal f As Form1, ByVal name As String) As Map
        ' Single throws when no map, or more than one map, has the name, which fails the test.
        Return f.lbxAvailMaps.Items.Cast(Of Map)().Single(Function(m) m.name = name)
    End Function

    <Fact>
    Sub AMapIsAddedWithTheModeAndSizeChosenForIt()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.TabControl.SelectedTab = f.tabMaplist
            f.lbxAvailMaps.SelectedItem = AvailMap(f, "dunes")
            ' Picking dunes preselects its first mode, gpm_cq, checks 32 and enables only dunes'
            ' gpm_cq sizes 16 and 32.
            Assert.Equal("gpm_cq", f.cmbxGamePlayModes.Text)
            Assert.True(f.rbtnMapSize32.Checked)
            Assert.Equal(New Integer() {16, 32}, EnabledSizes(f))
            Assert.True(f.cbxAvailMaps.Checked)

            f.cmbxGamePlayModes.SelectedItem = "gpm_coop"
            ' Changing the mode narrows the sizes to those of gpm_coop, which lists 16 alone.
            Assert.Equal(New Integer() {16}, EnabledSizes(f))
            f.btnAddMap.PerformClick()

            Assert.Equal(New String() {"dunes 16 gpm_coop"}, Rows(f))

            ' With override ticked, all four sizes are enabled even for harbor, which lists only
            ' 64 and 128.
            f.cbxOverride.Checked = True
            f.lbxAvailMaps.SelectedItem = AvailMap(f, "harbor")
            Assert.Equal(New Integer() {16, 32, 64, 128}, EnabledSizes(f))
        End Using
    End Sub

    <Fact>
    Sub TheModeAndSizeOfTheHighlightedRowAreEdited()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.TabControl.SelectedTab = f.tabMaplist
            f.lbxAvailMaps.SelectedItem = AvailMap(f, "dunes")
            f.cmbxGamePlayModes.SelectedItem = "gpm_coop"
            f.btnAddMap.PerformClick()

            ' Highlighting a row moves the mode and size controls from the available map to that
            ' row.
            f.lvwSelectedMaps.Items(0).Selected = True
            Assert.True(f.cbxSelMaps.Checked)
            Assert.False(f.cbxAvailMaps.Checked)
            f.cmbxGamePlayModes.SelectedItem = "gpm_cq"
            Assert.Equal(New Integer() {16, 32}, EnabledSizes(f))
            f.rbtnMapSize32.Checked = True

            ' The new mode and size are written into the row.
            Assert.Equal(New String() {"dunes 32 gpm_cq"}, Rows(f))
            ' The available map keeps the mode it was given before it was added, so editing a row
            ' does not change it.
            Assert.Equal("gpm_coop", AvailMap(f, "dunes").GetGPM())
        End Using
    End Sub

    <Fact>
    Sub RowsAreAddedMovedAndRemoved()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.TabControl.SelectedTab = f.tabMaplist
            f.btnAddAllMaps.PerformClick()
            Dim harborFirst As String() = Rows(f)
            ' Adding all maps of alpha gives one row for each of its two maps.
            Assert.Equal(2, harborFirst.Length)

            f.lvwSelectedMaps.Items(1).Selected = True
            f.btnListUp.PerformClick()
            ' The selection follows the moved row to the top.
            Assert.Equal(harborFirst.Reverse(), Rows(f))
            Assert.True(f.lvwSelectedMaps.Items(0).Selected)
            f.btnListUp.PerformClick()
            ' Moving the top row up, or the bottom row down, leaves the list as it is.
            Assert.Equal(harborFirst.Reverse(), Rows(f))
            f.btnListDown.PerformClick()
            Assert.Equal(harborFirst, Rows(f))
            Assert.True(f.lvwSelectedMaps.Items(1).Selected)
            f.btnListDown.PerformClick()
            Assert.Equal(harborFirst, Rows(f))

            ' After the moves the second row is selected, so removing it leaves only the first.
            f.btnRemoveMap.PerformClick()
            Assert.Equal(New String() {harborFirst(0)}, Rows(f))
            f.btnAddAllMaps.PerformClick()
            f.btnRemoveAllMaps.PerformClick()
            Assert.Empty(Rows(f))
        End Using
    End Sub

End Class

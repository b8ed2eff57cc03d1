''' <summary>
''' Loads a rotation file through GetMaplist and checks which lines become rows, then unticks one
''' row and saves through saveMaplist. The input mixes letter case, leaves out sizes, gives a size
''' that is not a number, and includes a non-rotation line and a map the mod lacks. The asserts show
''' that only complete append lines are read, whatever their case. A map the mod lacks still gets a
''' row. Only ticked rows are written back.
''' </summary>
Public Class MaplistFileTests

    <Fact>
    Sub GetMaplistReadsTheRotationAndSaveMaplistWritesTheTickedRows()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            Dim path As String = System.IO.Path.Combine(inst.Root, "in.con")
            ' Expected: both dunes lines without a numeric size and the sv line are passed over;
            ' the upper-case harbor line is kept.
            File.WriteAllLines(path, New String() {
                "mapList.append dunes gpm_cq 32",
                "MAPLIST.APPEND harbor gpm_ctf 64",
                "mapList.append dunes gpm_coop",
                "mapList.append dunes gpm_cq big",
                "sv.serverName ""x""",
                "mapList.append nowhere gpm_cq 16"})

            f.GetMaplist(path)

            Dim rows = f.lvwSelectedMaps.Items.Cast(Of ListViewItem)().ToList()
            ' The file gives name, mode, size; the row shows name, size, mode.
            Assert.Equal(New String() {"dunes 32 gpm_cq", "harbor 64 gpm_ctf", "nowhere 16 gpm_cq"},
                         rows.Select(Function(r) r.Text & " " & r.SubItems(1).Text & " " & r.SubItems(2).Text))
            Assert.True(rows.All(Function(r) r.Checked))
            Assert.Same(f.lbxAvailMaps.Items.Cast(Of Map)().Single(Function(m) m.name = "dunes"), rows(0).Tag)
            ' A map missing from lbxAvailMaps gets its own Map, whose only mode is "Read error".
            Assert.Equal(New String() {"Read error"}, CType(rows(2).Tag, Map).gpms)

            rows(1).Checked = False
            f.saveMaplist(path)

            ' The saved lines keep row order and come out in the file's mixed-case spelling.
            Assert.Equal(New String() {"mapList.append dunes gpm_cq 32", "mapList.append nowhere gpm_cq 16"},
                         File.ReadAllLines(path))
        End Using
    End Sub

End Class

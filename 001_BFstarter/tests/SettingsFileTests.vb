Public Class SettingsFileTests

    <Fact>
    Sub SaveconfigWritesEverySettingUnderItsName()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            Dim path As String = inst.SettingsFile("out.con")
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            f.tbxServername.Text = "My Server"
            f.tbxPort.Text = "16567"
            f.cbxInternet.Checked = True
            f.cbxPunk.Checked = False
            f.nrmaxnrplayers.Value = 48
            f.nrhour.Value = 1
            f.nrmin.Value = 2
            f.nrsec.Value = 3

            f.saveconfig(path)

            Dim lines As String() = File.ReadAllLines(path)
            Assert.Equal(67, lines.Length)
            Assert.Equal("sv.serverName ""My Server""", lines(0))
            Assert.Contains("sv.serverPort 16567", lines)
            Assert.Contains("sv.internet 1", lines)
            Assert.Contains("sv.punkBuster 0", lines)
            Assert.Contains("sv.maxPlayers 48", lines)
            Assert.Contains("sv.timeLimit 3723", lines)
            Assert.StartsWith("sv.coopBotDifficulty ", lines(66))
        End Using
    End Sub

End Class

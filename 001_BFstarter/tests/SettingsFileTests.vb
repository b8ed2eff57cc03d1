''' <summary>
''' Checks the .con settings file that saveconfig writes and loadconfig reads. Each test writes a
''' file for mod alpha through WriteFile and then moves values between it and the Settings controls.
''' Saving writes a fixed set of 67 lines. Loading takes keys in any letter case, clamps numbers to
''' each control's range, and leaves a control unchanged when its line has no usable value. The last
''' test ties the file to the selected mod.
''' </summary>
Public Class SettingsFileTests

    ''' <summary>
    ''' With no lines given, the file is created empty, which is enough for saveconfig to write
    ''' into.
    ''' </summary>
    Shared Function WriteFile(ByVal inst As TestInstall, ByVal ParamArray lines As String()) As String
        Dim path As String = inst.SettingsFile("ServerSettings.con")
        Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
        File.WriteAllLines(path, lines)
        Return path
    End Function

    <Fact>
    Sub SaveconfigWritesEverySettingUnderItsName()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            Dim path As String = WriteFile(inst)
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
            ' The line count does not depend on the input, because every setting gets one line.
            Assert.Equal(67, lines.Length)
            ' The server name comes first and is quoted; check boxes are written as 1 or 0.
            Assert.Equal("sv.serverName ""My Server""", lines(0))
            Assert.Contains("sv.serverPort 16567", lines)
            Assert.Contains("sv.internet 1", lines)
            Assert.Contains("sv.punkBuster 0", lines)
            Assert.Contains("sv.maxPlayers 48", lines)
            ' The time limit is stored in seconds: 1 h 2 min 3 s gives 3600 + 120 + 3 = 3723.
            Assert.Contains("sv.timeLimit 3723", lines)
            Assert.StartsWith("sv.coopBotDifficulty ", lines(66))
        End Using
    End Sub

    <Fact>
    Sub LoadconfigGivesEveryKindOfControlItsSavedValue()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            Dim path As String = WriteFile(inst)
            f.tbxServername.Text = "Saved"
            f.tbxGameSpy.Text = "29901"
            f.cbxFFMines.Checked = True
            f.nrspawn.Value = 20
            f.nrhour.Value = 2
            f.nrmin.Value = 3
            f.nrsec.Value = 4
            ' Saved time is 2 × 3600 + 3 × 60 + 4 = 7384 seconds, which loading must split back
            ' into 2, 3 and 4.
            f.saveconfig(path)

            f.tbxServername.Text = "Changed"
            f.tbxGameSpy.Text = "1"
            f.cbxFFMines.Checked = False
            f.nrspawn.Value = 5
            f.nrhour.Value = 0
            f.nrmin.Value = 0
            f.nrsec.Value = 0
            f.loadconfig(path)

            Assert.Equal("Saved", f.tbxServername.Text)
            Assert.Equal("29901", f.tbxGameSpy.Text)
            Assert.True(f.cbxFFMines.Checked)
            Assert.Equal(20D, f.nrspawn.Value)
            ' The round trip covers text boxes, check boxes and numeric boxes, including the split
            ' time.
            Assert.Equal(New Decimal() {2, 3, 4}, New Decimal() {f.nrhour.Value, f.nrmin.Value, f.nrsec.Value})
        End Using
    End Sub

    <Fact>
    Sub LoadconfigClampsNumbersAndPassesOverWhatItCannotUse()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.tbxServername.Text = "Kept"
            f.nrscorelimit.Value = 7
            f.cbxpunish.Checked = True
            Dim path As String = WriteFile(inst,
                "SV.MAXPLAYERS 500",
                "sv.numPlayersNeededToStart -5",
                "sv.timeLimit 3599999",
                "sv.scoreLimit many",
                "sv.tkPunishEnabled",
                "sv.serverNameX ""Other""",
                "garbage")

            f.loadconfig(path)

            ' -5 comes out as 0 and 500 as 128, so each value is clamped to its control's range.
            Assert.Equal(128D, f.nrmaxnrplayers.Value)
            Assert.Equal(0D, f.nrplayersneeded.Value)
            Assert.Equal(New Decimal() {999, 59, 59}, New Decimal() {f.nrhour.Value, f.nrmin.Value, f.nrsec.Value})
            ' Lines without a usable value, a key that only starts with a known name, and a line
            ' with no key all leave the control as it was.
            Assert.Equal(7D, f.nrscorelimit.Value)
            Assert.True(f.cbxpunish.Checked)
            Assert.Equal("Kept", f.tbxServername.Text)
        End Using
    End Sub

    <Fact>
    Sub TheSelectedModsSettingsFileIsReadAndSaved()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.TabControl.SelectedTab = f.tabSettings
            f.TabControl2.SelectedTab = f.tabSetManage
            Dim path As String = WriteFile(inst, "sv.serverName ""Alpha server""")

            ' Ticking the box loads the selected mod's settings file into the form at once.
            f.cbxUseModSettings.Checked = True
            Assert.Equal("Alpha server", f.tbxServername.Text)
            Assert.EndsWith("alpha\Settings\ServerSettings.con", f.lblSettingsFilePath.Text)

            f.tbxServername.Text = "Renamed"
            ' The save button writes to the file shown in the label.
            f.btnSaveconfig.PerformClick()
            Assert.Contains("sv.serverName ""Renamed""", File.ReadAllLines(path))

            inst.SelectMod("beta")
            ' Selecting beta, which has no settings file here, moves the label to beta's path but
            ' leaves the fields unchanged.
            Assert.EndsWith("beta\Settings\ServerSettings.con", f.lblSettingsFilePath.Text)
            Assert.Equal("Renamed", f.tbxServername.Text)
        End Using
    End Sub

End Class

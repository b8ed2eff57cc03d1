''' <summary>
''' Starts and stops the server from the form, with a shell script written over the exe path. The
''' script appends its arguments to started.txt and writes its process id to pid, both in the
''' install folder. StartWithAllMaps fills the rotation, presses Start and waits for pid. After
''' that, each test reads the log and the pid to check the command line and to end the process.
''' WaitFor pumps the form's events, so a server exit that is reported to the form can be handled.
''' </summary>
Public Class ServerTests

    ' The test's own stand-in server: a script that notes its arguments and its process id in the
    ' install folder, its working folder, and then waits.
    Shared Sub AddServer(ByVal inst As TestInstall)
        ' exec replaces the shell with sleep, so the process id written is the one the restart
        ' test kills.
        File.WriteAllText(inst.ExePath, "#!/bin/sh" & vbLf & "printf '%s\n' ""$*"" >> started.txt" & vbLf & "echo $$ > pid" & vbLf & "exec sleep 60" & vbLf)
        ' The script must be executable to start, which needs a host with chmod and /bin/sh.
        Process.Start("chmod", "+x " & inst.ExePath).WaitForExit()
    End Sub

    Shared Function Starts(ByVal inst As TestInstall) As String()
        Dim path As String = System.IO.Path.Combine(inst.Root, "started.txt")
        ' An empty array when nothing has started, so Length reads 0 rather than throwing.
        Return If(File.Exists(path), File.ReadAllLines(path), New String() {})
    End Function

    ' Lets the form handle what is handed to it until done, for ten seconds at the most.
    Shared Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < 10000
            ' Without DoEvents, work posted to the form's thread would not run while the test
            ' waits.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        ' Checked once more, so a condition met just at the timeout still counts.
        Return done()
    End Function

    Shared Sub StartWithAllMaps(ByVal inst As TestInstall)
        Dim f As Form1 = inst.Form
        ' The server's exit must reach the form on its own thread, as a user's run needs.
        Control.CheckForIllegalCrossThreadCalls = True
        AddServer(inst)
        f.TabControl.SelectedTab = f.tabMaplist
        f.btnAddAllMaps.PerformClick()
        f.TabControl.SelectedTab = f.tabServer
        f.btnStart.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(System.IO.Path.Combine(inst.Root, "pid"))))
    End Sub

    <Fact>
    Sub StartWritesTheRunFilesAndStartsTheServerThenStopStopsIt()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            StartWithAllMaps(inst)

            ' The form builds the settings paths with backslashes under the temp root.
            Dim settingsDir As String = inst.Root & "\mods\alpha\Settings\"
            Assert.Equal("+modPath mods/alpha +config " & settingsDir & "bfs_run_settings.con +mapList " & settingsDir & "bfs_run_maplist.con", Starts(inst).Single())
            ' One rotation line for each of the two rows added.
            Assert.Equal(2, File.ReadAllLines(inst.SettingsFile("bfs_run_maplist.con")).Length)
            ' The same 67 lines that saveconfig writes.
            Assert.Equal(67, File.ReadAllLines(inst.SettingsFile("bfs_run_settings.con")).Length)
            Assert.Equal("Server running...", f.statusPanel1.Text)
            Assert.True(f.btnSend.Enabled)

            ' While a server runs, Start stops it.
            f.btnStart.PerformClick()

            ' The stop is seen only once the process exit reaches the form, so the test waits for
            ' it.
            Assert.True(WaitFor(Function() f.statusPanel1.Text = "No server running"))
            Assert.Equal("Start server", f.btnStart.Text)
            Assert.EndsWith("Server stopped", f.tbxEvents.Text)
        End Using
    End Sub

    <Fact>
    Sub AnUnexpectedExitRestartsTheServerWhenRestartIsTicked()
        Using inst As New TestInstall()
            Dim f As Form1 = inst.Form
            f.cbxRestart.Checked = True
            StartWithAllMaps(inst)

            ' Killing the process the form did not stop counts as an unexpected exit.
            Process.GetProcessById(CInt(File.ReadAllText(System.IO.Path.Combine(inst.Root, "pid")))).Kill()

            ' A second line in started.txt shows that the script was started again.
            Assert.True(WaitFor(Function() Starts(inst).Length = 2))
            Assert.Contains("Server has restarted (mod=alpha)", f.tbxEvents.Text)
            Assert.Equal("Server running...", f.statusPanel1.Text)
            ' Stopping ends the restarted process, so it does not hold the folder that Dispose
            ' deletes.
            f.btnStart.PerformClick()
            Assert.True(WaitFor(Function() f.statusPanel1.Text = "No server running"))
        End Using
    End Sub

End Class

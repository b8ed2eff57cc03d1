' Drives the launcher window. It finds the dedicated server executable and lists the subfolders of
' its mods folder as bf2Mod entries. The user builds a map rotation from the selected mod's maps,
' then starts, watches and restarts the server process. Choosing an executable leads through
' LoadFromExePath to GetMods and then lbxMods_SelectedIndexChanged, which refills the available
' maps, so bf2Path must be set before any mod or map code runs. The mapavail flag records which
' list was clicked last, and the size buttons and mode box write their changes to that list's
' selection. Starting writes the rotation and every setting to .con files in the mod's Settings
' folder and passes their paths on the command line, while serverUp and crashallow tell PrgmExit
' whether an exit was asked for.
Imports System.IO
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Status panel name constants "
    ' these really are constants (not read from resources)
    Private Const statusModName As String = "Current mod "
#End Region


#Region " Startup - Form1_Load event, executable selection "

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The mod list and Start button stay off until LoadFromExePath has found at least one mod
        ' folder.
        lbxMods.Enabled = False
        btnStart.Enabled = False

        Try

            ' GetSetting gives an empty string for a key never written, so Length > 0 means
            ' LoadFromExePath saved a path on an earlier run; any failure reading it falls through
            ' to the file dialog below.
            Dim exePath As String = GetSetting("BelveDorBF2Launcher", "Settings", "exePath")

            If exePath.Length > 0 Then
                Dim exeFI As New FileInfo(exePath)

                If exeFI.Exists Then
                    LoadFromExePath(exePath)
                    Exit Sub
                End If
            End If

        Catch

        End Try

        ' Without a usable saved path the dialog opens in the install folder. A cancelled dialog
        ' gives an empty path, which LoadFromExePath rejects with a message, leaving the controls
        ' disabled.
        Dim bf2Dir As String = GetBF2InstallDir()
        Dim exeToLoad As String = SelectExe(bf2Dir)
        LoadFromExePath(exeToLoad)
    End Sub


    Public Function GetBF2InstallDir() As String
        Dim rKey As RegistryKey

        Try
            ' OpenSubKey gives Nothing when the key is absent, so the GetValue call throws and the
            ' catch returns C:\ instead.
            rKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Electronic Arts\EA Games\Battlefield 2", False)
            ' C:\ is also the result when the key exists but has no InstallDir value.
            Dim InstallDir As String = CStr(rKey.GetValue("InstallDir", "C:\"))
            rKey.Close()
            rKey.Flush()
            Return InstallDir
        Catch ex As Exception
            Return "C:\"
        End Try
    End Function


    Public Sub LoadFromExePath(ByVal exePath As String)
        ' Disabling first means every early exit below leaves the mod list and Start button off.
        lbxMods.Enabled = False
        btnStart.Enabled = False

        Dim exeFI As FileInfo
        Try
            ' FileInfo throws on an empty or malformed path. That case and a missing file both
            ' stop here before bf2Path or the textbox change.
            exeFI = New FileInfo(exePath)

            If Not exeFI.Exists Then
                tbxBF2ExecutablePath.Text = "No Exe Path Specified"
                MsgBox("Executable doesn't exist", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Catch e As Exception
            MsgBox("error finding exe")
            Exit Sub
        End Try

        ' startServer launches whatever this textbox holds, and SaveSetting stores the same full
        ' path for the next start.
        tbxBF2ExecutablePath.Text = exeFI.FullName
        Try
            SaveSetting("BelveDorBF2Launcher", "Settings", "exePath", exeFI.FullName)
        Catch
        End Try

        ' bf2Path, the executable's folder, is the root from which every mod, maplist and settings
        ' path in this class is built.
        bf2Path = exeFI.DirectoryName

        GetMods()

        ' With no mod folders the list stays empty and disabled.
        If lbxMods.Items.Count <= 0 Then
            Exit Sub
        End If
        lbxMods.SelectedIndex = 0

        lbxMods.Enabled = True
        btnStart.Enabled = True

        ' Runs the mod-selection handler for the first mod, which fills the available maps and,
        ' with cbxUseModSettings ticked, loads that mod's settings file.
        lbxMods_SelectedIndexChanged(Nothing, Nothing)

        Text = "BFStarter - " & TabControl.SelectedTab.Text

        tbxEvents.AppendText(DateTime.Now.ToLongTimeString & " BFStarter initialised")
    End Sub


    Public Function SelectExe(ByVal startPath As String) As String
        Dim exeDlg As New OpenFileDialog()
        Try
            exeDlg.InitialDirectory = startPath
        Catch

        End Try
        exeDlg.Filter = "BF2  (*.exe)|*.exe|All files (*.*)|*.*"

        ' Any result but OK, Cancel included, gives an empty string.
        If exeDlg.ShowDialog() <> DialogResult.OK Then
            Return ""
        End If

        Return exeDlg.FileName
    End Function


#End Region

#Region " Button, menu item, list and map size events "

    Private Sub btnChooseExe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseExe.Click
        Dim exe As String
        ' The dialog always starts in the install folder, not in the folder of the current
        ' executable.
        exe = SelectExe(GetBF2InstallDir())
        LoadFromExePath(exe)
    End Sub


    ''' <summary>
    ''' Each subfolder of bf2Path\mods becomes one bf2Mod. The menu entries are made from the list
    ''' items, so their text equals bf2Mod.ToString, which MenuModList_Click and the tick loop in
    ''' lbxMods_SelectedIndexChanged compare against.
    ''' </summary>
    Public Sub GetMods()
        modsDirPath = bf2Path & "\mods"
        Dim modsDir As New DirectoryInfo(modsDirPath)
        Dim modList() As DirectoryInfo

        ' A folder without a mods subfolder has no mods to list.
        If modsDir.Exists Then
            modList = modsDir.GetDirectories()
        Else
            modList = New DirectoryInfo() {}
        End If

        ' Clearing first makes a new executable replace the mods of the old one rather than add to
        ' them.
        lbxMods.Items.Clear()
        MenuItem5.MenuItems.Clear()

        For Each modsDir In modList
            Dim newMod As New bf2Mod(modsDir)
            lbxMods.Items.Add(newMod)
        Next

        Try
            For Each modObj As bf2Mod In lbxMods.Items
                Dim modMenuItem As New MenuItem(modObj.ToString)
                MenuItem5.MenuItems.Add(modMenuItem)
                ' Every entry shares one handler, which finds its mod by the entry's text.
                AddHandler modMenuItem.Click, AddressOf MenuModList_Click
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub lbxMods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxMods.SelectedIndexChanged
        ' Called both by the list and directly with Nothing arguments; an empty selection changes
        ' nothing.
        If lbxMods.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim selectedMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)

        ' The rotation of the previous mod is dropped along with its available maps before
        ' btnRefresh_Click fills lbxAvailMaps from the new mod.
        cmbxGamePlayModes.Items.Clear()
        lbxAvailMaps.Items.Clear()
        lvwSelectedMaps.Items.Clear()

        btnRefresh_Click(Nothing, Nothing)

        statusPanel2.Text = statusModName & selectedMod.ToString

        ' With cbxUseModSettings ticked, each mod switch loads that mod's ServerSettings.con over
        ' the current control values.
        If cbxUseModSettings.Checked Then
            UseModSettingsFile()
        End If

        ' check the menu item of the selected mod
        For Each modMenuItem As MenuItem In MenuItem5.MenuItems
            ' Every entry is unticked first, so only entries whose text equals the selected mod's
            ' stay ticked.
            modMenuItem.Checked = False
            If modMenuItem.Text = selectedMod.ToString Then
                modMenuItem.Checked = True
            End If
        Next
    End Sub


    Private Sub btnAddMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddMap.Click
        addMaps()
    End Sub


    Private Sub lvwSelectedMaps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwSelectedMaps.SelectedIndexChanged
        cmbxGamePlayModes.Enabled = True
        ' False routes the size buttons and mode box to the highlighted rotation row.
        mapavail = False
        cbxAvailMaps.Checked = False
        cbxSelMaps.Checked = True

        ' The flags above are set even when the selection was just cleared; the rest needs a
        ' highlighted row.
        If lvwSelectedMaps.SelectedItems Is Nothing OrElse lvwSelectedMaps.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim selectedMapItem As ListViewItem = lvwSelectedMaps.SelectedItems(0)
        ' Tag holds the Map that addMaps or GetMaplist stored when the row was made.
        Dim selectedMap As Map = CType(selectedMapItem.Tag, Map)

        ' show the modes of this map
        cmbxGamePlayModes.BeginUpdate()
        cmbxGamePlayModes.Items.Clear()
        For Each gpm As String In selectedMap.gpms
            cmbxGamePlayModes.Items.Add(gpm)
        Next

        If sender Is MenuItem5 Then
            ' if came through menu, textBox doesn't have text, so set it
            cmbxGamePlayModes.Text = selectedMapItem.SubItems(2).Text
        End If

        cmbxGamePlayModes.EndUpdate()


        ' Column 2 holds the row's mode and column 1 its size. FindString matches a prefix without
        ' case and gives -1 when nothing matches, which clears the box's selection.
        Dim gpmT As String = selectedMapItem.SubItems(2).Text
        Dim gpmIndex As Integer = cmbxGamePlayModes.FindString(gpmT)
        cmbxGamePlayModes.SelectedIndex = gpmIndex

        ' setup radio buttons
        Dim sizeT As String = selectedMapItem.SubItems(1).Text
        Dim sizeI As Integer = CType(sizeT, Integer)
        SetMapSizeRadioButton(sizeI)

        ' get allowed sizes for this gpm and apply override if enabled
        Dim allowSizes As Integer = selectedMap.GetSizesForGPM(gpmT)

        If Not cbxOverride.Checked Then
            SetAvailableMapSizes(allowSizes)
        Else
            SetAvailableMapSizes(240)
        End If
    End Sub


    ''' <summary>
    ''' With none of the four checked, the function ends without a Return and gives Nothing.
    ''' </summary>
    Public Function GetSelectedMapSizeRadioButton() As RadioButton
        If rbtnMapSize16.Checked Then Return rbtnMapSize16
        If rbtnMapSize32.Checked Then Return rbtnMapSize32
        If rbtnMapSize64.Checked Then Return rbtnMapSize64
        If rbtnMapSize128.Checked Then Return rbtnMapSize128

    End Function

    ''' <summary>
    ''' Sizes other than the four leave every button as it was.
    ''' </summary>
    Public Sub SetMapSizeRadioButton(ByVal size As Integer)
        Select Case size
            Case 16
                rbtnMapSize16.Checked = True
            Case 32
                rbtnMapSize32.Checked = True
            Case 64
                rbtnMapSize64.Checked = True
            Case 128
                rbtnMapSize128.Checked = True
        End Select
    End Sub


    ''' <summary>
    ''' For any other size it shows a message and gives Nothing.
    ''' </summary>
    Public Function GetMapSizeRadioButton(ByVal size As Integer) As RadioButton
        Select Case size
            Case 16
                Return rbtnMapSize16
            Case 32
                Return rbtnMapSize32
            Case 64
                Return rbtnMapSize64
            Case 128
                Return rbtnMapSize128
            Case Else
                MsgBox("GetMapSizeRadioButton size = " & size.ToString & " ?")
        End Select
    End Function

    ''' <summary>
    ''' Checks the smallest enabled size and returns it; with no button enabled it checks nothing
    ''' and returns 0. It reads Enabled, so SetAvailableMapSizes must run first.
    ''' </summary>
    Public Function SetFirstAvailSizeButton() As Integer
        'turn on first available
        If rbtnMapSize16.Enabled Then
            rbtnMapSize16.Checked = True
            Return 16
        End If

        If rbtnMapSize32.Enabled Then
            rbtnMapSize32.Checked = True
            Return 32
        End If

        If rbtnMapSize64.Enabled Then
            rbtnMapSize64.Checked = True
            Return 64
        End If

        If rbtnMapSize128.Enabled Then
            rbtnMapSize128.Checked = True
            Return 128
        End If

    End Function

    Public Sub SetAvailableMapSizes(ByVal sint As Integer)
        ' Example: sint = 48 (16 + 32) enables the 16 and 32 buttons and disables 64 and 128. Only
        ' these four bits are read.
        rbtnMapSize16.Enabled = (sint And 16) <> 0
        rbtnMapSize32.Enabled = (sint And 32) <> 0
        rbtnMapSize64.Enabled = (sint And 64) <> 0
        rbtnMapSize128.Enabled = (sint And 128) <> 0
    End Sub

    Private Sub rbtnMapSize_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnMapSize16.CheckedChanged, rbtnMapSize32.CheckedChanged, rbtnMapSize64.CheckedChanged, rbtnMapSize128.CheckedChanged
        If Not sender.checked = False Then ' we only want the new value (not each radio button's old state)
            ' mapavail picks the target. False writes the size into column 1 of the highlighted
            ' rotation row; True calls SetSize on the highlighted available Map. Each button's Tag
            ' must convert to its size as an Integer.
            If Not mapavail Then
                ' change map size in the selected map list

                ' get checked radio button
                If lvwSelectedMaps.SelectedItems Is Nothing OrElse lvwSelectedMaps.SelectedItems.Count = 0 Then
                    Exit Sub
                End If

                Try
                    ' Any failure here, such as Nothing from GetSelectedMapSizeRadioButton, is
                    ' ignored and the row keeps its old size text.
                    Dim mapSize As Integer = CType(GetSelectedMapSizeRadioButton.Tag, Integer)

                    Dim selectedMapItem As ListViewItem = lvwSelectedMaps.SelectedItems(0)
                    selectedMapItem.SubItems(1).Text = mapSize.ToString
                Catch ex As Exception
                End Try


            Else
                If lbxAvailMaps.SelectedItems Is Nothing OrElse lbxAvailMaps.SelectedItems.Count = 0 Then
                    Exit Sub
                End If

                Dim mapSize As Integer = CType(sender.Tag, Integer)


                ' Only the first highlighted available map receives the size.
                Dim selectedMap As Map = CType(lbxAvailMaps.SelectedItems(0), Map)
                selectedMap.SetSize(mapSize)
            End If
        End If
    End Sub


    Private Sub cmbxGamePlayModes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxGamePlayModes.SelectedIndexChanged

        ' Routed by mapavail in the same way as the size buttons.
        If Not mapavail Then

            If lvwSelectedMaps.SelectedItems Is Nothing OrElse lvwSelectedMaps.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            Try
                Dim gpm As String = CStr(cmbxGamePlayModes.SelectedItem)
                Dim selectedMapItem As ListViewItem = lvwSelectedMaps.SelectedItems(0)
                ' The chosen mode goes into column 2, and the sizes the map allows for it are
                ' applied here whether or not cbxOverride is ticked.
                selectedMapItem.SubItems(2).Text = gpm

                ' Tag is read late-bound as the row's Map.
                Dim allowSizes As Integer = selectedMapItem.Tag.GetSizesForGPM(gpm)
                SetAvailableMapSizes(allowSizes)

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            If lbxAvailMaps.SelectedItems Is Nothing OrElse lbxAvailMaps.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' get current gpm for this map
            ' get list of all allowd sizes


            Dim selectedMap As Map = CType(lbxAvailMaps.SelectedItems(0), Map)
            Dim CurrGpm As String = selectedMap.GetGPM
            Dim sizes As Integer
            Dim selgpm As String = CType(cmbxGamePlayModes.SelectedItem, String)

            sizes = selectedMap.GetSizesForGPM(selgpm)
            ' Picking the mode the map already has leaves its size and mode untouched.
            If selgpm = CurrGpm Then
                Exit Sub
            End If

            'set Availabe sizes
            SetAvailableMapSizes(sizes)


            'select new size button
            Dim Size As Integer
            ' Checking the first enabled button also raises rbtnMapSize_Changed, which with
            ' mapavail True sets that size on this map. SetSize then stores the same value, or 0
            ' when no size is enabled.
            Size = SetFirstAvailSizeButton()
            selectedMap.SetSize(Size)

            selectedMap.SetGPM(selgpm)
        End If
    End Sub


    Private Sub cmbxGamePlayModes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxGamePlayModes.TextChanged
        ' Typed text counts only with cbxOverride ticked. A typed mode has no known sizes, so all
        ' four are enabled below.
        If Not cbxOverride.Checked Then
            Exit Sub
        End If

        If Not mapavail Then

            If lvwSelectedMaps.SelectedItems Is Nothing OrElse lvwSelectedMaps.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            Try
                Dim selectedMapItem As ListViewItem = lvwSelectedMaps.SelectedItems(0)
                selectedMapItem.SubItems(2).Text = cmbxGamePlayModes.Text

                SetAvailableMapSizes(240)

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            If lbxAvailMaps.SelectedItems Is Nothing OrElse lbxAvailMaps.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' get current gpm for this map


            Dim selectedMap As Map = CType(lbxAvailMaps.SelectedItems(0), Map)
            Dim CurrGpm As String = selectedMap.GetGPM
            ' SelectedItem rather than Text is compared with the map's current mode.
            Dim selgpm As String = CType(cmbxGamePlayModes.SelectedItem, String)

            If selgpm = CurrGpm Then
                Exit Sub
            End If

            'set Availabe sizes
            SetAvailableMapSizes(240)

            'select new size button
            SetFirstAvailSizeButton()

            ' Text, not SelectedItem, is stored, so a freely typed mode becomes the map's mode.
            selectedMap.SetGPM(cmbxGamePlayModes.Text)
        End If
    End Sub


    Private Sub lbxAvailMaps_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxAvailMaps.DoubleClick
        addMaps()
    End Sub

    Private Sub addMaps()
        ' Both the Add button and a double-click add the highlighted available maps.
        addMaps(lbxAvailMaps.SelectedItems)
    End Sub

    Private Sub addMaps(ByVal maps As IList)
        If maps Is Nothing Or maps.Count = 0 Then
            Exit Sub
        End If

        For Each selectedMap As Map In maps
            ' Maps whose name is "Error" are left out of the rotation.
            If selectedMap.name = "Error" Then
                Continue For
            End If
            ' A row keeps the Map in Tag and copies its current size and mode into columns 1 and 2
            ' as text. Later changes to the Map don't alter rows already added.
            Dim mapItem As New ListViewItem
            mapItem.Tag = selectedMap
            ' Rows start ticked, and only ticked rows are written by saveMaplist.
            mapItem.Checked = True
            mapItem.Text = selectedMap.name
            mapItem.SubItems.Add(selectedMap.GetSize())
            mapItem.SubItems.Add(selectedMap.GetGPM())

            ' Each row goes to the top, so maps added in the order A, B, C read C, B, A from the
            ' top down.
            lvwSelectedMaps.Items.Insert(0, mapItem)
            lbxAvailMaps.SelectedItem = mapItem
        Next
    End Sub

#End Region

#Region " Timer elapsed event "

    Private Sub timer_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timer.Elapsed
        ' Runs on every tick of this System.Timers timer.
        statusPanel3.Text = DateTime.Now.ToLongTimeString

        If serverUp Then
            ' Uptime grows by Interval, in milliseconds, per tick while serverUp is set. With an
            ' Interval of 1000 it climbs by 1000 each second.
            serverUpTime = serverUpTime + timer.Interval
            statusPanel4.Text = serverUpTime
        End If
    End Sub

#End Region

#Region " Available maps "

    Private Sub lbxAvailMaps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxAvailMaps.SelectedIndexChanged
        cmbxGamePlayModes.Enabled = True
        ' True routes size and mode changes to the highlighted available Map.
        mapavail = True
        cbxAvailMaps.Checked = True
        cbxSelMaps.Checked = False

        If lbxAvailMaps.SelectedItems Is Nothing OrElse lbxAvailMaps.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' With several maps highlighted, the last one in the selection is shown.
        Dim selectedMap As Map = CType(lbxAvailMaps.SelectedItems(lbxAvailMaps.SelectedItems.Count - 1), Map)
        Dim gpm As String
        Dim setToCQ As Boolean = False

        ' show the modes of this map
        cmbxGamePlayModes.Items.Clear()
        For Each gpm In selectedMap.gpms
            cmbxGamePlayModes.Items.Add(gpm)

            ' A map offering gpm_cq, compared without case, is switched to it; other maps keep the
            ' mode they already hold.
            If gpm.ToLower = "gpm_cq" Then
                setToCQ = True
            End If
        Next

        If setToCQ Then
            selectedMap.SetGPM("gpm_cq")
        End If

        cmbxGamePlayModes.Text = CType(selectedMap.GetGPM(), String)

        ' get allowed sizes and apply to setting
        Dim allowedSizes As Integer = selectedMap.GetSizesForGPM(cmbxGamePlayModes.Text)
        If Not cbxOverride.Checked Then
            SetAvailableMapSizes(allowedSizes)
        Else
            SetAvailableMapSizes(240)
        End If

        ' set 32 as default, since most servers run on 32's
        If (allowedSizes And 32) <> 0 Then
            selectedMap.SetSize(32)
        End If

        ' The buttons follow the map's stored size: 32 when set above, otherwise whatever the Map
        ' held.
        SetMapSizeRadioButton(CInt(selectedMap.GetSize()))
    End Sub

#End Region

#Region " Server code "

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        startServer()
    End Sub


    Private Sub startServer()
        Dim currMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)
        ' Nothing happens without a selected mod.
        If currMod Is Nothing Then
            Exit Sub
        End If
        ' fixFiles runs on every click, stop included. It writes the rotation and settings on
        ' screen to the mod's run files and points the mod's maplist and configfile at them before
        ' the arguments use them.
        fixFiles()

        ' The same button starts the server when serverUp is clear and stops it when set.
        If Not serverUp Then
            ' An empty rotation blocks the start. A rotation whose rows are all unticked still
            ' starts, with an empty maplist file.
            If lvwSelectedMaps.Items.Count < 1 Then
                MsgBox("Maplist empty, cannot start the server!")
                Exit Sub
            End If

            statusPanel1.Text = "Server running..."
            btnStart.Text = "Stop server"
            MenuItem4.Text = "Stop server"
            serverUp = True
            btnSend.Enabled = True
            statusPanel4.Text = "0"
            tbxEvents.AppendText(vbCrLf & DateTime.Now.ToLongTimeString & " Server started (mod=" & lbxMods.SelectedItem.name & ")")

            serverProcess = New Process()
            serverProcess.StartInfo.UseShellExecute = True
            serverProcess.StartInfo.FileName = tbxBF2ExecutablePath.Text
            ' For a mod folder named m this gives +modPath mods/m +config
            ' "<bf2Path>\mods\m\Settings\bfs_run_settings.con" +mapList
            ' "<bf2Path>\mods\m\Settings\bfs_run_maplist.con". The quotes keep paths with spaces
            ' as single arguments.
            serverProcess.StartInfo.Arguments = "+modPath mods/" & currMod.ToString & " +config " & ControlChars.Quote & currMod.configfile & ControlChars.Quote & " +mapList " & ControlChars.Quote & currMod.maplist & ControlChars.Quote

            ' mods/m is resolved against this working directory, the executable's folder.
            serverProcess.StartInfo.WorkingDirectory = bf2Path
            ' Exited is raised only with EnableRaisingEvents set.
            serverProcess.EnableRaisingEvents = True
            ' Exited is handed to the form's thread, since PrgmExit changes controls.
            serverProcess.SynchronizingObject = Me
            AddHandler serverProcess.Exited, AddressOf PrgmExit
            serverProcess.Start()
        Else
            ' Marks the coming exit as asked for, so PrgmExit treats it as a normal stop whatever
            ' exit code Kill leaves.
            crashallow = True
            serverProcess.Kill()
        End If
    End Sub

    Private Sub restartServer()
        ' Runs from PrgmExit when cbxRestart is ticked. It launches a fixed executable name inside
        ' bf2Path rather than the path in tbxBF2ExecutablePath, and reuses the run files from the
        ' last fixFiles without writing them again.
        Dim currMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)

        statusPanel1.Text = "Server running..."
        btnStart.Text = "Stop server"
        MenuItem4.Text = "Stop server"
        serverUp = True
        btnSend.Enabled = True
        statusPanel4.Text = "0"
        tbxEvents.AppendText(vbCrLf & DateTime.Now.ToLongTimeString & " Server has restarted (mod=" & lbxMods.SelectedItem.name & ")")

        serverProcess = New Process()
        serverProcess.StartInfo.UseShellExecute = True
        serverProcess.StartInfo.FileName = bf2Path & "\bf2_w32ded.exe"
        serverProcess.StartInfo.Arguments = "+modPath mods/" & currMod.ToString & " +config " & ControlChars.Quote & currMod.configfile & ControlChars.Quote & " +mapList " & ControlChars.Quote & currMod.maplist & ControlChars.Quote

        serverProcess.StartInfo.WorkingDirectory = bf2Path
        serverProcess.EnableRaisingEvents = True
        serverProcess.SynchronizingObject = Me
        AddHandler serverProcess.Exited, AddressOf PrgmExit
        serverProcess.Start()
    End Sub


    Private Sub serverStopped()
        ' serverUp False stops the uptime count in timer_Elapsed, and the Start captions come
        ' back.
        statusPanel1.Text = "No server running"
        btnStart.Text = "Start server"
        MenuItem4.Text = "Start server"
        serverUp = False
        serverUpTime = 0
        statusPanel4.Text = "Uptime"
        btnSend.Enabled = False
        tbxEvents.AppendText(vbCrLf & DateTime.Now.ToLongTimeString & " Server stopped")
    End Sub


    Private Sub fixFiles()
        Dim currMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)
        ' Both run files sit in the mod's Settings folder under fixed names, so each start
        ' overwrites the previous ones.
        Dim confFileLoc As String = bf2Path & "\mods\" & currMod.ToString & "\Settings\bfs_run_maplist.con"
        Dim serFileLoc As String = bf2Path & "\mods\" & currMod.ToString & "\Settings\bfs_run_settings.con"

        Try
            ' CreateDirectory does nothing when the folder already exists; a failure only shows a
            ' message.
            Directory.CreateDirectory(bf2Path & "\mods\" & currMod.ToString & "\Settings\")
        Catch e As Exception
            MsgBox("Error creating/accessing Settings directory in mod " & currMod.ToString)
        End Try

        saveMaplist(confFileLoc)
        saveconfig(serFileLoc)

        ' These paths are what startServer and restartServer put on the command line.
        currMod.maplist = confFileLoc
        currMod.configfile = serFileLoc
    End Sub

#End Region

#Region " Events "

    Private Sub tmrMsgBox_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrMsgBox.Elapsed
        ' Shown when tmrMsgBox, enabled by PrgmExit, elapses.
        MsgBox("The server stopped unexpectedly", MsgBoxStyle.Exclamation)
    End Sub

    ' crashallow = True means the server was stopped on purpose
    Private Sub PrgmExit(ByVal sender As Object, ByVal e As EventArgs)

        btnSend.Enabled = False
        'restart
        If (sender.ExitCode <> 0) And (Not crashallow) Then
            tbxEvents.AppendText(vbCrLf & DateTime.Now.ToLongTimeString & " Server unexpectedly stopped")
            If cbxRestart.Checked = True Then
                restartServer()
            Else
                ' The warning is left to tmrMsgBox, and the window shows the stopped state at
                ' once.
                tmrMsgBox.Enabled = True
                serverStopped()
            End If
        Else
            serverStopped()
            ' crashallow is cleared only here, after a normal stop, ready for the next run.
            crashallow = False
        End If

    End Sub

#End Region

#Region " Menu item and button events "

    Private Sub MenuItemStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem4.Click
        startServer()
    End Sub


    Private Sub MenuModList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' count tracks the list index of modObj, so the first mod whose text equals the clicked
        ' entry's is selected and the selection handler is run for it directly.
        Dim count As Integer = 0
        For Each modObj As bf2Mod In lbxMods.Items
            If modObj.ToString = sender.Text Then
                lbxMods.SelectedIndex = count
                lbxMods_SelectedIndexChanged(Nothing, Nothing)
                Exit For
            End If
            count = count + 1
        Next
    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Asks the selected mod to FindMaps again and refills lbxAvailMaps from its maps; the
        ' rotation is left as it is.
        Dim selectedMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)
        If selectedMod Is Nothing Then
            Exit Sub
        End If
        lbxAvailMaps.Items.Clear()

        selectedMod.FindMaps()

        For Each mapObj As Map In selectedMod.maps
            lbxAvailMaps.Items.Add(mapObj)
        Next

    End Sub


    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub


    Private Sub MenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        MsgBox("BFStarter" & vbCrLf & "Starts and watches a dedicated server", MsgBoxStyle.Information, "About BFStarter")
    End Sub


    ''' <summary>
    ''' Brings the server's window to the front and types the command and Enter into it.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            ' SW_RESTORE; the result only tells whether the window was visible before.
            ShowWindow(serverProcess.MainWindowHandle, 9)
            ' SendKeys types into whichever window has focus, so nothing is sent when the server
            ' window can't be brought forward.
            If Not SetForegroundWindow(serverProcess.MainWindowHandle) Then
                MsgBox("Cannot bring the server window to the front", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Characters that SendKeys reads as keys of its own are put in braces.
            SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(tbxCommand.Text, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}")
            tbxEvents.AppendText(vbCrLf & DateTime.Now.ToLongTimeString & " Command sent: " & tbxCommand.Text)
        Catch ex As Exception
            MsgBox("Cannot send the command to the server: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    Private Sub btnMaplist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaplist.Click
        Dim maplistDlg As New OpenFileDialog()

        If ShowConFileDialog(maplistDlg, "mapList.con", "maplist") = DialogResult.OK Then
            Dim strFullPath As String
            strFullPath = maplistDlg.FileName

            ' The chosen file replaces the rotation and is remembered in mapListFilePath.
            If Not strFullPath Is Nothing Then
                GetMaplist(strFullPath)
                mapListFilePath = strFullPath
            End If
        End If
    End Sub


    Private Sub btnMaplistsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaplistsave.Click
        Dim maplistDlg As New SaveFileDialog()

        If ShowConFileDialog(maplistDlg, "mapList.con", "maplist") = DialogResult.OK Then
            ' Writes only the ticked rows, as saveMaplist does for the run file.
            saveMaplist(maplistDlg.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Shows an open or save dialog for a .con file, starting at fileName in the selected mod's
    ''' Settings folder. With no mod selected it shows nothing and returns Cancel.
    ''' </summary>
    Private Function ShowConFileDialog(ByVal conDlg As FileDialog, ByVal fileName As String, ByVal filterName As String) As DialogResult
        Dim currMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)
        If currMod Is Nothing Then
            Return DialogResult.Cancel
        End If
        ' Dialogs start in the selected mod's Settings folder under bf2Path.
        Dim confDirLoc As String = bf2Path & "\mods\" & currMod.ToString & "\Settings\"

        Try
            conDlg.FileName = confDirLoc & fileName
        Catch ex As Exception

        End Try

        conDlg.InitialDirectory = confDirLoc
        conDlg.Filter = filterName & " (*.con)|*.con|All files (*.*)|*.*"
        conDlg.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        conDlg.RestoreDirectory = True

        Return conDlg.ShowDialog()
    End Function


    Private Sub btnAddAllMaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAllMaps.Click
        ' Adds every available map, not just the highlighted ones, with the same skipping and
        ' ordering as for a selection.
        addMaps(lbxAvailMaps.Items)
    End Sub


    Private Sub btnRemoveMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveMap.Click
        If lvwSelectedMaps.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Only the first highlighted row is removed.
        lvwSelectedMaps.SelectedItems(0).Remove()
    End Sub


    Private Sub btnRemoveAllMaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAllMaps.Click
        lvwSelectedMaps.Items.Clear()
    End Sub


    Private Sub btnListUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListUp.Click
        MoveSelectedMap(-1)
    End Sub


    Private Sub btnListDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListDown.Click
        MoveSelectedMap(1)
    End Sub


    ''' <summary>
    ''' Moves the highlighted rotation row by offset places and keeps it highlighted. A move past
    ''' either end does nothing.
    ''' </summary>
    Private Sub MoveSelectedMap(ByVal offset As Integer)
        If lvwSelectedMaps.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim mapItem As ListViewItem = lvwSelectedMaps.SelectedItems(0)
        Dim newIndex As Integer = mapItem.Index + offset
        ' Example: the top row, index 0, with offset -1 gives -1, and the bottom row of three with
        ' offset 1 gives 3; both stop here.
        If newIndex < 0 Or newIndex >= lvwSelectedMaps.Items.Count Then
            Exit Sub
        End If

        ' After Remove the rows below shift up one, so inserting at newIndex moves the row exactly
        ' one place: index 1 with offset 1 lands at 2.
        lvwSelectedMaps.Items.Remove(mapItem)
        lvwSelectedMaps.Items.Insert(newIndex, mapItem)
        ' Re-selecting and focusing keep the moved row highlighted for the next click.
        mapItem.Selected = True
        lvwSelectedMaps.Focus()
    End Sub

#End Region

#Region " Maplist and settings files "

    ''' <summary>
    ''' Writes the ticked rows of the rotation, top to bottom, as the server's maplist file.
    ''' </summary>
    Public Sub saveMaplist(ByVal path As String)
        ' False overwrites any existing file.
        Dim sw As New StreamWriter(path, False)
        For Each mapItem As ListViewItem In lvwSelectedMaps.Items
            If mapItem.Checked Then
                ' Each line is name, mode, size, taken from Text, column 2 and column 1. A row
                ' mapA with size 32 and mode gpm_cq gives mapList.append mapA gpm_cq 32, the
                ' layout GetMaplist reads back.
                sw.WriteLine("mapList.append " & mapItem.Text & " " & mapItem.SubItems(2).Text & " " & mapItem.SubItems(1).Text)
            End If
        Next
        sw.Close()
    End Sub


    ''' <summary>
    ''' Replaces the rotation with the mapList.append lines of a maplist file, in file order. A map
    ''' the selected mod doesn't have gets a placeholder Map.
    ''' </summary>
    Public Sub GetMaplist(ByVal path As String)
        Dim currMod As bf2Mod = CType(lbxMods.SelectedItem, bf2Mod)
        Dim parts As String(), size As Integer

        lvwSelectedMaps.Items.Clear()
        For Each line As String In File.ReadAllLines(path)
            ' Runs of spaces and tabs count as one separator.
            parts = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' The size column must stay a whole number, so a line without one is skipped.
            If parts.Length < 4 OrElse parts(0).ToLower <> "maplist.append" OrElse Not Integer.TryParse(parts(3), size) Then
                Continue For
            End If

            Dim mapItem As New ListViewItem
            ' The placeholder is replaced by the mod's Map whose name matches without case; with
            ' several matches the last one wins.
            mapItem.Tag = New Map(parts(1))
            For Each mapObj As Map In currMod.maps
                If mapObj.name.ToLower = parts(1).ToLower Then mapItem.Tag = mapObj
            Next
            mapItem.Checked = True
            mapItem.Text = parts(1)
            ' The file's fourth token goes to column 1 and its third to column 2, the reverse of
            ' their file order. Example: mapList.append mapA gpm_cq 64 gives the row mapA, 64,
            ' gpm_cq.
            mapItem.SubItems.Add(size.ToString)
            mapItem.SubItems.Add(parts(2))
            lvwSelectedMaps.Items.Add(mapItem)
        Next
    End Sub


    ''' <summary>
    ''' The server's settings in file order: each sv. name followed by the control that holds it.
    ''' timeLimit is held by nrhour, nrmin and nrsec together.
    ''' </summary>
    Private Function ConfigSettings() As Object()
        ' Entries must stay paired name, control, with each name at an even index, since
        ' saveconfig and loadconfig step through by two. A new setting needs both entries, and its
        ' control's type decides how it is written and read.
        Return New Object() { _
            "serverName", tbxServername, "password", tbxPwd, "internet", cbxInternet, "serverIP", tbxIP, _
            "serverPort", tbxPort, "gameSpyPort", tbxGameSpy, "allowNATNegotiation", cbxNAT, "interfaceIP", tbxIIP, _
            "welcomeMessage", tbxWelcome, "punkBuster", cbxPunk, "maxPlayers", nrmaxnrplayers, _
            "numReservedSlots", nrreservedslots, "adminScript", tbxAdminscript, "sponsorText", tbxSponsortext, _
            "sponsorLogoURL", tbxsponsorlogo, "communityLogoURL", tbxcommunitylogo, "radioSpamInterval", nrspaminterval, _
            "radioMaxSpamFlagCount", nrmaxspamflagcount, "radioBlockedDurationTime", nrblockedtime, _
            "numPlayersNeededToStart", nrplayersneeded, "notEnoughPlayersRestartDelay", nrenoughplayersdelay, _
            "startDelay", nrstartdelay, "endDelay", nrenddelay, "spawnTime", nrspawn, "manDownTime", nrmandown, _
            "endOfRoundDelay", nrendrounddelay, "ticketRatio", nrTicketratio, "roundsPerMap", nrrndspermap, _
            "timeBeforeRestartMap", nrtimemaprestart, "teamRatioPercent", nrteamratio, "timeLimit", nrhour, _
            "scoreLimit", nrscorelimit, "soldierFriendlyFire", nrsoldierff, "vehicleFriendlyFire", nrvehicleff, _
            "soldierSplashFriendlyFire", nrsoldiersplashff, "vehicleSplashFriendlyFire", nrvehiclesplashff, _
            "friendlyFireWithMines", cbxFFMines, "autoBalanceTeam", cbxautobalance, "tkPunishEnabled", cbxpunish, _
            "tkNumPunishToKick", nrpunishtokick, "tkPunishByDefault", cbxdefaultpunish, "votingEnabled", cbxvoting, _
            "voteTime", nrvotetime, "minPlayersForVoting", nrplayersneededvote, "teamVoteOnly", cbxTeamVote, _
            "hitIndicator", cbxIndicator, "allowFreeCam", cbxFreecam, "allowExternalViews", cbxExternal, _
            "allowNoseCam", cbxNoseCam, "useGlobalRank", cbxRank, "useGlobalUnlocks", cbxUnlock, _
            "voipEnabled", cbxVOIPenable, "voipQuality", nrVOIPquality, "voipSharedPassword", tbxVOIPSharedPwd, _
            "voipServerRemote", cbxVOIPremote, "voipServerRemoteIP", tbxVOIPRemoteIP, "voipServerPort", tbxVOIPServerPort, _
            "voipBFClientPort", tbxVOIPBFClientPort, "voipBFServerPort", tbxVOIPBFServerPort, "autoRecord", cbxAutorecord, _
            "demoQuality", nrDemoQuality, "demoIndexURL", tbxIndexURL, "demoDownloadURL", tbxDownloadURL, _
            "autoDemoHook", tbxdemohook, "coopBotRatio", nrbotratio, "coopBotCount", nrbotcount, _
            "coopBotDifficulty", nrbotdifficulty}
    End Function


    ''' <summary>
    ''' Writes every setting as the server's settings file: text in quotes, a port as typed, a
    ''' check box as 1 or 0, a number bare and the time limit in seconds.
    ''' </summary>
    Public Sub saveconfig(ByVal path As String)
        Dim settings As Object() = ConfigSettings()
        Dim sw As New StreamWriter(path, False)
        Dim name As String, value As String, i As Integer

        For i = 0 To settings.Length - 1 Step 2
            name = settings(i)
            ' timeLimit is tested first because nrhour is a NumericUpDown too. Example: 1 hour, 30
            ' minutes and 0 seconds give 5400.
            If name = "timeLimit" Then
                value = (nrhour.Value * 3600 + nrmin.Value * 60 + nrsec.Value).ToString
            ElseIf TypeOf settings(i + 1) Is CheckBox Then
                value = IIf(settings(i + 1).Checked, "1", "0")
            ElseIf TypeOf settings(i + 1) Is NumericUpDown Then
                value = settings(i + 1).Value.ToString
            ElseIf name.EndsWith("Port") Then
                value = settings(i + 1).Text
            Else
                value = ControlChars.Quote & settings(i + 1).Text & ControlChars.Quote
            End If
            ' Each line has the form sv.name value, for example sv.maxPlayers followed by that
            ' control's number.
            sw.WriteLine("sv." & name & " " & value)
        Next
        sw.Close()
    End Sub


    ''' <summary>
    ''' Reads a settings file as saveconfig writes it back into the controls. Names are matched
    ''' without case; lines with other names, and values that don't convert, leave the controls as
    ''' they were.
    ''' </summary>
    Public Sub loadconfig(ByVal path As String)
        Dim settings As Object() = ConfigSettings()
        Dim name As String, value As String, i As Integer, space As Integer, n As Decimal

        For Each line As String In File.ReadAllLines(path)
            line = line.Trim()
            ' Only the first space splits, so a quoted value containing spaces stays whole.
            space = line.IndexOf(" ")
            If space < 0 Then
                Continue For
            End If
            name = line.Substring(0, space)
            ' Surrounding spaces and quote characters are stripped, so a quoted server name comes
            ' back without its quotes.
            value = line.Substring(space + 1).Trim().Trim(ControlChars.Quote)

            For i = 0 To settings.Length - 1 Step 2
                ' The True argument makes the match ignore case, and the scan continues through
                ' the whole table.
                If String.Compare(name, "sv." & settings(i), True) <> 0 Then
                    Continue For
                End If
                ' TextBox is tested before any parsing, so bare ports and quoted text both come
                ' back as plain text.
                If TypeOf settings(i + 1) Is TextBox Then
                    settings(i + 1).Text = value
                ElseIf Decimal.TryParse(value, n) Then
                    If settings(i) = "timeLimit" Then
                        ' Example: 3725 seconds gives 1 hour, Floor(62.08) Mod 60 = 2 minutes and
                        ' 3725 Mod 60 = 5 seconds, which saveconfig turns back into 3725.
                        SetNumber(nrhour, Math.Floor(n / 3600))
                        SetNumber(nrmin, Math.Floor(n / 60) Mod 60)
                        SetNumber(nrsec, n Mod 60)
                    ElseIf TypeOf settings(i + 1) Is CheckBox Then
                        settings(i + 1).Checked = (n <> 0)
                    Else
                        ' Any other control is taken as a NumericUpDown and clamped by SetNumber.
                        SetNumber(settings(i + 1), n)
                    End If
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Assigns n to a NumericUpDown, brought into its Minimum..Maximum range first.
    ''' </summary>
    Private Sub SetNumber(ByVal nr As NumericUpDown, ByVal n As Decimal)
        ' Assigning a Value outside Minimum..Maximum would throw. Example: with Minimum 0 and
        ' Maximum 64, 100 becomes 64 and -5 becomes 0.
        nr.Value = Math.Min(Math.Max(n, nr.Minimum), nr.Maximum)
    End Sub


    ''' <summary>
    ''' Makes path the current settings file, the one that Save File writes.
    ''' </summary>
    Private Sub SetConfigFile(ByVal path As String)
        ' configFilePath is what btnSaveconfig_Click writes, and this is where the Save File
        ' button is enabled.
        configFilePath = path
        lblSettingsFilePath.Text = path
        btnSaveconfig.Enabled = True
    End Sub


    ''' <summary>
    ''' The selected mod's Settings\ServerSettings.con becomes the current settings file, and is
    ''' read where it exists.
    ''' </summary>
    Private Sub UseModSettingsFile()
        If lbxMods.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim modSettingsDir As String = bf2Path & "\mods\" & lbxMods.SelectedItem.ToString & "\Settings\"
        ' Made as fixFiles makes it, so that Save File can write there.
        Directory.CreateDirectory(modSettingsDir)
        ' A missing file leaves the controls as they are but still becomes the target of Save
        ' File.
        If File.Exists(modSettingsDir & "ServerSettings.con") Then
            loadconfig(modSettingsDir & "ServerSettings.con")
        End If
        SetConfigFile(modSettingsDir & "ServerSettings.con")
    End Sub


    Private Sub cbxUseModSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxUseModSettings.CheckedChanged
        ' Unticking does nothing, and the current settings file stays in use.
        If cbxUseModSettings.Checked Then
            UseModSettingsFile()
        End If
    End Sub


    Private Sub btnLoadconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadconfig.Click
        Dim configDlg As New OpenFileDialog()

        If ShowConFileDialog(configDlg, "ServerSettings.con", "settings") = DialogResult.OK Then
            loadconfig(configDlg.FileName)
            ' The loaded file also becomes the one Save File overwrites.
            SetConfigFile(configDlg.FileName)
        End If
    End Sub


    Private Sub btnSaveconfigas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveconfigas.Click
        Dim configDlg As New SaveFileDialog()

        If ShowConFileDialog(configDlg, "ServerSettings.con", "settings") = DialogResult.OK Then
            saveconfig(configDlg.FileName)
            ' After Save As, later Save File clicks write to the same file.
            SetConfigFile(configDlg.FileName)
        End If
    End Sub


    Private Sub btnSaveconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveconfig.Click
        ' Writes the current controls to the file last chosen through SetConfigFile.
        saveconfig(configFilePath)
    End Sub

#End Region

End Class

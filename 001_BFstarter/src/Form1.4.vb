Option Strict Off
Option Explicit On 

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.tabServer = New System.Windows.Forms.TabPage
        Me.tbSettingspath = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.tbxCommand = New System.Windows.Forms.TextBox
        Me.cbxRestart = New System.Windows.Forms.CheckBox
        Me.lblOutput = New System.Windows.Forms.Label
        Me.tbxEvents = New System.Windows.Forms.TextBox
        Me.btnStart = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.tbxMaplistpath = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.tabSettings = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tabSetManage = New System.Windows.Forms.TabPage
        Me.cbxUseModSettings = New System.Windows.Forms.CheckBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.btnChooseExe = New System.Windows.Forms.Button
        Me.tbxBF2ExecutablePath = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbxMods = New System.Windows.Forms.ListBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSettingsFilePath = New System.Windows.Forms.Label
        Me.btnSaveconfig = New System.Windows.Forms.Button
        Me.btnLoadconfig = New System.Windows.Forms.Button
        Me.btnSaveconfigas = New System.Windows.Forms.Button
        Me.tabSetMisc = New System.Windows.Forms.TabPage
        Me.nrmaxnrplayers = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbxPunk = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.nrspaminterval = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.nrmaxspamflagcount = New System.Windows.Forms.NumericUpDown
        Me.nrblockedtime = New System.Windows.Forms.NumericUpDown
        Me.tbxsponsorlogo = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.tbxSponsortext = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbxWelcome = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbxAdminscript = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.tbxcommunitylogo = New System.Windows.Forms.TextBox
        Me.nrreservedslots = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.tabSetConnection = New System.Windows.Forms.TabPage
        Me.tbxGameSpy = New System.Windows.Forms.TextBox
        Me.cbxInternet = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxPwd = New System.Windows.Forms.TextBox
        Me.tbxIP = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxServername = New System.Windows.Forms.TextBox
        Me.cbxNAT = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxIIP = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbxPort = New System.Windows.Forms.TextBox
        Me.tabVoting = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbxvoting = New System.Windows.Forms.CheckBox
        Me.nrvotetime = New System.Windows.Forms.NumericUpDown
        Me.nrplayersneededvote = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.cbxTeamVote = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cbxdefaultpunish = New System.Windows.Forms.CheckBox
        Me.cbxpunish = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.nrpunishtokick = New System.Windows.Forms.NumericUpDown
        Me.tabFF = New System.Windows.Forms.TabPage
        Me.cbxFFMines = New System.Windows.Forms.CheckBox
        Me.cbxautobalance = New System.Windows.Forms.CheckBox
        Me.nrmin = New System.Windows.Forms.NumericUpDown
        Me.nrsec = New System.Windows.Forms.NumericUpDown
        Me.nrhour = New System.Windows.Forms.NumericUpDown
        Me.nrscorelimit = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.nrsoldierff = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.nrvehicleff = New System.Windows.Forms.NumericUpDown
        Me.Label44 = New System.Windows.Forms.Label
        Me.nrsoldiersplashff = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.nrvehiclesplashff = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.tabSetGP = New System.Windows.Forms.TabPage
        Me.Label39 = New System.Windows.Forms.Label
        Me.nrteamratio = New System.Windows.Forms.NumericUpDown
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.nrplayersneeded = New System.Windows.Forms.NumericUpDown
        Me.nrenoughplayersdelay = New System.Windows.Forms.NumericUpDown
        Me.nrstartdelay = New System.Windows.Forms.NumericUpDown
        Me.nrenddelay = New System.Windows.Forms.NumericUpDown
        Me.nrendrounddelay = New System.Windows.Forms.NumericUpDown
        Me.nrspawn = New System.Windows.Forms.NumericUpDown
        Me.nrmandown = New System.Windows.Forms.NumericUpDown
        Me.nrtimemaprestart = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.nrTicketratio = New System.Windows.Forms.NumericUpDown
        Me.nrrndspermap = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.tabClient = New System.Windows.Forms.TabPage
        Me.cbxIndicator = New System.Windows.Forms.CheckBox
        Me.cbxFreecam = New System.Windows.Forms.CheckBox
        Me.cbxExternal = New System.Windows.Forms.CheckBox
        Me.cbxNoseCam = New System.Windows.Forms.CheckBox
        Me.tabRanking = New System.Windows.Forms.TabPage
        Me.cbxUnlock = New System.Windows.Forms.CheckBox
        Me.cbxRanked = New System.Windows.Forms.CheckBox
        Me.cbxRank = New System.Windows.Forms.CheckBox
        Me.tabVoip = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nrVOIPquality = New System.Windows.Forms.NumericUpDown
        Me.cbxVOIPenable = New System.Windows.Forms.CheckBox
        Me.tbxVOIPSharedPwd = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxVOIPremote = New System.Windows.Forms.CheckBox
        Me.tbxVOIPRemoteIP = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tbxVOIPBFClientPort = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxVOIPBFServerPort = New System.Windows.Forms.TextBox
        Me.tbxVOIPServerPort = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tabDemo = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.nrDemoQuality = New System.Windows.Forms.NumericUpDown
        Me.tbxIndexURL = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbxAutorecord = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbxDownloadURL = New System.Windows.Forms.TextBox
        Me.tbxdemohook = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tabCOOP = New System.Windows.Forms.TabPage
        Me.Label54 = New System.Windows.Forms.Label
        Me.nrbotdifficulty = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.nrbotratio = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.nrbotcount = New System.Windows.Forms.NumericUpDown
        Me.tabMaplist = New System.Windows.Forms.TabPage
        Me.btnListUp = New System.Windows.Forms.Button
        Me.cbxOverride = New System.Windows.Forms.CheckBox
        Me.cbxAvailMaps = New System.Windows.Forms.CheckBox
        Me.btnMaplist = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.cmbxGamePlayModes = New System.Windows.Forms.ComboBox
        Me.rbtnMapSize32 = New System.Windows.Forms.RadioButton
        Me.rbtnMapSize64 = New System.Windows.Forms.RadioButton
        Me.rbtnMapSize128 = New System.Windows.Forms.RadioButton
        Me.rbtnMapSize16 = New System.Windows.Forms.RadioButton
        Me.lvwSelectedMaps = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.btnAddAllMaps = New System.Windows.Forms.Button
        Me.lbxAvailMaps = New System.Windows.Forms.ListBox
        Me.btnAddMap = New System.Windows.Forms.Button
        Me.btnRemoveMap = New System.Windows.Forms.Button
        Me.btnRemoveAllMaps = New System.Windows.Forms.Button
        Me.btnMaplistsave = New System.Windows.Forms.Button
        Me.cbxSelMaps = New System.Windows.Forms.CheckBox
        Me.btnListDown = New System.Windows.Forms.Button
        Me.statusBar = New System.Windows.Forms.StatusBar
        Me.statusPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.statusPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.statusPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.statusPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.mainMenu = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.timer = New System.Timers.Timer
        Me.maincontextMenu = New System.Windows.Forms.ContextMenu
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.tmrMsgBox = New System.Timers.Timer
        Me.TabControl.SuspendLayout()
        Me.tabServer.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tabSetManage.SuspendLayout()
        Me.tabSetMisc.SuspendLayout()
        CType(Me.nrmaxnrplayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nrspaminterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrmaxspamflagcount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrblockedtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrreservedslots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSetConnection.SuspendLayout()
        Me.tabVoting.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nrvotetime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrplayersneededvote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nrpunishtokick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFF.SuspendLayout()
        CType(Me.nrmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrsec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrhour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrscorelimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrsoldierff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrvehicleff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrsoldiersplashff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrvehiclesplashff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSetGP.SuspendLayout()
        CType(Me.nrteamratio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrplayersneeded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrenoughplayersdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrstartdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrenddelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrendrounddelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrspawn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrmandown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrtimemaprestart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrTicketratio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrrndspermap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabClient.SuspendLayout()
        Me.tabRanking.SuspendLayout()
        Me.tabVoip.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nrVOIPquality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabDemo.SuspendLayout()
        CType(Me.nrDemoQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCOOP.SuspendLayout()
        CType(Me.nrbotdifficulty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrbotratio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrbotcount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMaplist.SuspendLayout()
        CType(Me.statusPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statusPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statusPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statusPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmrMsgBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tabServer)
        Me.TabControl.Controls.Add(Me.tabSettings)
        Me.TabControl.Controls.Add(Me.tabMaplist)
        Me.TabControl.Location = New System.Drawing.Point(16, 184)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(464, 440)
        Me.TabControl.TabIndex = 1
        '
        'tabServer
        '
        Me.tabServer.Controls.Add(Me.tbSettingspath)
        Me.tabServer.Controls.Add(Me.Label50)
        Me.tabServer.Controls.Add(Me.btnSend)
        Me.tabServer.Controls.Add(Me.tbxCommand)
        Me.tabServer.Controls.Add(Me.cbxRestart)
        Me.tabServer.Controls.Add(Me.lblOutput)
        Me.tabServer.Controls.Add(Me.tbxEvents)
        Me.tabServer.Controls.Add(Me.btnStart)
        Me.tabServer.Controls.Add(Me.Label51)
        Me.tabServer.Controls.Add(Me.tbxMaplistpath)
        Me.tabServer.Controls.Add(Me.Label53)
        Me.tabServer.Location = New System.Drawing.Point(4, 22)
        Me.tabServer.Name = "tabServer"
        Me.tabServer.Size = New System.Drawing.Size(456, 414)
        Me.tabServer.TabIndex = 2
        Me.tabServer.Text = "Server"
        '
        'tbSettingspath
        '
        Me.tbSettingspath.Enabled = False
        Me.tbSettingspath.Location = New System.Drawing.Point(32, 312)
        Me.tbSettingspath.Name = "tbSettingspath"
        Me.tbSettingspath.TabIndex = 5
        Me.tbSettingspath.Text = "Internal"
        Me.tbSettingspath.Visible = False
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 296)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 16)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Current settingsfile:"
        Me.Label50.Visible = False
        '
        'btnSend
        '
        Me.btnSend.Enabled = False
        Me.btnSend.Location = New System.Drawing.Point(232, 256)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(96, 23)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "Send command"
        '
        'tbxCommand
        '
        Me.tbxCommand.Location = New System.Drawing.Point(32, 256)
        Me.tbxCommand.Name = "tbxCommand"
        Me.tbxCommand.Size = New System.Drawing.Size(192, 20)
        Me.tbxCommand.TabIndex = 3
        Me.tbxCommand.Text = ""
        '
        'cbxRestart
        '
        Me.cbxRestart.Location = New System.Drawing.Point(248, 32)
        Me.cbxRestart.Name = "cbxRestart"
        Me.cbxRestart.Size = New System.Drawing.Size(192, 16)
        Me.cbxRestart.TabIndex = 1
        Me.cbxRestart.Text = "Restart on unexpected shutdown"
        '
        'lblOutput
        '
        Me.lblOutput.Location = New System.Drawing.Point(8, 80)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(80, 16)
        Me.lblOutput.TabIndex = 2
        Me.lblOutput.Text = "Server events:"
        '
        'tbxEvents
        '
        Me.tbxEvents.Location = New System.Drawing.Point(16, 96)
        Me.tbxEvents.Multiline = True
        Me.tbxEvents.Name = "tbxEvents"
        Me.tbxEvents.ReadOnly = True
        Me.tbxEvents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxEvents.Size = New System.Drawing.Size(424, 104)
        Me.tbxEvents.TabIndex = 2
        Me.tbxEvents.Text = ""
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(8, 32)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start server"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(16, 352)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(88, 16)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Current maplist:"
        Me.Label51.Visible = False
        '
        'tbxMaplistpath
        '
        Me.tbxMaplistpath.Enabled = False
        Me.tbxMaplistpath.Location = New System.Drawing.Point(32, 368)
        Me.tbxMaplistpath.Name = "tbxMaplistpath"
        Me.tbxMaplistpath.TabIndex = 6
        Me.tbxMaplistpath.Text = "Internal"
        Me.tbxMaplistpath.Visible = False
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(16, 240)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(104, 16)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "Command to send:"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.TabControl2)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(456, 414)
        Me.tabSettings.TabIndex = 0
        Me.tabSettings.Text = "Settings"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tabSetGP)
        Me.TabControl2.Controls.Add(Me.tabFF)
        Me.TabControl2.Controls.Add(Me.tabSetManage)
        Me.TabControl2.Controls.Add(Me.tabSetMisc)
        Me.TabControl2.Controls.Add(Me.tabSetConnection)
        Me.TabControl2.Controls.Add(Me.tabVoting)
        Me.TabControl2.Controls.Add(Me.tabClient)
        Me.TabControl2.Controls.Add(Me.tabRanking)
        Me.TabControl2.Controls.Add(Me.tabVoip)
        Me.TabControl2.Controls.Add(Me.tabDemo)
        Me.TabControl2.Controls.Add(Me.tabCOOP)
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(456, 414)
        Me.TabControl2.TabIndex = 0
        '
        'tabSetManage
        '
        Me.tabSetManage.Controls.Add(Me.cbxUseModSettings)
        Me.tabSetManage.Controls.Add(Me.Label52)
        Me.tabSetManage.Controls.Add(Me.btnChooseExe)
        Me.tabSetManage.Controls.Add(Me.tbxBF2ExecutablePath)
        Me.tabSetManage.Controls.Add(Me.Label12)
        Me.tabSetManage.Controls.Add(Me.lbxMods)
        Me.tabSetManage.Controls.Add(Me.Label11)
        Me.tabSetManage.Controls.Add(Me.lblSettingsFilePath)
        Me.tabSetManage.Controls.Add(Me.btnSaveconfig)
        Me.tabSetManage.Controls.Add(Me.btnLoadconfig)
        Me.tabSetManage.Controls.Add(Me.btnSaveconfigas)
        Me.tabSetManage.Location = New System.Drawing.Point(4, 22)
        Me.tabSetManage.Name = "tabSetManage"
        Me.tabSetManage.Size = New System.Drawing.Size(448, 388)
        Me.tabSetManage.TabIndex = 3
        Me.tabSetManage.Text = "Server Config"
        '
        'cbxUseModSettings
        '
        Me.cbxUseModSettings.Location = New System.Drawing.Point(248, 208)
        Me.cbxUseModSettings.Name = "cbxUseModSettings"
        Me.cbxUseModSettings.Size = New System.Drawing.Size(192, 16)
        Me.cbxUseModSettings.TabIndex = 4
        Me.cbxUseModSettings.Text = "Use Selected Mod's Settings File"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(16, 216)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(104, 16)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "Server Settings File"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChooseExe
        '
        Me.btnChooseExe.Location = New System.Drawing.Point(408, 48)
        Me.btnChooseExe.Name = "btnChooseExe"
        Me.btnChooseExe.Size = New System.Drawing.Size(24, 24)
        Me.btnChooseExe.TabIndex = 1
        Me.btnChooseExe.Text = "..."
        '
        'tbxBF2ExecutablePath
        '
        Me.tbxBF2ExecutablePath.Location = New System.Drawing.Point(32, 48)
        Me.tbxBF2ExecutablePath.Name = "tbxBF2ExecutablePath"
        Me.tbxBF2ExecutablePath.ReadOnly = True
        Me.tbxBF2ExecutablePath.Size = New System.Drawing.Size(368, 20)
        Me.tbxBF2ExecutablePath.TabIndex = 0
        Me.tbxBF2ExecutablePath.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Executable / Directory"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbxMods
        '
        Me.lbxMods.Location = New System.Drawing.Point(32, 104)
        Me.lbxMods.Name = "lbxMods"
        Me.lbxMods.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbxMods.ScrollAlwaysVisible = True
        Me.lbxMods.Size = New System.Drawing.Size(88, 95)
        Me.lbxMods.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Available Mods"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSettingsFilePath
        '
        Me.lblSettingsFilePath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSettingsFilePath.Location = New System.Drawing.Point(32, 232)
        Me.lblSettingsFilePath.Name = "lblSettingsFilePath"
        Me.lblSettingsFilePath.Size = New System.Drawing.Size(392, 23)
        Me.lblSettingsFilePath.TabIndex = 2
        Me.lblSettingsFilePath.Text = "---"
        Me.lblSettingsFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSaveconfig
        '
        Me.btnSaveconfig.Enabled = False
        Me.btnSaveconfig.Location = New System.Drawing.Point(176, 272)
        Me.btnSaveconfig.Name = "btnSaveconfig"
        Me.btnSaveconfig.Size = New System.Drawing.Size(96, 23)
        Me.btnSaveconfig.TabIndex = 6
        Me.btnSaveconfig.Text = "Save File"
        '
        'btnLoadconfig
        '
        Me.btnLoadconfig.Location = New System.Drawing.Point(32, 272)
        Me.btnLoadconfig.Name = "btnLoadconfig"
        Me.btnLoadconfig.Size = New System.Drawing.Size(96, 23)
        Me.btnLoadconfig.TabIndex = 5
        Me.btnLoadconfig.Text = "Load file..."
        '
        'btnSaveconfigas
        '
        Me.btnSaveconfigas.Location = New System.Drawing.Point(312, 272)
        Me.btnSaveconfigas.Name = "btnSaveconfigas"
        Me.btnSaveconfigas.Size = New System.Drawing.Size(96, 23)
        Me.btnSaveconfigas.TabIndex = 7
        Me.btnSaveconfigas.Text = "Save File As..."
        '
        'tabSetMisc
        '
        Me.tabSetMisc.Controls.Add(Me.nrmaxnrplayers)
        Me.tabSetMisc.Controls.Add(Me.Label16)
        Me.tabSetMisc.Controls.Add(Me.cbxPunk)
        Me.tabSetMisc.Controls.Add(Me.GroupBox3)
        Me.tabSetMisc.Controls.Add(Me.tbxsponsorlogo)
        Me.tabSetMisc.Controls.Add(Me.Label30)
        Me.tabSetMisc.Controls.Add(Me.tbxSponsortext)
        Me.tabSetMisc.Controls.Add(Me.Label29)
        Me.tabSetMisc.Controls.Add(Me.Label13)
        Me.tabSetMisc.Controls.Add(Me.tbxWelcome)
        Me.tabSetMisc.Controls.Add(Me.Label28)
        Me.tabSetMisc.Controls.Add(Me.tbxAdminscript)
        Me.tabSetMisc.Controls.Add(Me.Label31)
        Me.tabSetMisc.Controls.Add(Me.tbxcommunitylogo)
        Me.tabSetMisc.Controls.Add(Me.nrreservedslots)
        Me.tabSetMisc.Controls.Add(Me.Label57)
        Me.tabSetMisc.Location = New System.Drawing.Point(4, 40)
        Me.tabSetMisc.Name = "tabSetMisc"
        Me.tabSetMisc.Size = New System.Drawing.Size(448, 370)
        Me.tabSetMisc.TabIndex = 2
        Me.tabSetMisc.Text = "Misc"
        '
        'nrmaxnrplayers
        '
        Me.nrmaxnrplayers.Location = New System.Drawing.Point(328, 80)
        Me.nrmaxnrplayers.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nrmaxnrplayers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrmaxnrplayers.Name = "nrmaxnrplayers"
        Me.nrmaxnrplayers.Size = New System.Drawing.Size(56, 20)
        Me.nrmaxnrplayers.TabIndex = 7
        Me.nrmaxnrplayers.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(312, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 16)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Maximum # of players:"
        '
        'cbxPunk
        '
        Me.cbxPunk.Location = New System.Drawing.Point(312, 32)
        Me.cbxPunk.Name = "cbxPunk"
        Me.cbxPunk.Size = New System.Drawing.Size(112, 16)
        Me.cbxPunk.TabIndex = 6
        Me.cbxPunk.Text = "Use PunkBuster"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nrspaminterval)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.nrmaxspamflagcount)
        Me.GroupBox3.Controls.Add(Me.nrblockedtime)
        Me.GroupBox3.Location = New System.Drawing.Point(192, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 128)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Radiospam"
        '
        'nrspaminterval
        '
        Me.nrspaminterval.Location = New System.Drawing.Point(32, 40)
        Me.nrspaminterval.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrspaminterval.Name = "nrspaminterval"
        Me.nrspaminterval.Size = New System.Drawing.Size(56, 20)
        Me.nrspaminterval.TabIndex = 0
        Me.nrspaminterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(16, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Spaminterval:"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(120, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 16)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Max Spam Flagcount:"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 80)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 16)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "Blocked Durationtime:"
        '
        'nrmaxspamflagcount
        '
        Me.nrmaxspamflagcount.Location = New System.Drawing.Point(136, 40)
        Me.nrmaxspamflagcount.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrmaxspamflagcount.Name = "nrmaxspamflagcount"
        Me.nrmaxspamflagcount.Size = New System.Drawing.Size(56, 20)
        Me.nrmaxspamflagcount.TabIndex = 2
        Me.nrmaxspamflagcount.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'nrblockedtime
        '
        Me.nrblockedtime.Location = New System.Drawing.Point(32, 96)
        Me.nrblockedtime.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrblockedtime.Name = "nrblockedtime"
        Me.nrblockedtime.Size = New System.Drawing.Size(56, 20)
        Me.nrblockedtime.TabIndex = 1
        Me.nrblockedtime.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'tbxsponsorlogo
        '
        Me.tbxsponsorlogo.Location = New System.Drawing.Point(32, 272)
        Me.tbxsponsorlogo.Name = "tbxsponsorlogo"
        Me.tbxsponsorlogo.TabIndex = 3
        Me.tbxsponsorlogo.Text = "http://"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 256)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Sponsorlogo URL:"
        '
        'tbxSponsortext
        '
        Me.tbxSponsortext.Location = New System.Drawing.Point(32, 176)
        Me.tbxSponsortext.Multiline = True
        Me.tbxSponsortext.Name = "tbxSponsortext"
        Me.tbxSponsortext.Size = New System.Drawing.Size(256, 40)
        Me.tbxSponsortext.TabIndex = 2
        Me.tbxSponsortext.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(16, 160)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Sponsortext:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Welcome message:"
        '
        'tbxWelcome
        '
        Me.tbxWelcome.Location = New System.Drawing.Point(32, 80)
        Me.tbxWelcome.Multiline = True
        Me.tbxWelcome.Name = "tbxWelcome"
        Me.tbxWelcome.Size = New System.Drawing.Size(256, 64)
        Me.tbxWelcome.TabIndex = 1
        Me.tbxWelcome.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Adminscript:"
        '
        'tbxAdminscript
        '
        Me.tbxAdminscript.Location = New System.Drawing.Point(32, 32)
        Me.tbxAdminscript.Name = "tbxAdminscript"
        Me.tbxAdminscript.TabIndex = 0
        Me.tbxAdminscript.Text = "default"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(16, 312)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 16)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Communitylogo URL:"
        '
        'tbxcommunitylogo
        '
        Me.tbxcommunitylogo.Location = New System.Drawing.Point(32, 328)
        Me.tbxcommunitylogo.Name = "tbxcommunitylogo"
        Me.tbxcommunitylogo.TabIndex = 4
        Me.tbxcommunitylogo.Text = "http://"
        '
        'nrreservedslots
        '
        Me.nrreservedslots.Location = New System.Drawing.Point(328, 136)
        Me.nrreservedslots.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nrreservedslots.Name = "nrreservedslots"
        Me.nrreservedslots.Size = New System.Drawing.Size(56, 20)
        Me.nrreservedslots.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(312, 120)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(88, 16)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "Reserved slots:"
        '
        'tabSetConnection
        '
        Me.tabSetConnection.Controls.Add(Me.tbxGameSpy)
        Me.tabSetConnection.Controls.Add(Me.cbxInternet)
        Me.tabSetConnection.Controls.Add(Me.Label23)
        Me.tabSetConnection.Controls.Add(Me.Label2)
        Me.tabSetConnection.Controls.Add(Me.Label4)
        Me.tabSetConnection.Controls.Add(Me.tbxPwd)
        Me.tabSetConnection.Controls.Add(Me.tbxIP)
        Me.tabSetConnection.Controls.Add(Me.Label1)
        Me.tabSetConnection.Controls.Add(Me.tbxServername)
        Me.tabSetConnection.Controls.Add(Me.cbxNAT)
        Me.tabSetConnection.Controls.Add(Me.Label3)
        Me.tabSetConnection.Controls.Add(Me.tbxIIP)
        Me.tabSetConnection.Controls.Add(Me.Label22)
        Me.tabSetConnection.Controls.Add(Me.tbxPort)
        Me.tabSetConnection.Location = New System.Drawing.Point(4, 40)
        Me.tabSetConnection.Name = "tabSetConnection"
        Me.tabSetConnection.Size = New System.Drawing.Size(448, 370)
        Me.tabSetConnection.TabIndex = 0
        Me.tabSetConnection.Text = "Connection"
        '
        'tbxGameSpy
        '
        Me.tbxGameSpy.Location = New System.Drawing.Point(264, 144)
        Me.tbxGameSpy.Name = "tbxGameSpy"
        Me.tbxGameSpy.TabIndex = 7
        Me.tbxGameSpy.Text = "29900"
        '
        'cbxInternet
        '
        Me.cbxInternet.Location = New System.Drawing.Point(16, 32)
        Me.cbxInternet.Name = "cbxInternet"
        Me.cbxInternet.Size = New System.Drawing.Size(72, 16)
        Me.cbxInternet.TabIndex = 0
        Me.cbxInternet.Text = "Internet"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(240, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "GameSpyPort:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Port:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Servername:"
        '
        'tbxPwd
        '
        Me.tbxPwd.Location = New System.Drawing.Point(40, 256)
        Me.tbxPwd.Name = "tbxPwd"
        Me.tbxPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPwd.TabIndex = 4
        Me.tbxPwd.Text = ""
        '
        'tbxIP
        '
        Me.tbxIP.Location = New System.Drawing.Point(40, 144)
        Me.tbxIP.Name = "tbxIP"
        Me.tbxIP.TabIndex = 2
        Me.tbxIP.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Ip:"
        '
        'tbxServername
        '
        Me.tbxServername.Location = New System.Drawing.Point(40, 88)
        Me.tbxServername.Name = "tbxServername"
        Me.tbxServername.TabIndex = 1
        Me.tbxServername.Text = "Default BF Server"
        '
        'cbxNAT
        '
        Me.cbxNAT.Location = New System.Drawing.Point(240, 32)
        Me.cbxNAT.Name = "cbxNAT"
        Me.cbxNAT.Size = New System.Drawing.Size(136, 16)
        Me.cbxNAT.TabIndex = 5
        Me.cbxNAT.Text = "Allow NAT Negotiation"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Password:"
        '
        'tbxIIP
        '
        Me.tbxIIP.Location = New System.Drawing.Point(264, 88)
        Me.tbxIIP.Name = "tbxIIP"
        Me.tbxIIP.TabIndex = 6
        Me.tbxIIP.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(240, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Interface Ip:"
        '
        'tbxPort
        '
        Me.tbxPort.Location = New System.Drawing.Point(40, 200)
        Me.tbxPort.Name = "tbxPort"
        Me.tbxPort.TabIndex = 3
        Me.tbxPort.Text = "16567"
        '
        'tabVoting
        '
        Me.tabVoting.Controls.Add(Me.GroupBox5)
        Me.tabVoting.Controls.Add(Me.GroupBox4)
        Me.tabVoting.Location = New System.Drawing.Point(4, 40)
        Me.tabVoting.Name = "tabVoting"
        Me.tabVoting.Size = New System.Drawing.Size(448, 370)
        Me.tabVoting.TabIndex = 8
        Me.tabVoting.Text = "Voting"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbxvoting)
        Me.GroupBox5.Controls.Add(Me.nrvotetime)
        Me.GroupBox5.Controls.Add(Me.nrplayersneededvote)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.cbxTeamVote)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 216)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Voting"
        '
        'cbxvoting
        '
        Me.cbxvoting.Location = New System.Drawing.Point(16, 24)
        Me.cbxvoting.Name = "cbxvoting"
        Me.cbxvoting.Size = New System.Drawing.Size(104, 16)
        Me.cbxvoting.TabIndex = 0
        Me.cbxvoting.Text = "Voting enabled"
        '
        'nrvotetime
        '
        Me.nrvotetime.Location = New System.Drawing.Point(24, 104)
        Me.nrvotetime.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrvotetime.Name = "nrvotetime"
        Me.nrvotetime.Size = New System.Drawing.Size(40, 20)
        Me.nrvotetime.TabIndex = 2
        Me.nrvotetime.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'nrplayersneededvote
        '
        Me.nrplayersneededvote.Location = New System.Drawing.Point(24, 176)
        Me.nrplayersneededvote.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nrplayersneededvote.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrplayersneededvote.Name = "nrplayersneededvote"
        Me.nrplayersneededvote.Size = New System.Drawing.Size(40, 20)
        Me.nrplayersneededvote.TabIndex = 3
        Me.nrplayersneededvote.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 16)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "Votetime:"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 144)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(176, 32)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Minimum nr of players needed for voting:"
        '
        'cbxTeamVote
        '
        Me.cbxTeamVote.Location = New System.Drawing.Point(16, 56)
        Me.cbxTeamVote.Name = "cbxTeamVote"
        Me.cbxTeamVote.Size = New System.Drawing.Size(104, 16)
        Me.cbxTeamVote.TabIndex = 1
        Me.cbxTeamVote.Text = "Team vote only"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbxdefaultpunish)
        Me.GroupBox4.Controls.Add(Me.cbxpunish)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.nrpunishtokick)
        Me.GroupBox4.Location = New System.Drawing.Point(224, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 216)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Punishing"
        '
        'cbxdefaultpunish
        '
        Me.cbxdefaultpunish.Location = New System.Drawing.Point(16, 56)
        Me.cbxdefaultpunish.Name = "cbxdefaultpunish"
        Me.cbxdefaultpunish.Size = New System.Drawing.Size(112, 16)
        Me.cbxdefaultpunish.TabIndex = 1
        Me.cbxdefaultpunish.Text = "Punish by default"
        '
        'cbxpunish
        '
        Me.cbxpunish.Checked = True
        Me.cbxpunish.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxpunish.Location = New System.Drawing.Point(16, 24)
        Me.cbxpunish.Name = "cbxpunish"
        Me.cbxpunish.Size = New System.Drawing.Size(120, 16)
        Me.cbxpunish.TabIndex = 0
        Me.cbxpunish.Text = "TK Punish enabled"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(136, 16)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Nr of punishes untill kick:"
        '
        'nrpunishtokick
        '
        Me.nrpunishtokick.Location = New System.Drawing.Point(32, 104)
        Me.nrpunishtokick.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrpunishtokick.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrpunishtokick.Name = "nrpunishtokick"
        Me.nrpunishtokick.Size = New System.Drawing.Size(40, 20)
        Me.nrpunishtokick.TabIndex = 2
        Me.nrpunishtokick.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'tabFF
        '
        Me.tabFF.Controls.Add(Me.cbxFFMines)
        Me.tabFF.Controls.Add(Me.cbxautobalance)
        Me.tabFF.Controls.Add(Me.nrmin)
        Me.tabFF.Controls.Add(Me.nrsec)
        Me.tabFF.Controls.Add(Me.nrhour)
        Me.tabFF.Controls.Add(Me.nrscorelimit)
        Me.tabFF.Controls.Add(Me.Label48)
        Me.tabFF.Controls.Add(Me.Label46)
        Me.tabFF.Controls.Add(Me.Label42)
        Me.tabFF.Controls.Add(Me.nrsoldierff)
        Me.tabFF.Controls.Add(Me.Label43)
        Me.tabFF.Controls.Add(Me.nrvehicleff)
        Me.tabFF.Controls.Add(Me.Label44)
        Me.tabFF.Controls.Add(Me.nrsoldiersplashff)
        Me.tabFF.Controls.Add(Me.Label45)
        Me.tabFF.Controls.Add(Me.nrvehiclesplashff)
        Me.tabFF.Controls.Add(Me.Label47)
        Me.tabFF.Controls.Add(Me.Label49)
        Me.tabFF.Location = New System.Drawing.Point(4, 40)
        Me.tabFF.Name = "tabFF"
        Me.tabFF.Size = New System.Drawing.Size(448, 370)
        Me.tabFF.TabIndex = 9
        Me.tabFF.Text = "Gameplay settings 2"
        '
        'cbxFFMines
        '
        Me.cbxFFMines.Location = New System.Drawing.Point(224, 176)
        Me.cbxFFMines.Name = "cbxFFMines"
        Me.cbxFFMines.Size = New System.Drawing.Size(144, 16)
        Me.cbxFFMines.TabIndex = 9
        Me.cbxFFMines.Text = "FriendlyFire with mines"
        '
        'cbxautobalance
        '
        Me.cbxautobalance.Location = New System.Drawing.Point(224, 144)
        Me.cbxautobalance.Name = "cbxautobalance"
        Me.cbxautobalance.Size = New System.Drawing.Size(120, 16)
        Me.cbxautobalance.TabIndex = 8
        Me.cbxautobalance.Text = "Autobalance teams"
        '
        'nrmin
        '
        Me.nrmin.Location = New System.Drawing.Point(272, 48)
        Me.nrmin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nrmin.Name = "nrmin"
        Me.nrmin.Size = New System.Drawing.Size(40, 20)
        Me.nrmin.TabIndex = 5
        '
        'nrsec
        '
        Me.nrsec.Location = New System.Drawing.Point(320, 48)
        Me.nrsec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nrsec.Name = "nrsec"
        Me.nrsec.Size = New System.Drawing.Size(40, 20)
        Me.nrsec.TabIndex = 6
        '
        'nrhour
        '
        Me.nrhour.Location = New System.Drawing.Point(224, 48)
        Me.nrhour.Maximum = New Decimal(New Integer() {65635, 0, 0, 0})
        Me.nrhour.Name = "nrhour"
        Me.nrhour.Size = New System.Drawing.Size(40, 20)
        Me.nrhour.TabIndex = 4
        '
        'nrscorelimit
        '
        Me.nrscorelimit.Location = New System.Drawing.Point(224, 104)
        Me.nrscorelimit.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrscorelimit.Name = "nrscorelimit"
        Me.nrscorelimit.Size = New System.Drawing.Size(56, 20)
        Me.nrscorelimit.TabIndex = 7
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(208, 32)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(144, 16)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Timelimit: (hr,min,sec)"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(264, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(8, 16)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = ":"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(144, 16)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Soldier FriendlyFire:"
        '
        'nrsoldierff
        '
        Me.nrsoldierff.Location = New System.Drawing.Point(32, 48)
        Me.nrsoldierff.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrsoldierff.Name = "nrsoldierff"
        Me.nrsoldierff.Size = New System.Drawing.Size(56, 20)
        Me.nrsoldierff.TabIndex = 0
        Me.nrsoldierff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(16, 88)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(144, 16)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Vehicle FriendlyFire:"
        '
        'nrvehicleff
        '
        Me.nrvehicleff.Location = New System.Drawing.Point(32, 104)
        Me.nrvehicleff.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrvehicleff.Name = "nrvehicleff"
        Me.nrvehicleff.Size = New System.Drawing.Size(56, 20)
        Me.nrvehicleff.TabIndex = 1
        Me.nrvehicleff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 144)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(144, 16)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Soldier Splash FriendlyFire:"
        '
        'nrsoldiersplashff
        '
        Me.nrsoldiersplashff.Location = New System.Drawing.Point(32, 160)
        Me.nrsoldiersplashff.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrsoldiersplashff.Name = "nrsoldiersplashff"
        Me.nrsoldiersplashff.Size = New System.Drawing.Size(56, 20)
        Me.nrsoldiersplashff.TabIndex = 2
        Me.nrsoldiersplashff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 200)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(152, 16)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "Vehicle Splash FriendlyFire:"
        '
        'nrvehiclesplashff
        '
        Me.nrvehiclesplashff.Location = New System.Drawing.Point(32, 216)
        Me.nrvehiclesplashff.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrvehiclesplashff.Name = "nrvehiclesplashff"
        Me.nrvehiclesplashff.Size = New System.Drawing.Size(56, 20)
        Me.nrvehiclesplashff.TabIndex = 3
        Me.nrvehiclesplashff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(312, 48)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(8, 16)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = ":"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(208, 88)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 16)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "Scorelimit:"
        '
        'tabSetGP
        '
        Me.tabSetGP.Controls.Add(Me.Label39)
        Me.tabSetGP.Controls.Add(Me.nrteamratio)
        Me.tabSetGP.Controls.Add(Me.Label38)
        Me.tabSetGP.Controls.Add(Me.Label15)
        Me.tabSetGP.Controls.Add(Me.Label14)
        Me.tabSetGP.Controls.Add(Me.Label17)
        Me.tabSetGP.Controls.Add(Me.Label18)
        Me.tabSetGP.Controls.Add(Me.Label19)
        Me.tabSetGP.Controls.Add(Me.Label20)
        Me.tabSetGP.Controls.Add(Me.Label21)
        Me.tabSetGP.Controls.Add(Me.nrplayersneeded)
        Me.tabSetGP.Controls.Add(Me.nrenoughplayersdelay)
        Me.tabSetGP.Controls.Add(Me.nrstartdelay)
        Me.tabSetGP.Controls.Add(Me.nrenddelay)
        Me.tabSetGP.Controls.Add(Me.nrendrounddelay)
        Me.tabSetGP.Controls.Add(Me.nrspawn)
        Me.tabSetGP.Controls.Add(Me.nrmandown)
        Me.tabSetGP.Controls.Add(Me.nrtimemaprestart)
        Me.tabSetGP.Controls.Add(Me.Label40)
        Me.tabSetGP.Controls.Add(Me.nrTicketratio)
        Me.tabSetGP.Controls.Add(Me.nrrndspermap)
        Me.tabSetGP.Controls.Add(Me.Label41)
        Me.tabSetGP.Location = New System.Drawing.Point(4, 40)
        Me.tabSetGP.Name = "tabSetGP"
        Me.tabSetGP.Size = New System.Drawing.Size(448, 370)
        Me.tabSetGP.TabIndex = 1
        Me.tabSetGP.Text = "Gameplay settings"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(208, 200)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Teamratio:"
        '
        'nrteamratio
        '
        Me.nrteamratio.Location = New System.Drawing.Point(224, 216)
        Me.nrteamratio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrteamratio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrteamratio.Name = "nrteamratio"
        Me.nrteamratio.Size = New System.Drawing.Size(56, 20)
        Me.nrteamratio.TabIndex = 9
        Me.nrteamratio.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(208, 144)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(128, 16)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Time before maprestart:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(208, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Mandowntime:"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(208, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Spawntime:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(184, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Number of players needed to start:"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Startdelay:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Enddelay:"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(168, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Not enough players restartdelay:"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 256)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 16)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "End of rounddelay:"
        '
        'nrplayersneeded
        '
        Me.nrplayersneeded.Location = New System.Drawing.Point(32, 48)
        Me.nrplayersneeded.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nrplayersneeded.Name = "nrplayersneeded"
        Me.nrplayersneeded.Size = New System.Drawing.Size(56, 20)
        Me.nrplayersneeded.TabIndex = 1
        Me.nrplayersneeded.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nrenoughplayersdelay
        '
        Me.nrenoughplayersdelay.Location = New System.Drawing.Point(32, 104)
        Me.nrenoughplayersdelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrenoughplayersdelay.Name = "nrenoughplayersdelay"
        Me.nrenoughplayersdelay.Size = New System.Drawing.Size(56, 20)
        Me.nrenoughplayersdelay.TabIndex = 2
        Me.nrenoughplayersdelay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nrstartdelay
        '
        Me.nrstartdelay.Location = New System.Drawing.Point(32, 160)
        Me.nrstartdelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrstartdelay.Name = "nrstartdelay"
        Me.nrstartdelay.Size = New System.Drawing.Size(56, 20)
        Me.nrstartdelay.TabIndex = 3
        Me.nrstartdelay.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'nrenddelay
        '
        Me.nrenddelay.Location = New System.Drawing.Point(32, 216)
        Me.nrenddelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrenddelay.Name = "nrenddelay"
        Me.nrenddelay.Size = New System.Drawing.Size(56, 20)
        Me.nrenddelay.TabIndex = 4
        Me.nrenddelay.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'nrendrounddelay
        '
        Me.nrendrounddelay.Location = New System.Drawing.Point(32, 272)
        Me.nrendrounddelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrendrounddelay.Name = "nrendrounddelay"
        Me.nrendrounddelay.Size = New System.Drawing.Size(56, 20)
        Me.nrendrounddelay.TabIndex = 5
        Me.nrendrounddelay.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'nrspawn
        '
        Me.nrspawn.Location = New System.Drawing.Point(224, 48)
        Me.nrspawn.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrspawn.Name = "nrspawn"
        Me.nrspawn.Size = New System.Drawing.Size(56, 20)
        Me.nrspawn.TabIndex = 6
        Me.nrspawn.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'nrmandown
        '
        Me.nrmandown.Location = New System.Drawing.Point(224, 104)
        Me.nrmandown.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrmandown.Name = "nrmandown"
        Me.nrmandown.Size = New System.Drawing.Size(56, 20)
        Me.nrmandown.TabIndex = 7
        Me.nrmandown.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'nrtimemaprestart
        '
        Me.nrtimemaprestart.Location = New System.Drawing.Point(224, 160)
        Me.nrtimemaprestart.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrtimemaprestart.Name = "nrtimemaprestart"
        Me.nrtimemaprestart.Size = New System.Drawing.Size(56, 20)
        Me.nrtimemaprestart.TabIndex = 8
        Me.nrtimemaprestart.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(208, 256)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 16)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Ticketratio:"
        '
        'nrTicketratio
        '
        Me.nrTicketratio.Location = New System.Drawing.Point(224, 272)
        Me.nrTicketratio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrTicketratio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrTicketratio.Name = "nrTicketratio"
        Me.nrTicketratio.Size = New System.Drawing.Size(56, 20)
        Me.nrTicketratio.TabIndex = 10
        Me.nrTicketratio.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nrrndspermap
        '
        Me.nrrndspermap.Location = New System.Drawing.Point(32, 328)
        Me.nrrndspermap.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nrrndspermap.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrrndspermap.Name = "nrrndspermap"
        Me.nrrndspermap.Size = New System.Drawing.Size(56, 20)
        Me.nrrndspermap.TabIndex = 11
        Me.nrrndspermap.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 312)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 16)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "Rounds per map:"
        '
        'tabClient
        '
        Me.tabClient.Controls.Add(Me.cbxIndicator)
        Me.tabClient.Controls.Add(Me.cbxFreecam)
        Me.tabClient.Controls.Add(Me.cbxExternal)
        Me.tabClient.Controls.Add(Me.cbxNoseCam)
        Me.tabClient.Location = New System.Drawing.Point(4, 40)
        Me.tabClient.Name = "tabClient"
        Me.tabClient.Size = New System.Drawing.Size(448, 370)
        Me.tabClient.TabIndex = 5
        Me.tabClient.Text = "Client graphics"
        '
        'cbxIndicator
        '
        Me.cbxIndicator.Checked = True
        Me.cbxIndicator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxIndicator.Location = New System.Drawing.Point(16, 128)
        Me.cbxIndicator.Name = "cbxIndicator"
        Me.cbxIndicator.Size = New System.Drawing.Size(112, 16)
        Me.cbxIndicator.TabIndex = 3
        Me.cbxIndicator.Text = "Show hitindicator"
        '
        'cbxFreecam
        '
        Me.cbxFreecam.Checked = True
        Me.cbxFreecam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxFreecam.Location = New System.Drawing.Point(16, 96)
        Me.cbxFreecam.Name = "cbxFreecam"
        Me.cbxFreecam.Size = New System.Drawing.Size(120, 16)
        Me.cbxFreecam.TabIndex = 2
        Me.cbxFreecam.Text = "Allow Freecamera"
        '
        'cbxExternal
        '
        Me.cbxExternal.Checked = True
        Me.cbxExternal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxExternal.Location = New System.Drawing.Point(16, 64)
        Me.cbxExternal.Name = "cbxExternal"
        Me.cbxExternal.Size = New System.Drawing.Size(128, 16)
        Me.cbxExternal.TabIndex = 1
        Me.cbxExternal.Text = "Allow external views"
        '
        'cbxNoseCam
        '
        Me.cbxNoseCam.Checked = True
        Me.cbxNoseCam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxNoseCam.Location = New System.Drawing.Point(16, 32)
        Me.cbxNoseCam.Name = "cbxNoseCam"
        Me.cbxNoseCam.Size = New System.Drawing.Size(120, 16)
        Me.cbxNoseCam.TabIndex = 0
        Me.cbxNoseCam.Text = "Allow Nosecam™"
        '
        'tabRanking
        '
        Me.tabRanking.Controls.Add(Me.cbxUnlock)
        Me.tabRanking.Controls.Add(Me.cbxRanked)
        Me.tabRanking.Controls.Add(Me.cbxRank)
        Me.tabRanking.Location = New System.Drawing.Point(4, 40)
        Me.tabRanking.Name = "tabRanking"
        Me.tabRanking.Size = New System.Drawing.Size(448, 370)
        Me.tabRanking.TabIndex = 7
        Me.tabRanking.Text = "Ranking"
        '
        'cbxUnlock
        '
        Me.cbxUnlock.Location = New System.Drawing.Point(16, 64)
        Me.cbxUnlock.Name = "cbxUnlock"
        Me.cbxUnlock.Size = New System.Drawing.Size(120, 16)
        Me.cbxUnlock.TabIndex = 1
        Me.cbxUnlock.Text = "Use global unlocks"
        '
        'cbxRanked
        '
        Me.cbxRanked.Enabled = False
        Me.cbxRanked.Location = New System.Drawing.Point(16, 32)
        Me.cbxRanked.Name = "cbxRanked"
        Me.cbxRanked.Size = New System.Drawing.Size(64, 16)
        Me.cbxRanked.TabIndex = 0
        Me.cbxRanked.Text = "Ranked"
        '
        'cbxRank
        '
        Me.cbxRank.Location = New System.Drawing.Point(16, 96)
        Me.cbxRank.Name = "cbxRank"
        Me.cbxRank.Size = New System.Drawing.Size(112, 16)
        Me.cbxRank.TabIndex = 2
        Me.cbxRank.Text = "Use global ranks"
        '
        'tabVoip
        '
        Me.tabVoip.Controls.Add(Me.GroupBox7)
        Me.tabVoip.Controls.Add(Me.GroupBox2)
        Me.tabVoip.Controls.Add(Me.GroupBox1)
        Me.tabVoip.Location = New System.Drawing.Point(4, 40)
        Me.tabVoip.Name = "tabVoip"
        Me.tabVoip.Size = New System.Drawing.Size(448, 370)
        Me.tabVoip.TabIndex = 4
        Me.tabVoip.Text = "VOIP"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.nrVOIPquality)
        Me.GroupBox7.Controls.Add(Me.cbxVOIPenable)
        Me.GroupBox7.Controls.Add(Me.tbxVOIPSharedPwd)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(208, 160)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "General"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Quality (1-5)"
        '
        'nrVOIPquality
        '
        Me.nrVOIPquality.Location = New System.Drawing.Point(32, 72)
        Me.nrVOIPquality.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nrVOIPquality.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrVOIPquality.Name = "nrVOIPquality"
        Me.nrVOIPquality.Size = New System.Drawing.Size(32, 20)
        Me.nrVOIPquality.TabIndex = 2
        Me.nrVOIPquality.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbxVOIPenable
        '
        Me.cbxVOIPenable.Location = New System.Drawing.Point(16, 24)
        Me.cbxVOIPenable.Name = "cbxVOIPenable"
        Me.cbxVOIPenable.Size = New System.Drawing.Size(96, 16)
        Me.cbxVOIPenable.TabIndex = 1
        Me.cbxVOIPenable.Text = "Enable VOIP"
        '
        'tbxVOIPSharedPwd
        '
        Me.tbxVOIPSharedPwd.Location = New System.Drawing.Point(32, 112)
        Me.tbxVOIPSharedPwd.Name = "tbxVOIPSharedPwd"
        Me.tbxVOIPSharedPwd.Size = New System.Drawing.Size(112, 20)
        Me.tbxVOIPSharedPwd.TabIndex = 3
        Me.tbxVOIPSharedPwd.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Shared password:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxVOIPremote)
        Me.GroupBox2.Controls.Add(Me.tbxVOIPRemoteIP)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 112)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Remote"
        '
        'cbxVOIPremote
        '
        Me.cbxVOIPremote.Location = New System.Drawing.Point(16, 24)
        Me.cbxVOIPremote.Name = "cbxVOIPremote"
        Me.cbxVOIPremote.Size = New System.Drawing.Size(72, 16)
        Me.cbxVOIPremote.TabIndex = 0
        Me.cbxVOIPremote.Text = "Is remote"
        '
        'tbxVOIPRemoteIP
        '
        Me.tbxVOIPRemoteIP.Location = New System.Drawing.Point(32, 64)
        Me.tbxVOIPRemoteIP.Name = "tbxVOIPRemoteIP"
        Me.tbxVOIPRemoteIP.Size = New System.Drawing.Size(112, 20)
        Me.tbxVOIPRemoteIP.TabIndex = 1
        Me.tbxVOIPRemoteIP.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Remote IP:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbxVOIPBFClientPort)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.tbxVOIPBFServerPort)
        Me.GroupBox1.Controls.Add(Me.tbxVOIPServerPort)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(224, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 160)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ports"
        '
        'tbxVOIPBFClientPort
        '
        Me.tbxVOIPBFClientPort.Location = New System.Drawing.Point(32, 48)
        Me.tbxVOIPBFClientPort.Name = "tbxVOIPBFClientPort"
        Me.tbxVOIPBFClientPort.Size = New System.Drawing.Size(64, 20)
        Me.tbxVOIPBFClientPort.TabIndex = 0
        Me.tbxVOIPBFClientPort.Text = "55123"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "BF Client port:"
        '
        'tbxVOIPBFServerPort
        '
        Me.tbxVOIPBFServerPort.Location = New System.Drawing.Point(32, 112)
        Me.tbxVOIPBFServerPort.Name = "tbxVOIPBFServerPort"
        Me.tbxVOIPBFServerPort.Size = New System.Drawing.Size(64, 20)
        Me.tbxVOIPBFServerPort.TabIndex = 1
        Me.tbxVOIPBFServerPort.Text = "55124"
        '
        'tbxVOIPServerPort
        '
        Me.tbxVOIPServerPort.Location = New System.Drawing.Point(136, 48)
        Me.tbxVOIPServerPort.Name = "tbxVOIPServerPort"
        Me.tbxVOIPServerPort.Size = New System.Drawing.Size(64, 20)
        Me.tbxVOIPServerPort.TabIndex = 2
        Me.tbxVOIPServerPort.Text = "55125"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(128, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Server port:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "BF Server port:"
        '
        'tabDemo
        '
        Me.tabDemo.Controls.Add(Me.Label27)
        Me.tabDemo.Controls.Add(Me.nrDemoQuality)
        Me.tabDemo.Controls.Add(Me.tbxIndexURL)
        Me.tabDemo.Controls.Add(Me.Label24)
        Me.tabDemo.Controls.Add(Me.cbxAutorecord)
        Me.tabDemo.Controls.Add(Me.Label25)
        Me.tabDemo.Controls.Add(Me.tbxDownloadURL)
        Me.tabDemo.Controls.Add(Me.tbxdemohook)
        Me.tabDemo.Controls.Add(Me.Label26)
        Me.tabDemo.Location = New System.Drawing.Point(4, 40)
        Me.tabDemo.Name = "tabDemo"
        Me.tabDemo.Size = New System.Drawing.Size(448, 370)
        Me.tabDemo.TabIndex = 6
        Me.tabDemo.Text = "Demo-recording"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 16)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Demo Quality:"
        '
        'nrDemoQuality
        '
        Me.nrDemoQuality.Location = New System.Drawing.Point(32, 80)
        Me.nrDemoQuality.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nrDemoQuality.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrDemoQuality.Name = "nrDemoQuality"
        Me.nrDemoQuality.Size = New System.Drawing.Size(32, 20)
        Me.nrDemoQuality.TabIndex = 1
        Me.nrDemoQuality.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'tbxIndexURL
        '
        Me.tbxIndexURL.Location = New System.Drawing.Point(32, 136)
        Me.tbxIndexURL.Name = "tbxIndexURL"
        Me.tbxIndexURL.Size = New System.Drawing.Size(152, 20)
        Me.tbxIndexURL.TabIndex = 2
        Me.tbxIndexURL.Text = "http://"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "IndexURL:"
        '
        'cbxAutorecord
        '
        Me.cbxAutorecord.Location = New System.Drawing.Point(16, 32)
        Me.cbxAutorecord.Name = "cbxAutorecord"
        Me.cbxAutorecord.Size = New System.Drawing.Size(88, 16)
        Me.cbxAutorecord.TabIndex = 0
        Me.cbxAutorecord.Text = "Auto-record"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 176)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "DownloadURL:"
        '
        'tbxDownloadURL
        '
        Me.tbxDownloadURL.Location = New System.Drawing.Point(32, 192)
        Me.tbxDownloadURL.Name = "tbxDownloadURL"
        Me.tbxDownloadURL.Size = New System.Drawing.Size(152, 20)
        Me.tbxDownloadURL.TabIndex = 3
        Me.tbxDownloadURL.Text = "http://"
        '
        'tbxdemohook
        '
        Me.tbxdemohook.Location = New System.Drawing.Point(32, 248)
        Me.tbxdemohook.Name = "tbxdemohook"
        Me.tbxdemohook.TabIndex = 4
        Me.tbxdemohook.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 232)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 16)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Auto DemoHook:"
        '
        'tabCOOP
        '
        Me.tabCOOP.Controls.Add(Me.Label54)
        Me.tabCOOP.Controls.Add(Me.nrbotdifficulty)
        Me.tabCOOP.Controls.Add(Me.Label55)
        Me.tabCOOP.Controls.Add(Me.nrbotratio)
        Me.tabCOOP.Controls.Add(Me.Label56)
        Me.tabCOOP.Controls.Add(Me.nrbotcount)
        Me.tabCOOP.Location = New System.Drawing.Point(4, 40)
        Me.tabCOOP.Name = "tabCOOP"
        Me.tabCOOP.Size = New System.Drawing.Size(448, 370)
        Me.tabCOOP.TabIndex = 10
        Me.tabCOOP.Text = "COOP"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(16, 32)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(104, 16)
        Me.Label54.TabIndex = 13
        Me.Label54.Text = "COOP bot difficulty:"
        '
        'nrbotdifficulty
        '
        Me.nrbotdifficulty.Location = New System.Drawing.Point(32, 48)
        Me.nrbotdifficulty.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nrbotdifficulty.Name = "nrbotdifficulty"
        Me.nrbotdifficulty.Size = New System.Drawing.Size(56, 20)
        Me.nrbotdifficulty.TabIndex = 7
        Me.nrbotdifficulty.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(16, 88)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 16)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "COOP bot ratio:"
        '
        'nrbotratio
        '
        Me.nrbotratio.Location = New System.Drawing.Point(32, 104)
        Me.nrbotratio.Name = "nrbotratio"
        Me.nrbotratio.Size = New System.Drawing.Size(56, 20)
        Me.nrbotratio.TabIndex = 8
        Me.nrbotratio.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(16, 144)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(104, 16)
        Me.Label56.TabIndex = 14
        Me.Label56.Text = "COOP bot count:"
        '
        'nrbotcount
        '
        Me.nrbotcount.Location = New System.Drawing.Point(32, 160)
        Me.nrbotcount.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.nrbotcount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nrbotcount.Name = "nrbotcount"
        Me.nrbotcount.Size = New System.Drawing.Size(56, 20)
        Me.nrbotcount.TabIndex = 9
        Me.nrbotcount.Value = New Decimal(New Integer() {48, 0, 0, 0})
        '
        'tabMaplist
        '
        Me.tabMaplist.Controls.Add(Me.btnListUp)
        Me.tabMaplist.Controls.Add(Me.cbxOverride)
        Me.tabMaplist.Controls.Add(Me.cbxAvailMaps)
        Me.tabMaplist.Controls.Add(Me.btnMaplist)
        Me.tabMaplist.Controls.Add(Me.btnRefresh)
        Me.tabMaplist.Controls.Add(Me.cmbxGamePlayModes)
        Me.tabMaplist.Controls.Add(Me.rbtnMapSize32)
        Me.tabMaplist.Controls.Add(Me.rbtnMapSize64)
        Me.tabMaplist.Controls.Add(Me.rbtnMapSize128)
        Me.tabMaplist.Controls.Add(Me.rbtnMapSize16)
        Me.tabMaplist.Controls.Add(Me.lvwSelectedMaps)
        Me.tabMaplist.Controls.Add(Me.btnAddAllMaps)
        Me.tabMaplist.Controls.Add(Me.lbxAvailMaps)
        Me.tabMaplist.Controls.Add(Me.btnAddMap)
        Me.tabMaplist.Controls.Add(Me.btnRemoveMap)
        Me.tabMaplist.Controls.Add(Me.btnRemoveAllMaps)
        Me.tabMaplist.Controls.Add(Me.btnMaplistsave)
        Me.tabMaplist.Controls.Add(Me.cbxSelMaps)
        Me.tabMaplist.Controls.Add(Me.btnListDown)
        Me.tabMaplist.Location = New System.Drawing.Point(4, 22)
        Me.tabMaplist.Name = "tabMaplist"
        Me.tabMaplist.Size = New System.Drawing.Size(456, 414)
        Me.tabMaplist.TabIndex = 1
        Me.tabMaplist.Text = "Maplist"
        '
        'btnListUp
        '
        Me.btnListUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListUp.Location = New System.Drawing.Point(432, 184)
        Me.btnListUp.Name = "btnListUp"
        Me.btnListUp.Size = New System.Drawing.Size(16, 23)
        Me.btnListUp.TabIndex = 14
        Me.btnListUp.Text = "^"
        '
        'cbxOverride
        '
        Me.cbxOverride.Location = New System.Drawing.Point(8, 392)
        Me.cbxOverride.Name = "cbxOverride"
        Me.cbxOverride.Size = New System.Drawing.Size(104, 16)
        Me.cbxOverride.TabIndex = 16
        Me.cbxOverride.Text = "Allow override"
        '
        'cbxAvailMaps
        '
        Me.cbxAvailMaps.Enabled = False
        Me.cbxAvailMaps.Location = New System.Drawing.Point(8, 344)
        Me.cbxAvailMaps.Name = "cbxAvailMaps"
        Me.cbxAvailMaps.Size = New System.Drawing.Size(16, 16)
        Me.cbxAvailMaps.TabIndex = 17
        Me.cbxAvailMaps.TabStop = False
        '
        'btnMaplist
        '
        Me.btnMaplist.Location = New System.Drawing.Point(16, 64)
        Me.btnMaplist.Name = "btnMaplist"
        Me.btnMaplist.Size = New System.Drawing.Size(96, 23)
        Me.btnMaplist.TabIndex = 1
        Me.btnMaplist.Text = "Load maplist"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(16, 16)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(136, 32)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = "Get Available Maps"
        '
        'cmbxGamePlayModes
        '
        Me.cmbxGamePlayModes.Enabled = False
        Me.cmbxGamePlayModes.Location = New System.Drawing.Point(232, 16)
        Me.cmbxGamePlayModes.Name = "cmbxGamePlayModes"
        Me.cmbxGamePlayModes.Size = New System.Drawing.Size(104, 21)
        Me.cmbxGamePlayModes.TabIndex = 4
        '
        'rbtnMapSize32
        '
        Me.rbtnMapSize32.Enabled = False
        Me.rbtnMapSize32.Location = New System.Drawing.Point(360, 32)
        Me.rbtnMapSize32.Name = "rbtnMapSize32"
        Me.rbtnMapSize32.Size = New System.Drawing.Size(48, 16)
        Me.rbtnMapSize32.TabIndex = 6
        Me.rbtnMapSize32.TabStop = True
        Me.rbtnMapSize32.Tag = "32"
        Me.rbtnMapSize32.Text = "32"
        '
        'rbtnMapSize64
        '
        Me.rbtnMapSize64.Enabled = False
        Me.rbtnMapSize64.Location = New System.Drawing.Point(360, 48)
        Me.rbtnMapSize64.Name = "rbtnMapSize64"
        Me.rbtnMapSize64.Size = New System.Drawing.Size(48, 16)
        Me.rbtnMapSize64.TabIndex = 7
        Me.rbtnMapSize64.Tag = "64"
        Me.rbtnMapSize64.Text = "64"
        '
        'rbtnMapSize128
        '
        Me.rbtnMapSize128.Enabled = False
        Me.rbtnMapSize128.Location = New System.Drawing.Point(360, 64)
        Me.rbtnMapSize128.Name = "rbtnMapSize128"
        Me.rbtnMapSize128.Size = New System.Drawing.Size(48, 16)
        Me.rbtnMapSize128.TabIndex = 8
        Me.rbtnMapSize128.Tag = "128"
        Me.rbtnMapSize128.Text = "128"
        '
        'rbtnMapSize16
        '
        Me.rbtnMapSize16.Enabled = False
        Me.rbtnMapSize16.Location = New System.Drawing.Point(360, 16)
        Me.rbtnMapSize16.Name = "rbtnMapSize16"
        Me.rbtnMapSize16.Size = New System.Drawing.Size(48, 16)
        Me.rbtnMapSize16.TabIndex = 5
        Me.rbtnMapSize16.Tag = "16"
        Me.rbtnMapSize16.Text = "16"
        '
        'lvwSelectedMaps
        '
        Me.lvwSelectedMaps.CheckBoxes = True
        Me.lvwSelectedMaps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvwSelectedMaps.FullRowSelect = True
        Me.lvwSelectedMaps.GridLines = True
        Me.lvwSelectedMaps.Location = New System.Drawing.Point(200, 96)
        Me.lvwSelectedMaps.MultiSelect = False
        Me.lvwSelectedMaps.Name = "lvwSelectedMaps"
        Me.lvwSelectedMaps.Size = New System.Drawing.Size(232, 240)
        Me.lvwSelectedMaps.TabIndex = 11
        Me.lvwSelectedMaps.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Map Name"
        Me.ColumnHeader1.Width = 118
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Players"
        Me.ColumnHeader2.Width = 46
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "GPM"
        Me.ColumnHeader3.Width = 64
        '
        'btnAddAllMaps
        '
        Me.btnAddAllMaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAllMaps.Location = New System.Drawing.Point(168, 160)
        Me.btnAddAllMaps.Name = "btnAddAllMaps"
        Me.btnAddAllMaps.Size = New System.Drawing.Size(24, 23)
        Me.btnAddAllMaps.TabIndex = 9
        Me.btnAddAllMaps.Text = ">>"
        '
        'lbxAvailMaps
        '
        Me.lbxAvailMaps.Location = New System.Drawing.Point(8, 96)
        Me.lbxAvailMaps.Name = "lbxAvailMaps"
        Me.lbxAvailMaps.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbxAvailMaps.Size = New System.Drawing.Size(152, 238)
        Me.lbxAvailMaps.TabIndex = 3
        '
        'btnAddMap
        '
        Me.btnAddMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddMap.Location = New System.Drawing.Point(168, 184)
        Me.btnAddMap.Name = "btnAddMap"
        Me.btnAddMap.Size = New System.Drawing.Size(24, 23)
        Me.btnAddMap.TabIndex = 10
        Me.btnAddMap.Text = ">"
        '
        'btnRemoveMap
        '
        Me.btnRemoveMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveMap.Location = New System.Drawing.Point(168, 216)
        Me.btnRemoveMap.Name = "btnRemoveMap"
        Me.btnRemoveMap.Size = New System.Drawing.Size(24, 23)
        Me.btnRemoveMap.TabIndex = 12
        Me.btnRemoveMap.Text = "<"
        '
        'btnRemoveAllMaps
        '
        Me.btnRemoveAllMaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAllMaps.Location = New System.Drawing.Point(168, 240)
        Me.btnRemoveAllMaps.Name = "btnRemoveAllMaps"
        Me.btnRemoveAllMaps.Size = New System.Drawing.Size(24, 23)
        Me.btnRemoveAllMaps.TabIndex = 13
        Me.btnRemoveAllMaps.Text = "<<"
        '
        'btnMaplistsave
        '
        Me.btnMaplistsave.Location = New System.Drawing.Point(120, 64)
        Me.btnMaplistsave.Name = "btnMaplistsave"
        Me.btnMaplistsave.Size = New System.Drawing.Size(96, 23)
        Me.btnMaplistsave.TabIndex = 2
        Me.btnMaplistsave.Text = "Save maplist"
        '
        'cbxSelMaps
        '
        Me.cbxSelMaps.Enabled = False
        Me.cbxSelMaps.Location = New System.Drawing.Point(200, 344)
        Me.cbxSelMaps.Name = "cbxSelMaps"
        Me.cbxSelMaps.Size = New System.Drawing.Size(16, 16)
        Me.cbxSelMaps.TabIndex = 18
        Me.cbxSelMaps.TabStop = False
        '
        'btnListDown
        '
        Me.btnListDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListDown.Location = New System.Drawing.Point(432, 208)
        Me.btnListDown.Name = "btnListDown"
        Me.btnListDown.Size = New System.Drawing.Size(16, 23)
        Me.btnListDown.TabIndex = 15
        Me.btnListDown.Text = "v"
        '
        'statusBar
        '
        Me.statusBar.Location = New System.Drawing.Point(0, 625)
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.statusPanel1, Me.statusPanel2, Me.statusPanel3, Me.statusPanel4})
        Me.statusBar.ShowPanels = True
        Me.statusBar.Size = New System.Drawing.Size(498, 20)
        Me.statusBar.SizingGrip = False
        Me.statusBar.TabIndex = 2
        Me.statusBar.Text = "Argh, error"
        '
        'statusPanel1
        '
        Me.statusPanel1.Text = "No server running"
        Me.statusPanel1.Width = 150
        '
        'statusPanel2
        '
        Me.statusPanel2.Text = "Current mod: None"
        Me.statusPanel2.Width = 200
        '
        'statusPanel3
        '
        Me.statusPanel3.Text = "Current time"
        Me.statusPanel3.Width = 84
        '
        'statusPanel4
        '
        Me.statusPanel4.Text = "Uptime"
        Me.statusPanel4.Width = 66
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(504, 180)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'mainMenu
        '
        Me.mainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.MenuItem3.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "&About"
        '
        'timer
        '
        Me.timer.Enabled = True
        Me.timer.Interval = 5000
        Me.timer.SynchronizingObject = Me
        '
        'maincontextMenu
        '
        Me.maincontextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5})
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Start server"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "Select mod"
        '
        'tmrMsgBox
        '
        Me.tmrMsgBox.AutoReset = False
        Me.tmrMsgBox.Interval = 50
        Me.tmrMsgBox.SynchronizingObject = Me
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(498, 645)
        Me.ContextMenu = Me.maincontextMenu
        Me.Controls.Add(Me.statusBar)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "BFStarter"
        Me.TabControl.ResumeLayout(False)
        Me.tabServer.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tabSetManage.ResumeLayout(False)
        Me.tabSetMisc.ResumeLayout(False)
        CType(Me.nrmaxnrplayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nrspaminterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrmaxspamflagcount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrblockedtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrreservedslots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSetConnection.ResumeLayout(False)
        Me.tabVoting.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.nrvotetime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrplayersneededvote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.nrpunishtokick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFF.ResumeLayout(False)
        CType(Me.nrmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrsec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrhour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrscorelimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrsoldierff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrvehicleff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrsoldiersplashff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrvehiclesplashff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSetGP.ResumeLayout(False)
        CType(Me.nrteamratio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrplayersneeded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrenoughplayersdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrstartdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrenddelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrendrounddelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrspawn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrmandown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrtimemaprestart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrTicketratio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrrndspermap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabClient.ResumeLayout(False)
        Me.tabRanking.ResumeLayout(False)
        Me.tabVoip.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.nrVOIPquality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tabDemo.ResumeLayout(False)
        CType(Me.nrDemoQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCOOP.ResumeLayout(False)
        CType(Me.nrbotdifficulty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrbotratio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrbotcount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMaplist.ResumeLayout(False)
        CType(Me.statusPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statusPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statusPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statusPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmrMsgBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

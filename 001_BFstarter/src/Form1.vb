' Declares the fields of a Windows Forms window that edits server settings and watches a server
' process: labels, text boxes, numeric spinners, check boxes, radio buttons, lists, buttons, tab
' pages, menus, a status bar and two timers. Private fields keep paths, up/down state, an uptime
' counter and several flags, which every handler of one form instance reads and writes. A Process
' field holds the launched process. Two user32 imports can restore a window and bring it to the
' front.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Friend WithEvents lets any code in the assembly reach the control and lets methods with a
    ''' Handles clause attach to its events. Assigning a new control to the field detaches those
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents cbxAutorecord As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum..Maximum, and setting it outside that
    ''' range throws ArgumentOutOfRangeException. Converting it with CInt rounds halves to even, so
    ''' 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents nrplayersneeded As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxRank As System.Windows.Forms.CheckBox
    Friend WithEvents cbxUnlock As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRanked As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TabPage is shown only after it is added to a TabControl's TabPages collection; until then
    ''' its child controls are not displayed.
    ''' </summary>
    Friend WithEvents tabRanking As System.Windows.Forms.TabPage
    Friend WithEvents tabDemo As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nrenoughplayersdelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxIndicator As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFreecam As System.Windows.Forms.CheckBox
    Friend WithEvents cbxExternal As System.Windows.Forms.CheckBox
    Friend WithEvents cbxNoseCam As System.Windows.Forms.CheckBox
    Friend WithEvents tabClient As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a String, so the port and address boxes near here hold unchecked
    ''' text. Integer.Parse on an empty or non-numeric box throws FormatException, while
    ''' Integer.TryParse returns False and leaves 0.
    ''' </summary>
    Friend WithEvents tbxVOIPSharedPwd As System.Windows.Forms.TextBox
    Friend WithEvents tbxVOIPRemoteIP As System.Windows.Forms.TextBox
    Friend WithEvents tbxVOIPBFClientPort As System.Windows.Forms.TextBox
    Friend WithEvents tbxIndexURL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tbxVOIPBFServerPort As System.Windows.Forms.TextBox
    Friend WithEvents cbxVOIPenable As System.Windows.Forms.CheckBox
    Friend WithEvents nrstartdelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrVOIPquality As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxVOIPremote As System.Windows.Forms.CheckBox
    Friend WithEvents tbxVOIPServerPort As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tabVoip As System.Windows.Forms.TabPage
    Friend WithEvents nrenddelay As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is set
    ''' to a control. Handlers that touch this form's controls need that property or Control.Invoke.
    ''' </summary>
    Friend WithEvents tmrMsgBox As System.Timers.Timer
    ''' <summary>
    ''' The field has the same name as its type. Inside this class the bare name TabControl refers
    ''' to the field, which is why the declarations here spell out System.Windows.Forms.TabControl.
    ''' </summary>
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents tbxCommand As System.Windows.Forms.TextBox
    Friend WithEvents cbxRestart As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MaxLength limits only what the user types. Text set or appended from code is not cut to
    ''' MaxLength.
    ''' </summary>
    Friend WithEvents tbxEvents As System.Windows.Forms.TextBox
    Friend WithEvents tabSetManage As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveAllMaps As System.Windows.Forms.Button
    Friend WithEvents nrplayersneededvote As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRemoveMap As System.Windows.Forms.Button
    Friend WithEvents btnAddAllMaps As System.Windows.Forms.Button
    Friend WithEvents cbxSelMaps As System.Windows.Forms.CheckBox
    Friend WithEvents tbxDownloadURL As System.Windows.Forms.TextBox
    Friend WithEvents nrendrounddelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxAvailMaps As System.Windows.Forms.CheckBox
    Friend WithEvents btnMaplistsave As System.Windows.Forms.Button
    Friend WithEvents btnMaplist As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' MenuItem, MainMenu and ContextMenu belong to the older Windows Forms menu API, not to
    ''' ToolStrip. A MainMenu appears only when assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A StatusBarPanel is drawn only when the owning StatusBar has ShowPanels set to True. Panels
    ''' appear left to right in the order of the Panels collection.
    ''' </summary>
    Friend WithEvents statusPanel4 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' The same thread rule as tmrMsgBox applies here: Elapsed handlers run off the UI thread
    ''' unless SynchronizingObject is set. The lowercase name is the field, not the
    ''' System.Threading.Timer type.
    ''' </summary>
    Friend WithEvents timer As System.Timers.Timer
    Friend WithEvents statusPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents statusPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents statusPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents nrspawn As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxdemohook As System.Windows.Forms.TextBox
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents tabServer As System.Windows.Forms.TabPage
    Friend WithEvents statusBar As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents nrvotetime As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbxGamePlayModes As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Radio buttons inside the same parent container are exclusive. If the 16, 32, 64 and 128
    ''' buttons share a parent, checking 64 while 32 is checked clears 32, and CheckedChanged fires
    ''' on both buttons, so a handler sees one event with Checked False and one with True.
    ''' </summary>
    Friend WithEvents rbtnMapSize128 As System.Windows.Forms.RadioButton
    Friend WithEvents btnAddMap As System.Windows.Forms.Button
    Friend WithEvents nrmandown As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbtnMapSize32 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents rbtnMapSize64 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMapSize16 As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbxvoting As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The column headers show only in the Details view. The first column shows the item's Text
    ''' (SubItems(0)), and later columns show SubItems(1) onward.
    ''' </summary>
    Friend WithEvents lvwSelectedMaps As System.Windows.Forms.ListView
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing when no row is selected, so indexing Items
    ''' with SelectedIndex throws ArgumentOutOfRangeException in that case.
    ''' </summary>
    Friend WithEvents lbxAvailMaps As System.Windows.Forms.ListBox
    Friend WithEvents tabSetMisc As System.Windows.Forms.TabPage
    Friend WithEvents tabSetGP As System.Windows.Forms.TabPage
    Friend WithEvents nrDemoQuality As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabSetConnection As System.Windows.Forms.TabPage
    Friend WithEvents nrspaminterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tabMaplist As System.Windows.Forms.TabPage
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents tbxsponsorlogo As System.Windows.Forms.TextBox
    Friend WithEvents cbxdefaultpunish As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents nrmaxnrplayers As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrreservedslots As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrbotcount As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrmaxspamflagcount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents nrbotratio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents nrbotdifficulty As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents tabCOOP As System.Windows.Forms.TabPage
    Friend WithEvents cbxPunk As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents tbxPort As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbxIIP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nrblockedtime As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxAdminscript As System.Windows.Forms.TextBox
    Friend WithEvents cbxNAT As System.Windows.Forms.CheckBox
    Friend WithEvents nrpunishtokick As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxServername As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxIP As System.Windows.Forms.TextBox
    Friend WithEvents tbxPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbxInternet As System.Windows.Forms.CheckBox
    Friend WithEvents tbxGameSpy As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cbxTeamVote As System.Windows.Forms.CheckBox
    Friend WithEvents cbxpunish As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbxUseModSettings As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents btnChooseExe As System.Windows.Forms.Button
    Friend WithEvents tbxBF2ExecutablePath As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same empty-selection rule as lbxAvailMaps applies: SelectedIndex is -1 until the user or
    ''' code picks a row.
    ''' </summary>
    Friend WithEvents lbxMods As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblSettingsFilePath As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnListDown As System.Windows.Forms.Button
    Friend WithEvents nrteamratio As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabVoting As System.Windows.Forms.TabPage
    Friend WithEvents btnListUp As System.Windows.Forms.Button
    Friend WithEvents cbxOverride As System.Windows.Forms.CheckBox
    Friend WithEvents tbxMaplistpath As System.Windows.Forms.TextBox
    Friend WithEvents tbSettingspath As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cbxFFMines As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ContextMenu appears only when it is assigned to a control's ContextMenu property or shown
    ''' through its Show method.
    ''' </summary>
    Friend WithEvents maincontextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents cbxautobalance As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveconfigas As System.Windows.Forms.Button
    Friend WithEvents tbxWelcome As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnLoadconfig As System.Windows.Forms.Button
    Friend WithEvents btnSaveconfig As System.Windows.Forms.Button
    ''' <summary>
    ''' The hour, minute and second spinners each keep their own Decimal value and range. Any
    ''' combined duration must be worked out from all three values.
    ''' </summary>
    Friend WithEvents nrmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrsec As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrhour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents nrscorelimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents nrvehiclesplashff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents nrtimemaprestart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents nrsoldiersplashff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents nrvehicleff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents nrrndspermap As System.Windows.Forms.NumericUpDown
    Friend WithEvents nrsoldierff As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabFF As System.Windows.Forms.TabPage
    Friend WithEvents tbxcommunitylogo As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents nrTicketratio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tbxSponsortext As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region


#Region " Variables "

    ''' <summary>
    ''' Class-level Dim fields are Private to Form1 and belong to each form instance. These Strings
    ''' start as Nothing. Concatenating one with &amp; treats Nothing as an empty string, but
    ''' calling a member such as .Length on it throws NullReferenceException.
    ''' </summary>
    Dim bootpath As String
    Dim bf2Path As String
    Dim modsDirPath As String
    ''' <summary>
    ''' serverUp starts as False and serverUpTime starts as 0. An Integer can hold at most
    ''' 2,147,483,647, and adding past that with the default integer overflow checks throws
    ''' OverflowException.
    ''' </summary>
    Dim serverUp As Boolean
    Dim serverUpTime As Integer
    ''' <summary>
    ''' These flags all start as False and keep their value between events. Every handler on this
    ''' form instance shares one copy of each flag, so the order in which handlers set and clear
    ''' them matters.
    ''' </summary>
    Dim mapavail As Boolean
    Dim sizechangeallow As Boolean
    Dim crashallow As Boolean
    Dim changeflag As Boolean

    'Native windows message stuff
    Declare Unicode Function SetForegroundWindow Lib "user32.dll" (ByVal handle As IntPtr) As Boolean
    ''' <summary>
    ''' A Declare with no access modifier is Public and implicitly Shared, so both user32 functions
    ''' can be called without a form instance. For ShowWindow, nCmd takes a Win32 SW_ command value,
    ''' and the result tells whether the window was visible before the call, not whether the call
    ''' worked. SetForegroundWindow returns False when Windows refuses to change the foreground
    ''' window. The Unicode modifier affects only string marshaling, and neither function takes a
    ''' string.
    ''' </summary>
    Declare Unicode Function ShowWindow Lib "user32.dll" (ByVal handle As IntPtr, ByVal nCmd As Integer) As Boolean

    ''' <summary>
    ''' Both paths stay Nothing until assigned. Passing Nothing to System.IO.File methods throws
    ''' ArgumentNullException.
    ''' </summary>
    Dim configFilePath As String
    Dim mapListFilePath As String

    ''' <summary>
    ''' The field stays Nothing until a Process is assigned, so its members need a Nothing check
    ''' first. Reading HasExited or calling Kill on a Process object with no associated process
    ''' throws InvalidOperationException. A started Process keeps an operating-system handle until
    ''' it is disposed.
    ''' </summary>
    Dim serverProcess As Process

#End Region

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panConnection = New System.Windows.Forms.Panel()
        Me.panSettings = New System.Windows.Forms.Panel()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menuConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSensors = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panSetup = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdDisconnect = New System.Windows.Forms.Button()
        Me.cmbBaud = New System.Windows.Forms.ComboBox()
        Me.cmbCOM = New System.Windows.Forms.ComboBox()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtConInfo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SensorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPasswordService = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labPrintSpeed = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numYshift = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbPrintSpeed = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbDensity = New System.Windows.Forms.ComboBox()
        Me.cmbTransportSpeed = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdSpeichernSetup = New System.Windows.Forms.Button()
        Me.radPrintKeyNo = New System.Windows.Forms.RadioButton()
        Me.radPrintKeyYes = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdDefSettings = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numUrefFeeder = New System.Windows.Forms.NumericUpDown()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.cmdGoFeederOutput = New System.Windows.Forms.Button()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtRSensor4 = New System.Windows.Forms.TextBox()
        Me.numUrefTSensor4 = New System.Windows.Forms.NumericUpDown()
        Me.cmdTestFeederHome = New System.Windows.Forms.Button()
        Me.cmdTestDruckwalze = New System.Windows.Forms.Button()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.chkTestmode = New System.Windows.Forms.CheckBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.cmdDefDispenserDelay = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.numDispenserDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.radEnglish = New System.Windows.Forms.RadioButton()
        Me.radGerman = New System.Windows.Forms.RadioButton()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.numUrefStepperFP = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numUrefAufwickler = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.numUrefStepperHP = New System.Windows.Forms.NumericUpDown()
        Me.numEndPosition = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numTofPosition = New System.Windows.Forms.NumericUpDown()
        Me.cmdDefUrefAufwickler = New System.Windows.Forms.Button()
        Me.cmdDefUrefStepperHP = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmdDefUrefStepperFP = New System.Windows.Forms.Button()
        Me.cmdDefEndPosition = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdDefTofPosition = New System.Windows.Forms.Button()
        Me.panSensors = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmdGoCardSynchr = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtRSensor2 = New System.Windows.Forms.TextBox()
        Me.numUrefTSensor2 = New System.Windows.Forms.NumericUpDown()
        Me.cmdGoCardInput = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.numUrefTSensor1 = New System.Windows.Forms.NumericUpDown()
        Me.txtRSensor1 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.panSystem = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtTypeBoard = New System.Windows.Forms.TextBox()
        Me.txtTypeDevice = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmdClearMacro = New System.Windows.Forms.Button()
        Me.cmdClearSetup = New System.Windows.Forms.Button()
        Me.chkMakro = New System.Windows.Forms.CheckBox()
        Me.chkSetup = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmdClearEEPROM = New System.Windows.Forms.Button()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.labMessage = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtAdrRDK1 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cmbFehlertoleranz = New System.Windows.Forms.ComboBox()
        Me.chkTagLesen = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtCtrPrint = New System.Windows.Forms.TextBox()
        Me.panTest = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.menuTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdDruckwalzeClose = New System.Windows.Forms.Button()
        Me.cmdTestTransportgeschwindigkeit = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cmdTestFolientransport = New System.Windows.Forms.Button()
        Me.ToolStripMenuPasswordAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSpeichernSensors = New System.Windows.Forms.Button()
        Me.cmdTestDruckgeschwindigkeit = New System.Windows.Forms.Button()
        Me.cmdTestFeederFront = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdDruckwalze = New System.Windows.Forms.Button()
        Me.cmdDruckwalzeOpen = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ManualSlidePrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeldatroOnTheWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutSlideControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkSkip = New System.Windows.Forms.CheckBox()
        Me.chkTKoff = New System.Windows.Forms.CheckBox()
        Me.panTransparent = New System.Windows.Forms.Panel()
        Me.radTransparentNo = New System.Windows.Forms.RadioButton()
        Me.radTransparentYes = New System.Windows.Forms.RadioButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.panDisplay = New System.Windows.Forms.Panel()
        Me.cmdDisplayRefreshLive = New System.Windows.Forms.Button()
        Me.panDisplayStandard = New System.Windows.Forms.Panel()
        Me.labDisplayLine1 = New System.Windows.Forms.Label()
        Me.cmdDisplayRefresh = New System.Windows.Forms.Button()
        Me.panDisplayF1 = New System.Windows.Forms.Panel()
        Me.labDisplayTypeDevice = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.labDisplayTagInfo = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.labDisplayTagKennungSoll = New System.Windows.Forms.Label()
        Me.labDisplayTagKennungIst = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.labDisplayCtrPrint = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.cmdDisplayClear = New System.Windows.Forms.Button()
        Me.cmdDisplayF1 = New System.Windows.Forms.Button()
        Me.cmdDisplayDC = New System.Windows.Forms.Button()
        Me.cmdDisplayFF = New System.Windows.Forms.Button()
        Me.labDisplayStatus = New System.Windows.Forms.Label()
        Me.FirmwareUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SlideControlUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParameterUploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.labVersionsCheckSC = New System.Windows.Forms.Label()
        Me.labVersionsCheckFW = New System.Windows.Forms.Label()
        Me.cmdInit = New System.Windows.Forms.Button()
        Me.numTagKennung = New System.Windows.Forms.NumericUpDown()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.numXshift = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numHigh = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFoilType = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.numContrast = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtCtrPrint_ = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numFoilSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.cmdGoCardOutput = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtRSensor3 = New System.Windows.Forms.TextBox()
        Me.numUrefTSensor3 = New System.Windows.Forms.NumericUpDown()
        Me.numTestFoilSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cmdTestFoil = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.labStrobe = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.numResistor = New System.Windows.Forms.NumericUpDown()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cmdTestFeederBack = New System.Windows.Forms.Button()
        Me.cmdDefUrefFeeder = New System.Windows.Forms.Button()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.panDisplay.SuspendLayout()
        Me.panDisplayStandard.SuspendLayout()
        Me.panDisplayF1.SuspendLayout()
        Me.panConnection.SuspendLayout()
        Me.panSettings.SuspendLayout()
        Me.panSetup.SuspendLayout()
        Me.panSensors.SuspendLayout()
        Me.panTest.SuspendLayout()
        Me.panSystem.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.panTransparent.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYshift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefFeeder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDispenserDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefStepperFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefAufwickler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefStepperHP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTofPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTagKennung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numXshift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFoilSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUrefTSensor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestFoilSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numResistor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(794, 24)
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Text = "Exit"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectionToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.SetupToolStripMenuItem, Me.SensorsToolStripMenuItem, Me.TestToolStripMenuItem, Me.SystemToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Text = "Edit"
        '
        'ConnectionToolStripMenuItem
        '
        Me.ConnectionToolStripMenuItem.Name = "ConnectionToolStripMenuItem"
        Me.ConnectionToolStripMenuItem.Text = "Connection"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Enabled = False
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Enabled = False
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'SensorsToolStripMenuItem
        '
        Me.SensorsToolStripMenuItem.Enabled = False
        Me.SensorsToolStripMenuItem.Name = "SensorsToolStripMenuItem"
        Me.SensorsToolStripMenuItem.Text = "Sensors"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Enabled = False
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'SystemToolStripMenuItem
        '
        Me.SystemToolStripMenuItem.Enabled = False
        Me.SystemToolStripMenuItem.Name = "SystemToolStripMenuItem"
        Me.SystemToolStripMenuItem.Text = "System"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuPasswordService, Me.ToolStripMenuPasswordAdmin, Me.FirmwareToolStripMenuItem, Me.FirmwareUpdateToolStripMenuItem, Me.SlideControlUpdateToolStripMenuItem, Me.ParameterUploadToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'ToolStripMenuPasswordService
        '
        Me.ToolStripMenuPasswordService.Name = "ToolStripMenuPasswordService"
        Me.ToolStripMenuPasswordService.Text = "Password service"
        '
        'ToolStripMenuPasswordAdmin
        '
        Me.ToolStripMenuPasswordAdmin.Name = "ToolStripMenuPasswordAdmin"
        Me.ToolStripMenuPasswordAdmin.Text = "Password admin"
        '
        'FirmwareToolStripMenuItem
        '
        Me.FirmwareToolStripMenuItem.Name = "FirmwareToolStripMenuItem"
        Me.FirmwareToolStripMenuItem.Text = "Firmware"
        '
        'FirmwareUpdateToolStripMenuItem
        '
        Me.FirmwareUpdateToolStripMenuItem.Name = "FirmwareUpdateToolStripMenuItem"
        Me.FirmwareUpdateToolStripMenuItem.Text = "Firmware update"
        '
        'SlideControlUpdateToolStripMenuItem
        '
        Me.SlideControlUpdateToolStripMenuItem.Name = "SlideControlUpdateToolStripMenuItem"
        Me.SlideControlUpdateToolStripMenuItem.Text = "SlideControl update"
        '
        'ParameterUploadToolStripMenuItem
        '
        Me.ParameterUploadToolStripMenuItem.Name = "ParameterUploadToolStripMenuItem"
        Me.ParameterUploadToolStripMenuItem.Text = "Parameter upload"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualSlidePrinterToolStripMenuItem, Me.VeldatroOnTheWebToolStripMenuItem, Me.AboutSlideControlToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Text = "Help"
        '
        'ManualSlidePrinterToolStripMenuItem
        '
        Me.ManualSlidePrinterToolStripMenuItem.Name = "ManualSlidePrinterToolStripMenuItem"
        Me.ManualSlidePrinterToolStripMenuItem.Text = "Manual"
        '
        'VeldatroOnTheWebToolStripMenuItem
        '
        Me.VeldatroOnTheWebToolStripMenuItem.Name = "VeldatroOnTheWebToolStripMenuItem"
        Me.VeldatroOnTheWebToolStripMenuItem.Text = "On the web"
        '
        'AboutSlideControlToolStripMenuItem
        '
        Me.AboutSlideControlToolStripMenuItem.Name = "AboutSlideControlToolStripMenuItem"
        Me.AboutSlideControlToolStripMenuItem.Text = "About"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuConnection, Me.menuSetting, Me.menuSetup, Me.menuSensors, Me.menuTest, Me.menuSystem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 27)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(220, 160)
        '
        'menuConnection
        '
        Me.menuConnection.AutoSize = False
        Me.menuConnection.Name = "menuConnection"
        Me.menuConnection.Size = New System.Drawing.Size(212, 24)
        Me.menuConnection.Text = "Connection"
        '
        'menuSetting
        '
        Me.menuSetting.AutoSize = False
        Me.menuSetting.Name = "menuSetting"
        Me.menuSetting.Size = New System.Drawing.Size(212, 24)
        Me.menuSetting.Text = "Settings"
        '
        'menuSetup
        '
        Me.menuSetup.AutoSize = False
        Me.menuSetup.Name = "menuSetup"
        Me.menuSetup.Size = New System.Drawing.Size(212, 24)
        Me.menuSetup.Text = "Setup"
        '
        'menuSensors
        '
        Me.menuSensors.AutoSize = False
        Me.menuSensors.Name = "menuSensors"
        Me.menuSensors.Size = New System.Drawing.Size(212, 24)
        Me.menuSensors.Text = "Sensors"
        '
        'menuTest
        '
        Me.menuTest.AutoSize = False
        Me.menuTest.Name = "menuTest"
        Me.menuTest.Size = New System.Drawing.Size(212, 24)
        Me.menuTest.Text = "Test"
        '
        'menuSystem
        '
        Me.menuSystem.AutoSize = False
        Me.menuSystem.Name = "menuSystem"
        Me.menuSystem.Size = New System.Drawing.Size(212, 24)
        Me.menuSystem.Text = "System"
        '
        'panDisplay
        '
        Me.panDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDisplay.Controls.Add(Me.panDisplayStandard)
        Me.panDisplay.Controls.Add(Me.panDisplayF1)
        Me.panDisplay.Controls.Add(Me.cmdDisplayRefresh)
        Me.panDisplay.Controls.Add(Me.cmdDisplayRefreshLive)
        Me.panDisplay.Controls.Add(Me.cmdDisplayF1)
        Me.panDisplay.Controls.Add(Me.cmdDisplayClear)
        Me.panDisplay.Controls.Add(Me.cmdDisplayFF)
        Me.panDisplay.Controls.Add(Me.cmdDisplayDC)
        Me.panDisplay.Location = New System.Drawing.Point(3, 192)
        Me.panDisplay.Name = "panDisplay"
        Me.panDisplay.Size = New System.Drawing.Size(220, 196)
        '
        'panDisplayStandard
        '
        Me.panDisplayStandard.Controls.Add(Me.labDisplayLine1)
        Me.panDisplayStandard.Controls.Add(Me.labDisplayStatus)
        Me.panDisplayStandard.Location = New System.Drawing.Point(3, 3)
        Me.panDisplayStandard.Name = "panDisplayStandard"
        Me.panDisplayStandard.Size = New System.Drawing.Size(212, 124)
        '
        'labDisplayLine1
        '
        Me.labDisplayLine1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labDisplayLine1.Location = New System.Drawing.Point(3, 6)
        Me.labDisplayLine1.Name = "labDisplayLine1"
        Me.labDisplayLine1.Size = New System.Drawing.Size(206, 48)
        '
        'labDisplayStatus
        '
        Me.labDisplayStatus.Location = New System.Drawing.Point(3, 62)
        Me.labDisplayStatus.Name = "labDisplayStatus"
        Me.labDisplayStatus.Size = New System.Drawing.Size(206, 56)
        '
        'panDisplayF1
        '
        Me.panDisplayF1.Controls.Add(Me.Label52)
        Me.panDisplayF1.Controls.Add(Me.labDisplayTypeDevice)
        Me.panDisplayF1.Controls.Add(Me.Label126)
        Me.panDisplayF1.Controls.Add(Me.labDisplayCtrPrint)
        Me.panDisplayF1.Controls.Add(Me.Label127)
        Me.panDisplayF1.Controls.Add(Me.labDisplayTagKennungIst)
        Me.panDisplayF1.Controls.Add(Me.labDisplayTagKennungSoll)
        Me.panDisplayF1.Controls.Add(Me.Label130)
        Me.panDisplayF1.Controls.Add(Me.labDisplayTagInfo)
        Me.panDisplayF1.Location = New System.Drawing.Point(3, 3)
        Me.panDisplayF1.Name = "panDisplayF1"
        Me.panDisplayF1.Size = New System.Drawing.Size(212, 124)
        Me.panDisplayF1.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 6)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Device:"
        '
        'labDisplayTypeDevice
        '
        Me.labDisplayTypeDevice.Location = New System.Drawing.Point(72, 6)
        Me.labDisplayTypeDevice.Name = "labDisplayTypeDevice"
        Me.labDisplayTypeDevice.Size = New System.Drawing.Size(136, 16)
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(3, 28)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "Prints:"
        '
        'labDisplayCtrPrint
        '
        Me.labDisplayCtrPrint.Location = New System.Drawing.Point(72, 28)
        Me.labDisplayCtrPrint.Name = "labDisplayCtrPrint"
        Me.labDisplayCtrPrint.Size = New System.Drawing.Size(136, 16)
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(3, 50)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "Tag code:"
        '
        'labDisplayTagKennungIst
        '
        Me.labDisplayTagKennungIst.Location = New System.Drawing.Point(72, 50)
        Me.labDisplayTagKennungIst.Name = "labDisplayTagKennungIst"
        Me.labDisplayTagKennungIst.Size = New System.Drawing.Size(50, 16)
        '
        'labDisplayTagKennungSoll
        '
        Me.labDisplayTagKennungSoll.Location = New System.Drawing.Point(124, 50)
        Me.labDisplayTagKennungSoll.Name = "labDisplayTagKennungSoll"
        Me.labDisplayTagKennungSoll.Size = New System.Drawing.Size(84, 16)
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(3, 72)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "Tag info:"
        '
        'labDisplayTagInfo
        '
        Me.labDisplayTagInfo.Location = New System.Drawing.Point(72, 72)
        Me.labDisplayTagInfo.Name = "labDisplayTagInfo"
        Me.labDisplayTagInfo.Size = New System.Drawing.Size(136, 46)
        '
        'cmdDisplayRefresh
        '
        Me.cmdDisplayRefresh.Location = New System.Drawing.Point(3, 132)
        Me.cmdDisplayRefresh.Name = "cmdDisplayRefresh"
        Me.cmdDisplayRefresh.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayRefresh.Text = "Refresh"
        '
        'cmdDisplayRefreshLive
        '
        Me.cmdDisplayRefreshLive.Location = New System.Drawing.Point(74, 132)
        Me.cmdDisplayRefreshLive.Name = "cmdDisplayRefreshLive"
        Me.cmdDisplayRefreshLive.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayRefreshLive.Text = "Live"
        '
        'cmdDisplayF1
        '
        Me.cmdDisplayF1.Location = New System.Drawing.Point(145, 132)
        Me.cmdDisplayF1.Name = "cmdDisplayF1"
        Me.cmdDisplayF1.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayF1.Text = "F1"
        '
        'cmdDisplayClear
        '
        Me.cmdDisplayClear.Location = New System.Drawing.Point(3, 162)
        Me.cmdDisplayClear.Name = "cmdDisplayClear"
        Me.cmdDisplayClear.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayClear.Text = "Clear"
        '
        'cmdDisplayFF
        '
        Me.cmdDisplayFF.Location = New System.Drawing.Point(74, 162)
        Me.cmdDisplayFF.Name = "cmdDisplayFF"
        Me.cmdDisplayFF.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayFF.Text = "FF"
        '
        'cmdDisplayDC
        '
        Me.cmdDisplayDC.Location = New System.Drawing.Point(145, 162)
        Me.cmdDisplayDC.Name = "cmdDisplayDC"
        Me.cmdDisplayDC.Size = New System.Drawing.Size(68, 25)
        Me.cmdDisplayDC.Text = "DC"
        '
        'panConnection
        '
        Me.panConnection.Controls.Add(Me.Panel2)
        Me.panConnection.Controls.Add(Me.Panel1)
        Me.panConnection.Controls.Add(Me.PictureBox1)
        Me.panConnection.Location = New System.Drawing.Point(228, 27)
        Me.panConnection.Name = "panConnection"
        Me.panConnection.Size = New System.Drawing.Size(560, 480)
        '
        'panSettings
        '
        Me.panSettings.Controls.Add(Me.Panel4)
        Me.panSettings.Controls.Add(Me.Panel3)
        Me.panSettings.Controls.Add(Me.Label15)
        Me.panSettings.Controls.Add(Me.Panel6)
        Me.panSettings.Controls.Add(Me.Panel38)
        Me.panSettings.Controls.Add(Me.panTransparent)
        Me.panSettings.Controls.Add(Me.chkTestmode)
        Me.panSettings.Controls.Add(Me.chkSkip)
        Me.panSettings.Controls.Add(Me.chkTKoff)
        Me.panSettings.Controls.Add(Me.cmdDefSettings)
        Me.panSettings.Controls.Add(Me.Label16)
        Me.panSettings.Location = New System.Drawing.Point(228, 27)
        Me.panSettings.Name = "panSettings"
        Me.panSettings.Size = New System.Drawing.Size(560, 480)
        '
        'panSetup
        '
        Me.panSetup.Controls.Add(Me.Panel8)
        Me.panSetup.Controls.Add(Me.Panel9)
        Me.panSetup.Controls.Add(Me.Panel31)
        Me.panSetup.Location = New System.Drawing.Point(228, 27)
        Me.panSetup.Name = "panSetup"
        Me.panSetup.Size = New System.Drawing.Size(560, 480)
        '
        'panSensors
        '
        Me.panSensors.Controls.Add(Me.Panel10)
        Me.panSensors.Controls.Add(Me.Panel15)
        Me.panSensors.Controls.Add(Me.cmdSpeichernSensors)
        Me.panSensors.Controls.Add(Me.Label76)
        Me.panSensors.Location = New System.Drawing.Point(228, 27)
        Me.panSensors.Name = "panSensors"
        Me.panSensors.Size = New System.Drawing.Size(560, 480)
        '
        'panTest
        '
        Me.panTest.Controls.Add(Me.Panel29)
        Me.panTest.Controls.Add(Me.Panel19)
        Me.panTest.Location = New System.Drawing.Point(228, 27)
        Me.panTest.Name = "panTest"
        Me.panTest.Size = New System.Drawing.Size(560, 480)
        '
        'panSystem
        '
        Me.panSystem.Controls.Add(Me.Panel21)
        Me.panSystem.Controls.Add(Me.Panel17)
        Me.panSystem.Controls.Add(Me.Panel22)
        Me.panSystem.Controls.Add(Me.Panel5)
        Me.panSystem.Controls.Add(Me.Panel30)
        Me.panSystem.Location = New System.Drawing.Point(228, 27)
        Me.panSystem.Name = "panSystem"
        Me.panSystem.Size = New System.Drawing.Size(560, 480)
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmbCOM)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cmbBaud)
        Me.Panel2.Controls.Add(Me.cmdConnect)
        Me.Panel2.Controls.Add(Me.cmdDisconnect)
        Me.Panel2.Location = New System.Drawing.Point(10, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(540, 110)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Interface"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "COM port"
        '
        'cmbCOM
        '
        Me.cmbCOM.Location = New System.Drawing.Point(120, 34)
        Me.cmbCOM.Name = "cmbCOM"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Baud rate"
        '
        'cmbBaud
        '
        Me.cmbBaud.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cmbBaud.Location = New System.Drawing.Point(120, 69)
        Me.cmbBaud.Name = "cmbBaud"
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(300, 32)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(110, 25)
        Me.cmdConnect.Text = "Connect"
        '
        'cmdDisconnect
        '
        Me.cmdDisconnect.Location = New System.Drawing.Point(300, 67)
        Me.cmdDisconnect.Name = "cmdDisconnect"
        Me.cmdDisconnect.Size = New System.Drawing.Size(110, 25)
        Me.cmdDisconnect.Text = "Disconnect"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtConInfo)
        Me.Panel1.Controls.Add(Me.labVersionsCheckFW)
        Me.Panel1.Controls.Add(Me.labVersionsCheckSC)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Location = New System.Drawing.Point(10, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 150)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Device"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Firmware"
        '
        'txtConInfo
        '
        Me.txtConInfo.Location = New System.Drawing.Point(120, 34)
        Me.txtConInfo.Name = "txtConInfo"
        Me.txtConInfo.ReadOnly = True
        Me.txtConInfo.Size = New System.Drawing.Size(300, 20)
        '
        'labVersionsCheckFW
        '
        Me.labVersionsCheckFW.Location = New System.Drawing.Point(120, 62)
        Me.labVersionsCheckFW.Name = "labVersionsCheckFW"
        Me.labVersionsCheckFW.Size = New System.Drawing.Size(300, 18)
        '
        'labVersionsCheckSC
        '
        Me.labVersionsCheckSC.Location = New System.Drawing.Point(120, 84)
        Me.labVersionsCheckSC.Name = "labVersionsCheckSC"
        Me.labVersionsCheckSC.Size = New System.Drawing.Size(300, 18)
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(620, 512)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmdReset
        '
        Me.cmdReset.Location = New System.Drawing.Point(240, 110)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(110, 25)
        Me.cmdReset.Text = "Reset"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 290)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(540, 180)
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.cmbDensity)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.numWidth)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.numHigh)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Me.numContrast)
        Me.Panel4.Controls.Add(Me.Label60)
        Me.Panel4.Controls.Add(Me.txtCtrPrint_)
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.numXshift)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.numYshift)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(10, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(540, 150)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Print image"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Density"
        '
        'cmbDensity
        '
        Me.cmbDensity.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbDensity.Location = New System.Drawing.Point(110, 34)
        Me.cmbDensity.Name = "cmbDensity"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Width"
        '
        'numWidth
        '
        Me.numWidth.Location = New System.Drawing.Point(110, 62)
        Me.numWidth.Name = "numWidth"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "mm"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Height"
        '
        'numHigh
        '
        Me.numHigh.Location = New System.Drawing.Point(110, 90)
        Me.numHigh.Name = "numHigh"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(235, 93)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "mm"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(10, 121)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Contrast"
        '
        'numContrast
        '
        Me.numContrast.Location = New System.Drawing.Point(110, 118)
        Me.numContrast.Name = "numContrast"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(290, 37)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Print counter"
        '
        'txtCtrPrint_
        '
        Me.txtCtrPrint_.Location = New System.Drawing.Point(380, 34)
        Me.txtCtrPrint_.Name = "txtCtrPrint_"
        Me.txtCtrPrint_.ReadOnly = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(290, 65)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "X shift"
        '
        'numXshift
        '
        Me.numXshift.Location = New System.Drawing.Point(380, 62)
        Me.numXshift.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numXshift.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.numXshift.Name = "numXshift"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(505, 65)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "mm"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(290, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Y shift"
        '
        'numYshift
        '
        Me.numYshift.Location = New System.Drawing.Point(380, 90)
        Me.numYshift.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numYshift.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.numYshift.Name = "numYshift"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(505, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "mm"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label50)
        Me.Panel3.Controls.Add(Me.cmbFoilType)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.numFoilSpeed)
        Me.Panel3.Controls.Add(Me.cmdTestFolientransport)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Location = New System.Drawing.Point(10, 170)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(540, 92)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Foil"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(10, 37)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Foil type"
        '
        'cmbFoilType
        '
        Me.cmbFoilType.Items.AddRange(New Object() {"RAX", "TF73", "TF55", "D106A", "D106C", "L53"})
        Me.cmbFoilType.Location = New System.Drawing.Point(110, 34)
        Me.cmbFoilType.Name = "cmbFoilType"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Foil speed"
        '
        'numFoilSpeed
        '
        Me.numFoilSpeed.Location = New System.Drawing.Point(110, 62)
        Me.numFoilSpeed.Name = "numFoilSpeed"
        '
        'cmdTestFolientransport
        '
        Me.cmdTestFolientransport.Location = New System.Drawing.Point(290, 32)
        Me.cmdTestFolientransport.Name = "cmdTestFolientransport"
        Me.cmdTestFolientransport.Size = New System.Drawing.Size(120, 25)
        Me.cmdTestFolientransport.Text = "Foil transport"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(415, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "(hold to run)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Options"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.radPrintKeyNo)
        Me.Panel6.Controls.Add(Me.radPrintKeyYes)
        Me.Panel6.Location = New System.Drawing.Point(10, 292)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(170, 80)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Print key"
        '
        'radPrintKeyNo
        '
        Me.radPrintKeyNo.Location = New System.Drawing.Point(10, 26)
        Me.radPrintKeyNo.Name = "radPrintKeyNo"
        Me.radPrintKeyNo.Text = "No"
        '
        'radPrintKeyYes
        '
        Me.radPrintKeyYes.Location = New System.Drawing.Point(10, 50)
        Me.radPrintKeyYes.Name = "radPrintKeyYes"
        Me.radPrintKeyYes.Text = "Yes"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label81)
        Me.Panel38.Controls.Add(Me.radEnglish)
        Me.Panel38.Controls.Add(Me.radGerman)
        Me.Panel38.Location = New System.Drawing.Point(190, 292)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(170, 80)
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(6, 6)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "Language"
        '
        'radEnglish
        '
        Me.radEnglish.Location = New System.Drawing.Point(10, 26)
        Me.radEnglish.Name = "radEnglish"
        Me.radEnglish.Text = "English"
        '
        'radGerman
        '
        Me.radGerman.Location = New System.Drawing.Point(10, 50)
        Me.radGerman.Name = "radGerman"
        Me.radGerman.Text = "German"
        '
        'panTransparent
        '
        Me.panTransparent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTransparent.Controls.Add(Me.Label46)
        Me.panTransparent.Controls.Add(Me.radTransparentNo)
        Me.panTransparent.Controls.Add(Me.radTransparentYes)
        Me.panTransparent.Location = New System.Drawing.Point(370, 292)
        Me.panTransparent.Name = "panTransparent"
        Me.panTransparent.Size = New System.Drawing.Size(180, 80)
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 6)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Transparent"
        '
        'radTransparentNo
        '
        Me.radTransparentNo.Location = New System.Drawing.Point(10, 26)
        Me.radTransparentNo.Name = "radTransparentNo"
        Me.radTransparentNo.Text = "No"
        '
        'radTransparentYes
        '
        Me.radTransparentYes.Location = New System.Drawing.Point(10, 50)
        Me.radTransparentYes.Name = "radTransparentYes"
        Me.radTransparentYes.Text = "Yes"
        '
        'chkTestmode
        '
        Me.chkTestmode.Location = New System.Drawing.Point(10, 384)
        Me.chkTestmode.Name = "chkTestmode"
        Me.chkTestmode.Text = "Test mode"
        '
        'chkSkip
        '
        Me.chkSkip.Location = New System.Drawing.Point(190, 384)
        Me.chkSkip.Name = "chkSkip"
        Me.chkSkip.Text = "Skip echo"
        '
        'chkTKoff
        '
        Me.chkTKoff.AutoSize = True
        Me.chkTKoff.Location = New System.Drawing.Point(370, 384)
        Me.chkTKoff.Name = "chkTKoff"
        Me.chkTKoff.Text = "Temperature comp. off"
        '
        'cmdDefSettings
        '
        Me.cmdDefSettings.Location = New System.Drawing.Point(10, 420)
        Me.cmdDefSettings.Name = "cmdDefSettings"
        Me.cmdDefSettings.Size = New System.Drawing.Size(110, 25)
        Me.cmdDefSettings.Text = "Defaults"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(130, 426)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Changes are stored at once."
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Controls.Add(Me.Label32)
        Me.Panel8.Controls.Add(Me.Label34)
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.numTofPosition)
        Me.Panel8.Controls.Add(Me.cmdDefTofPosition)
        Me.Panel8.Controls.Add(Me.Label33)
        Me.Panel8.Controls.Add(Me.numEndPosition)
        Me.Panel8.Controls.Add(Me.cmdDefEndPosition)
        Me.Panel8.Controls.Add(Me.Label79)
        Me.Panel8.Controls.Add(Me.numDispenserDelay)
        Me.Panel8.Controls.Add(Me.Label80)
        Me.Panel8.Controls.Add(Me.cmdDefDispenserDelay)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Controls.Add(Me.numUrefStepperFP)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.cmdDefUrefStepperFP)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Controls.Add(Me.numUrefStepperHP)
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Controls.Add(Me.cmdDefUrefStepperHP)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Controls.Add(Me.numUrefAufwickler)
        Me.Panel8.Controls.Add(Me.Label36)
        Me.Panel8.Controls.Add(Me.cmdDefUrefAufwickler)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.numUrefFeeder)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.cmdDefUrefFeeder)
        Me.Panel8.Location = New System.Drawing.Point(10, 10)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(540, 250)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Positions and references"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(190, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Value"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(350, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Default"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 51)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Top of form"
        '
        'numTofPosition
        '
        Me.numTofPosition.Location = New System.Drawing.Point(190, 48)
        Me.numTofPosition.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numTofPosition.Name = "numTofPosition"
        '
        'cmdDefTofPosition
        '
        Me.cmdDefTofPosition.Location = New System.Drawing.Point(350, 47)
        Me.cmdDefTofPosition.Name = "cmdDefTofPosition"
        Me.cmdDefTofPosition.Text = "240"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(10, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "End position"
        '
        'numEndPosition
        '
        Me.numEndPosition.Location = New System.Drawing.Point(190, 76)
        Me.numEndPosition.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numEndPosition.Name = "numEndPosition"
        '
        'cmdDefEndPosition
        '
        Me.cmdDefEndPosition.Location = New System.Drawing.Point(350, 75)
        Me.cmdDefEndPosition.Name = "cmdDefEndPosition"
        Me.cmdDefEndPosition.Text = "240"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(10, 107)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Dispenser delay"
        '
        'numDispenserDelay
        '
        Me.numDispenserDelay.Location = New System.Drawing.Point(190, 104)
        Me.numDispenserDelay.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numDispenserDelay.Name = "numDispenserDelay"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(315, 107)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "ms"
        '
        'cmdDefDispenserDelay
        '
        Me.cmdDefDispenserDelay.Location = New System.Drawing.Point(350, 103)
        Me.cmdDefDispenserDelay.Name = "cmdDefDispenserDelay"
        Me.cmdDefDispenserDelay.Text = "40"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 135)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Stepper reference FP"
        '
        'numUrefStepperFP
        '
        Me.numUrefStepperFP.Location = New System.Drawing.Point(190, 132)
        Me.numUrefStepperFP.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefStepperFP.Name = "numUrefStepperFP"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(315, 135)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "mV"
        '
        'cmdDefUrefStepperFP
        '
        Me.cmdDefUrefStepperFP.Location = New System.Drawing.Point(350, 131)
        Me.cmdDefUrefStepperFP.Name = "cmdDefUrefStepperFP"
        Me.cmdDefUrefStepperFP.Text = "2500"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 163)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Stepper reference HP"
        '
        'numUrefStepperHP
        '
        Me.numUrefStepperHP.Location = New System.Drawing.Point(190, 160)
        Me.numUrefStepperHP.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefStepperHP.Name = "numUrefStepperHP"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(315, 163)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "mV"
        '
        'cmdDefUrefStepperHP
        '
        Me.cmdDefUrefStepperHP.Location = New System.Drawing.Point(350, 159)
        Me.cmdDefUrefStepperHP.Name = "cmdDefUrefStepperHP"
        Me.cmdDefUrefStepperHP.Text = "2000"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(10, 191)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Winder reference"
        '
        'numUrefAufwickler
        '
        Me.numUrefAufwickler.Location = New System.Drawing.Point(190, 188)
        Me.numUrefAufwickler.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefAufwickler.Name = "numUrefAufwickler"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(315, 191)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "mV"
        '
        'cmdDefUrefAufwickler
        '
        Me.cmdDefUrefAufwickler.Location = New System.Drawing.Point(350, 187)
        Me.cmdDefUrefAufwickler.Name = "cmdDefUrefAufwickler"
        Me.cmdDefUrefAufwickler.Text = "2500"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 219)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Feeder reference"
        '
        'numUrefFeeder
        '
        Me.numUrefFeeder.Location = New System.Drawing.Point(190, 216)
        Me.numUrefFeeder.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefFeeder.Name = "numUrefFeeder"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(315, 219)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "mV"
        '
        'cmdDefUrefFeeder
        '
        Me.cmdDefUrefFeeder.Location = New System.Drawing.Point(350, 215)
        Me.cmdDefUrefFeeder.Name = "cmdDefUrefFeeder"
        Me.cmdDefUrefFeeder.Text = "2500"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.Label62)
        Me.Panel9.Controls.Add(Me.numResistor)
        Me.Panel9.Controls.Add(Me.Label74)
        Me.Panel9.Location = New System.Drawing.Point(10, 270)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(540, 62)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Print head"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(10, 33)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Resistor"
        '
        'numResistor
        '
        Me.numResistor.Location = New System.Drawing.Point(190, 30)
        Me.numResistor.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numResistor.Name = "numResistor"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(315, 33)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "Ohm"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label73)
        Me.Panel31.Controls.Add(Me.cmdSpeichernSetup)
        Me.Panel31.Controls.Add(Me.Label75)
        Me.Panel31.Location = New System.Drawing.Point(10, 342)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(540, 66)
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(6, 6)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "EEPROM"
        '
        'cmdSpeichernSetup
        '
        Me.cmdSpeichernSetup.Location = New System.Drawing.Point(10, 30)
        Me.cmdSpeichernSetup.Name = "cmdSpeichernSetup"
        Me.cmdSpeichernSetup.Size = New System.Drawing.Size(100, 25)
        Me.cmdSpeichernSetup.Text = "Speichern"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(120, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Changes are sent at once; Speichern stores them in the EEPROM."
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label41)
        Me.Panel10.Controls.Add(Me.Label42)
        Me.Panel10.Controls.Add(Me.Label54)
        Me.Panel10.Controls.Add(Me.Label39)
        Me.Panel10.Controls.Add(Me.numUrefTSensor1)
        Me.Panel10.Controls.Add(Me.txtRSensor1)
        Me.Panel10.Controls.Add(Me.Label40)
        Me.Panel10.Controls.Add(Me.cmdGoCardInput)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.numUrefTSensor2)
        Me.Panel10.Controls.Add(Me.txtRSensor2)
        Me.Panel10.Controls.Add(Me.Label38)
        Me.Panel10.Controls.Add(Me.cmdGoCardSynchr)
        Me.Panel10.Controls.Add(Me.Label65)
        Me.Panel10.Controls.Add(Me.numUrefTSensor3)
        Me.Panel10.Controls.Add(Me.txtRSensor3)
        Me.Panel10.Controls.Add(Me.Label67)
        Me.Panel10.Controls.Add(Me.cmdGoCardOutput)
        Me.Panel10.Controls.Add(Me.Label77)
        Me.Panel10.Controls.Add(Me.numUrefTSensor4)
        Me.Panel10.Controls.Add(Me.txtRSensor4)
        Me.Panel10.Controls.Add(Me.Label78)
        Me.Panel10.Controls.Add(Me.cmdGoFeederOutput)
        Me.Panel10.Location = New System.Drawing.Point(10, 10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(540, 166)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 6)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Sensor thresholds"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(150, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Threshold"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(280, 28)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Reading"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 51)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Card input"
        '
        'numUrefTSensor1
        '
        Me.numUrefTSensor1.Location = New System.Drawing.Point(150, 48)
        Me.numUrefTSensor1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensor1.Name = "numUrefTSensor1"
        '
        'txtRSensor1
        '
        Me.txtRSensor1.Location = New System.Drawing.Point(280, 48)
        Me.txtRSensor1.Name = "txtRSensor1"
        Me.txtRSensor1.ReadOnly = True
        Me.txtRSensor1.Size = New System.Drawing.Size(60, 20)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(345, 51)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "mV"
        '
        'cmdGoCardInput
        '
        Me.cmdGoCardInput.Location = New System.Drawing.Point(400, 47)
        Me.cmdGoCardInput.Name = "cmdGoCardInput"
        Me.cmdGoCardInput.Text = "Auto adjust"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(10, 79)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Card sync"
        '
        'numUrefTSensor2
        '
        Me.numUrefTSensor2.Location = New System.Drawing.Point(150, 76)
        Me.numUrefTSensor2.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensor2.Name = "numUrefTSensor2"
        '
        'txtRSensor2
        '
        Me.txtRSensor2.Location = New System.Drawing.Point(280, 76)
        Me.txtRSensor2.Name = "txtRSensor2"
        Me.txtRSensor2.ReadOnly = True
        Me.txtRSensor2.Size = New System.Drawing.Size(60, 20)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(345, 79)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "mV"
        '
        'cmdGoCardSynchr
        '
        Me.cmdGoCardSynchr.Location = New System.Drawing.Point(400, 75)
        Me.cmdGoCardSynchr.Name = "cmdGoCardSynchr"
        Me.cmdGoCardSynchr.Text = "Auto adjust"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(10, 107)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Card output"
        '
        'numUrefTSensor3
        '
        Me.numUrefTSensor3.Location = New System.Drawing.Point(150, 104)
        Me.numUrefTSensor3.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensor3.Name = "numUrefTSensor3"
        '
        'txtRSensor3
        '
        Me.txtRSensor3.Location = New System.Drawing.Point(280, 104)
        Me.txtRSensor3.Name = "txtRSensor3"
        Me.txtRSensor3.ReadOnly = True
        Me.txtRSensor3.Size = New System.Drawing.Size(60, 20)
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(345, 107)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "mV"
        '
        'cmdGoCardOutput
        '
        Me.cmdGoCardOutput.Location = New System.Drawing.Point(400, 103)
        Me.cmdGoCardOutput.Name = "cmdGoCardOutput"
        Me.cmdGoCardOutput.Text = "Auto adjust"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(10, 135)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "Feeder output"
        '
        'numUrefTSensor4
        '
        Me.numUrefTSensor4.Location = New System.Drawing.Point(150, 132)
        Me.numUrefTSensor4.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numUrefTSensor4.Name = "numUrefTSensor4"
        '
        'txtRSensor4
        '
        Me.txtRSensor4.Location = New System.Drawing.Point(280, 132)
        Me.txtRSensor4.Name = "txtRSensor4"
        Me.txtRSensor4.ReadOnly = True
        Me.txtRSensor4.Size = New System.Drawing.Size(60, 20)
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(345, 135)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "mV"
        '
        'cmdGoFeederOutput
        '
        Me.cmdGoFeederOutput.Location = New System.Drawing.Point(400, 131)
        Me.cmdGoFeederOutput.Name = "cmdGoFeederOutput"
        Me.cmdGoFeederOutput.Text = "Auto adjust"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label47)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Controls.Add(Me.Panel14)
        Me.Panel15.Controls.Add(Me.Panel13)
        Me.Panel15.Controls.Add(Me.Panel32)
        Me.Panel15.Controls.Add(Me.Panel12)
        Me.Panel15.Controls.Add(Me.Panel11)
        Me.Panel15.Controls.Add(Me.Panel7)
        Me.Panel15.Controls.Add(Me.Panel18)
        Me.Panel15.Controls.Add(Me.Panel34)
        Me.Panel15.Controls.Add(Me.Panel36)
        Me.Panel15.Location = New System.Drawing.Point(10, 186)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(540, 200)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 6)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Sensor status"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton1)
        Me.Panel16.Location = New System.Drawing.Point(10, 28)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoCheck = False
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Sensor 1 (card input)"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton2)
        Me.Panel14.Location = New System.Drawing.Point(10, 60)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoCheck = False
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Sensor 2 (card sync)"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton3)
        Me.Panel13.Location = New System.Drawing.Point(10, 92)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoCheck = False
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = "Sensor 3 (card output)"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.RadioButton4)
        Me.Panel32.Location = New System.Drawing.Point(10, 124)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoCheck = False
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "Sensor 4 (feeder output)"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton5)
        Me.Panel12.Location = New System.Drawing.Point(10, 156)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoCheck = False
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Text = "Sensor 5"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton6)
        Me.Panel11.Location = New System.Drawing.Point(275, 28)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoCheck = False
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Text = "Sensor 6"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton7)
        Me.Panel7.Location = New System.Drawing.Point(275, 60)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoCheck = False
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Text = "Sensor 7"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.RadioButton8)
        Me.Panel18.Location = New System.Drawing.Point(275, 92)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoCheck = False
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Text = "Sensor 8"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RadioButton9)
        Me.Panel34.Location = New System.Drawing.Point(275, 124)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoCheck = False
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Text = "Sensor 9"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.RadioButton10)
        Me.Panel36.Location = New System.Drawing.Point(275, 156)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoCheck = False
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Text = "Sensor 10"
        '
        'cmdSpeichernSensors
        '
        Me.cmdSpeichernSensors.Enabled = False
        Me.cmdSpeichernSensors.Location = New System.Drawing.Point(10, 396)
        Me.cmdSpeichernSensors.Name = "cmdSpeichernSensors"
        Me.cmdSpeichernSensors.Size = New System.Drawing.Size(100, 25)
        Me.cmdSpeichernSensors.Text = "Speichern"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(120, 402)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Changes are sent at once; Speichern stores them in the EEPROM."
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label70)
        Me.Panel29.Controls.Add(Me.Panel37)
        Me.Panel29.Controls.Add(Me.Panel35)
        Me.Panel29.Controls.Add(Me.Panel33)
        Me.Panel29.Controls.Add(Me.Panel24)
        Me.Panel29.Controls.Add(Me.Panel28)
        Me.Panel29.Controls.Add(Me.Panel27)
        Me.Panel29.Controls.Add(Me.Panel26)
        Me.Panel29.Controls.Add(Me.Panel25)
        Me.Panel29.Controls.Add(Me.Panel23)
        Me.Panel29.Controls.Add(Me.Panel20)
        Me.Panel29.Location = New System.Drawing.Point(10, 10)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(540, 200)
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Sensor status"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.RadioButton11)
        Me.Panel37.Location = New System.Drawing.Point(10, 28)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoCheck = False
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Text = "Sensor 1 (card input)"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.RadioButton12)
        Me.Panel35.Location = New System.Drawing.Point(10, 60)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoCheck = False
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Text = "Sensor 2 (card sync)"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.RadioButton13)
        Me.Panel33.Location = New System.Drawing.Point(10, 92)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoCheck = False
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Text = "Sensor 3 (card output)"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.RadioButton14)
        Me.Panel24.Location = New System.Drawing.Point(10, 124)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoCheck = False
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Text = "Sensor 4 (feeder output)"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.RadioButton15)
        Me.Panel28.Location = New System.Drawing.Point(10, 156)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoCheck = False
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Text = "Sensor 5"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton16)
        Me.Panel27.Location = New System.Drawing.Point(275, 28)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoCheck = False
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Text = "Sensor 6"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton17)
        Me.Panel26.Location = New System.Drawing.Point(275, 60)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoCheck = False
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Text = "Sensor 7"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton18)
        Me.Panel25.Location = New System.Drawing.Point(275, 92)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoCheck = False
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Text = "Sensor 8"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.RadioButton19)
        Me.Panel23.Location = New System.Drawing.Point(275, 124)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoCheck = False
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Text = "Sensor 9"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RadioButton20)
        Me.Panel20.Location = New System.Drawing.Point(275, 156)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(255, 26)
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoCheck = False
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Text = "Sensor 10"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label66)
        Me.Panel19.Controls.Add(Me.cmdTestTransportgeschwindigkeit)
        Me.Panel19.Controls.Add(Me.cmdTestDruckgeschwindigkeit)
        Me.Panel19.Controls.Add(Me.cmdTestFoil)
        Me.Panel19.Controls.Add(Me.Label68)
        Me.Panel19.Controls.Add(Me.numTestFoilSpeed)
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Controls.Add(Me.cmdTestFeederFront)
        Me.Panel19.Controls.Add(Me.cmdTestFeederBack)
        Me.Panel19.Controls.Add(Me.cmdTestFeederHome)
        Me.Panel19.Controls.Add(Me.Label18)
        Me.Panel19.Controls.Add(Me.cmdTestDruckwalze)
        Me.Panel19.Controls.Add(Me.cmdDruckwalzeOpen)
        Me.Panel19.Controls.Add(Me.cmdDruckwalzeClose)
        Me.Panel19.Controls.Add(Me.cmdDruckwalze)
        Me.Panel19.Controls.Add(Me.Label69)
        Me.Panel19.Location = New System.Drawing.Point(10, 220)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(540, 210)
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Motors"
        '
        'cmdTestTransportgeschwindigkeit
        '
        Me.cmdTestTransportgeschwindigkeit.Location = New System.Drawing.Point(10, 30)
        Me.cmdTestTransportgeschwindigkeit.Name = "cmdTestTransportgeschwindigkeit"
        Me.cmdTestTransportgeschwindigkeit.Size = New System.Drawing.Size(150, 25)
        Me.cmdTestTransportgeschwindigkeit.Text = "Transport speed"
        '
        'cmdTestDruckgeschwindigkeit
        '
        Me.cmdTestDruckgeschwindigkeit.Location = New System.Drawing.Point(170, 30)
        Me.cmdTestDruckgeschwindigkeit.Name = "cmdTestDruckgeschwindigkeit"
        Me.cmdTestDruckgeschwindigkeit.Size = New System.Drawing.Size(150, 25)
        Me.cmdTestDruckgeschwindigkeit.Text = "Print speed"
        '
        'cmdTestFoil
        '
        Me.cmdTestFoil.Location = New System.Drawing.Point(10, 65)
        Me.cmdTestFoil.Name = "cmdTestFoil"
        Me.cmdTestFoil.Size = New System.Drawing.Size(150, 25)
        Me.cmdTestFoil.Text = "Foil transport"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(170, 71)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Foil speed"
        '
        'numTestFoilSpeed
        '
        Me.numTestFoilSpeed.Location = New System.Drawing.Point(250, 68)
        Me.numTestFoilSpeed.Name = "numTestFoilSpeed"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 106)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Feeder"
        '
        'cmdTestFeederFront
        '
        Me.cmdTestFeederFront.Location = New System.Drawing.Point(100, 101)
        Me.cmdTestFeederFront.Name = "cmdTestFeederFront"
        Me.cmdTestFeederFront.Text = "Front"
        '
        'cmdTestFeederBack
        '
        Me.cmdTestFeederBack.Location = New System.Drawing.Point(185, 101)
        Me.cmdTestFeederBack.Name = "cmdTestFeederBack"
        Me.cmdTestFeederBack.Text = "Back"
        '
        'cmdTestFeederHome
        '
        Me.cmdTestFeederHome.Location = New System.Drawing.Point(270, 101)
        Me.cmdTestFeederHome.Name = "cmdTestFeederHome"
        Me.cmdTestFeederHome.Text = "Home"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Print roller"
        '
        'cmdTestDruckwalze
        '
        Me.cmdTestDruckwalze.Location = New System.Drawing.Point(100, 136)
        Me.cmdTestDruckwalze.Name = "cmdTestDruckwalze"
        Me.cmdTestDruckwalze.Text = "Run"
        '
        'cmdDruckwalzeOpen
        '
        Me.cmdDruckwalzeOpen.Location = New System.Drawing.Point(185, 136)
        Me.cmdDruckwalzeOpen.Name = "cmdDruckwalzeOpen"
        Me.cmdDruckwalzeOpen.Text = "Open"
        '
        'cmdDruckwalzeClose
        '
        Me.cmdDruckwalzeClose.Location = New System.Drawing.Point(270, 136)
        Me.cmdDruckwalzeClose.Name = "cmdDruckwalzeClose"
        Me.cmdDruckwalzeClose.Text = "Close"
        '
        'cmdDruckwalze
        '
        Me.cmdDruckwalze.Location = New System.Drawing.Point(355, 136)
        Me.cmdDruckwalze.Name = "cmdDruckwalze"
        Me.cmdDruckwalze.Text = "Cycle"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(10, 176)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Transport speed, Print speed, Foil transport, Front, Back and Run act while held down."
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label53)
        Me.Panel21.Controls.Add(Me.Label48)
        Me.Panel21.Controls.Add(Me.txtTypeBoard)
        Me.Panel21.Controls.Add(Me.Label51)
        Me.Panel21.Controls.Add(Me.txtTypeDevice)
        Me.Panel21.Controls.Add(Me.Label59)
        Me.Panel21.Controls.Add(Me.txtCtrPrint)
        Me.Panel21.Controls.Add(Me.Label43)
        Me.Panel21.Location = New System.Drawing.Point(10, 10)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(540, 118)
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(6, 6)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Type plate"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 33)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Board type"
        '
        'txtTypeBoard
        '
        Me.txtTypeBoard.Location = New System.Drawing.Point(120, 30)
        Me.txtTypeBoard.Name = "txtTypeBoard"
        Me.txtTypeBoard.Size = New System.Drawing.Size(150, 20)
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(10, 61)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Device type"
        '
        'txtTypeDevice
        '
        Me.txtTypeDevice.Location = New System.Drawing.Point(120, 58)
        Me.txtTypeDevice.Name = "txtTypeDevice"
        Me.txtTypeDevice.Size = New System.Drawing.Size(150, 20)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(10, 89)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "Print counter"
        '
        'txtCtrPrint
        '
        Me.txtCtrPrint.Location = New System.Drawing.Point(120, 86)
        Me.txtCtrPrint.Name = "txtCtrPrint"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(290, 33)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Finish each entry with ENTER."
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label44)
        Me.Panel17.Controls.Add(Me.chkSetup)
        Me.Panel17.Controls.Add(Me.cmdClearSetup)
        Me.Panel17.Controls.Add(Me.chkMakro)
        Me.Panel17.Controls.Add(Me.cmdClearMacro)
        Me.Panel17.Controls.Add(Me.cmdClearEEPROM)
        Me.Panel17.Controls.Add(Me.cmdInit)
        Me.Panel17.Controls.Add(Me.Label45)
        Me.Panel17.Location = New System.Drawing.Point(10, 138)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(540, 96)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 6)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Memory"
        '
        'chkSetup
        '
        Me.chkSetup.Location = New System.Drawing.Point(10, 30)
        Me.chkSetup.Name = "chkSetup"
        Me.chkSetup.Text = "Setup"
        '
        'cmdClearSetup
        '
        Me.cmdClearSetup.Location = New System.Drawing.Point(120, 27)
        Me.cmdClearSetup.Name = "cmdClearSetup"
        Me.cmdClearSetup.Size = New System.Drawing.Size(110, 25)
        Me.cmdClearSetup.Text = "Clear setup"
        '
        'chkMakro
        '
        Me.chkMakro.Location = New System.Drawing.Point(10, 62)
        Me.chkMakro.Name = "chkMakro"
        Me.chkMakro.Text = "Macro"
        '
        'cmdClearMacro
        '
        Me.cmdClearMacro.Location = New System.Drawing.Point(120, 59)
        Me.cmdClearMacro.Name = "cmdClearMacro"
        Me.cmdClearMacro.Size = New System.Drawing.Size(110, 25)
        Me.cmdClearMacro.Text = "Clear macro"
        '
        'cmdClearEEPROM
        '
        Me.cmdClearEEPROM.Location = New System.Drawing.Point(290, 27)
        Me.cmdClearEEPROM.Name = "cmdClearEEPROM"
        Me.cmdClearEEPROM.Size = New System.Drawing.Size(110, 25)
        Me.cmdClearEEPROM.Text = "Clear EEPROM"
        '
        'cmdInit
        '
        Me.cmdInit.Location = New System.Drawing.Point(290, 59)
        Me.cmdInit.Name = "cmdInit"
        Me.cmdInit.Size = New System.Drawing.Size(110, 25)
        Me.cmdInit.Text = "Init"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(405, 65)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Re-initialise profile"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label57)
        Me.Panel22.Controls.Add(Me.Label56)
        Me.Panel22.Controls.Add(Me.txtAdrRDK1)
        Me.Panel22.Controls.Add(Me.Label63)
        Me.Panel22.Controls.Add(Me.numTagKennung)
        Me.Panel22.Location = New System.Drawing.Point(10, 244)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(265, 96)
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 6)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "RFID"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(10, 33)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "RDK address"
        '
        'txtAdrRDK1
        '
        Me.txtAdrRDK1.Location = New System.Drawing.Point(120, 30)
        Me.txtAdrRDK1.Name = "txtAdrRDK1"
        Me.txtAdrRDK1.ReadOnly = True
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(10, 61)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Tag code"
        '
        'numTagKennung
        '
        Me.numTagKennung.Location = New System.Drawing.Point(120, 58)
        Me.numTagKennung.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numTagKennung.Name = "numTagKennung"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.cmbFehlertoleranz)
        Me.Panel5.Controls.Add(Me.chkTagLesen)
        Me.Panel5.Location = New System.Drawing.Point(285, 244)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(265, 96)
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(6, 6)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Tag reading"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Error tolerance"
        '
        'cmbFehlertoleranz
        '
        Me.cmbFehlertoleranz.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbFehlertoleranz.Location = New System.Drawing.Point(120, 30)
        Me.cmbFehlertoleranz.Name = "cmbFehlertoleranz"
        '
        'chkTagLesen
        '
        Me.chkTagLesen.Location = New System.Drawing.Point(10, 60)
        Me.chkTagLesen.Name = "chkTagLesen"
        Me.chkTagLesen.Text = "Read tag"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label71)
        Me.Panel30.Controls.Add(Me.labPrintSpeed)
        Me.Panel30.Controls.Add(Me.cmbPrintSpeed)
        Me.Panel30.Controls.Add(Me.Label12)
        Me.Panel30.Controls.Add(Me.cmbTransportSpeed)
        Me.Panel30.Controls.Add(Me.Label72)
        Me.Panel30.Controls.Add(Me.labStrobe)
        Me.Panel30.Location = New System.Drawing.Point(10, 350)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(540, 96)
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(6, 6)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Speed"
        '
        'labPrintSpeed
        '
        Me.labPrintSpeed.Location = New System.Drawing.Point(10, 33)
        Me.labPrintSpeed.Name = "labPrintSpeed"
        Me.labPrintSpeed.Text = "Print speed"
        '
        'cmbPrintSpeed
        '
        Me.cmbPrintSpeed.Items.AddRange(New Object() {"25", "50", "75", "100"})
        Me.cmbPrintSpeed.Location = New System.Drawing.Point(120, 30)
        Me.cmbPrintSpeed.Name = "cmbPrintSpeed"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Transport speed"
        '
        'cmbTransportSpeed
        '
        Me.cmbTransportSpeed.Items.AddRange(New Object() {"50", "100", "150", "200"})
        Me.cmbTransportSpeed.Location = New System.Drawing.Point(120, 58)
        Me.cmbTransportSpeed.Name = "cmbTransportSpeed"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(290, 33)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Strobe"
        '
        'labStrobe
        '
        Me.labStrobe.Location = New System.Drawing.Point(350, 33)
        Me.labStrobe.Name = "labStrobe"
        '
        'labMessage
        '
        Me.labMessage.Location = New System.Drawing.Point(231, 516)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(380, 20)
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(707, 512)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Text = "Exit"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(794, 544)
        Me.Controls.Add(Me.panDisplay)
        Me.Controls.Add(Me.panConnection)
        Me.Controls.Add(Me.panSettings)
        Me.Controls.Add(Me.panSetup)
        Me.Controls.Add(Me.panSensors)
        Me.Controls.Add(Me.panTest)
        Me.Controls.Add(Me.panSystem)
        Me.Controls.Add(Me.labMessage)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "SlideControl"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.panDisplay.ResumeLayout(False)
        Me.panDisplayStandard.ResumeLayout(False)
        Me.panDisplayF1.ResumeLayout(False)
        Me.panConnection.ResumeLayout(False)
        Me.panSettings.ResumeLayout(False)
        Me.panSetup.ResumeLayout(False)
        Me.panSensors.ResumeLayout(False)
        Me.panTest.ResumeLayout(False)
        Me.panSystem.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.panTransparent.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYshift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefFeeder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDispenserDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefStepperFP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefAufwickler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefStepperHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTofPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTagKennung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numXshift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFoilSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUrefTSensor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestFoilSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numResistor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Each control is Friend WithEvents. Friend lets other code in the same assembly reach it, and
    ''' WithEvents lets Handles clauses bind to it. Assigning a new instance to one of these fields
    ''' moves every Handles-bound handler to the new object and detaches it from the old one.
    ''' </summary>
    Friend WithEvents panConnection As System.Windows.Forms.Panel
    ''' <summary>
    ''' panConnection, panSettings, panSetup, panSensors, panTest and panSystem all sit at (228, 27)
    ''' with size 560 by 480, so they cover one another fully. In the form's Controls, panConnection
    ''' was added before the other five and so is in front of them. Any other page shows only after
    ''' its Visible state or the z-order is changed.
    ''' </summary>
    Friend WithEvents panSettings As System.Windows.Forms.Panel
    ''' <summary>
    ''' cmdExit shares the bottom row with cmdRefresh at (620, 512) and labMessage at (231, 516),
    ''' outside all six pages, so it stays visible whichever page is in front.
    ''' </summary>
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuStrip1 is not the form's MainMenuStrip; that role goes to MenuStrip2. With Dock None and
    ''' a vertical stack layout it stays at (3, 27) as a side bar: six items of 24 pixels use 144 of
    ''' its 160 pixel height.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' AutoSize is False on all six side-bar items, so each keeps 212 by 24 whatever the length of
    ''' its text.
    ''' </summary>
    Friend WithEvents menuConnection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSensors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panSetup As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDisconnect As System.Windows.Forms.Button
    ''' <summary>
    ''' Items hold the rates as strings from "2400" to "115200". SelectedItem is therefore a String
    ''' and must be converted to an Integer before it can go into SerialPort.BaudRate.
    ''' </summary>
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' No items are set in the designer, so the list is empty and SelectedItem is Nothing until
    ''' code fills it.
    ''' </summary>
    Friend WithEvents cmbCOM As System.Windows.Forms.ComboBox
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a worker thread, not the UI
    ''' thread. Any handler bound to this field must go through Invoke or BeginInvoke before it
    ''' touches a control on this form.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    ''' <summary>
    ''' ReadOnly, so the user can select and copy its text but only code can change it.
    ''' </summary>
    Friend WithEvents txtConInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' The File menu holds a single item, Exit.
    ''' </summary>
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Under Edit only Connection starts enabled; Settings, Setup, Sensors, Test and System start
    ''' with Enabled False. The side-bar items in MenuStrip1 for the same pages have no such setting
    ''' and start enabled, so the two menus do not begin in the same state.
    ''' </summary>
    Friend WithEvents ConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SensorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuPasswordService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its prefix this is a Label captioned Print speed, placed in Panel30 on the System
    ''' page beside cmbPrintSpeed.
    ''' </summary>
    Friend WithEvents labPrintSpeed As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Maximum and Minimum are built from four-Integer Decimal arrays. The fourth element,
    ''' -2147483648, sets only the sign bit, so Minimum is -99 and the range runs from -99 to 99.
    ''' XSHIFT and YSHIFT, both 0, fall inside it.
    ''' </summary>
    Friend WithEvents numYshift As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' The print speeds are string items "25" to "100" in four steps of 25. The transport list runs
    ''' from "50" to "200" in steps of 50.
    ''' </summary>
    Friend WithEvents cmbPrintSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbDensity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTransportSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdSpeichernSetup As System.Windows.Forms.Button
    ''' <summary>
    ''' radPrintKeyNo and radPrintKeyYes are the only radio buttons in Panel6. Checking one clears
    ''' the other without touching the language pair in Panel38 or the transparent pair in
    ''' panTransparent.
    ''' </summary>
    Friend WithEvents radPrintKeyNo As System.Windows.Forms.RadioButton
    Friend WithEvents radPrintKeyYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cmdDefSettings As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Maximum is 5000 here, as on the other reference and threshold up-downs of the Setup and
    ''' Sensors pages. T_FEEDER at 2500 and T_SENSOR1 to T_SENSOR4 at 3500 therefore fit.
    ''' </summary>
    Friend WithEvents numUrefFeeder As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    ''' <summary>
    ''' AutoCheck is False on all twenty status buttons, so a click never changes Checked; only code
    ''' does. Each one sits alone in its own panel, so several can be checked at once instead of
    ''' clearing each other.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdGoFeederOutput As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtRSensor4 As System.Windows.Forms.TextBox
    Friend WithEvents numUrefTSensor4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdTestFeederHome As System.Windows.Forms.Button
    Friend WithEvents cmdTestDruckwalze As System.Windows.Forms.Button
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents chkTestmode As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButton1 to RadioButton10 in Panel15 on the Sensors page and RadioButton11 to
    ''' RadioButton20 in Panel29 on the Test page carry the same ten captions in the same places.
    ''' Showing one status on both pages means setting a button in each set.
    ''' </summary>
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The caption "40" equals DISPENSER_DELAY but is a separate literal, like "240", "2500" and
    ''' "2000" on the other default buttons. Changing a constant leaves its caption as it was.
    ''' </summary>
    Friend WithEvents cmdDefDispenserDelay As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents numDispenserDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The caption "English" matches the LANGUAGE constant exactly.
    ''' </summary>
    Friend WithEvents radEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents radGerman As System.Windows.Forms.RadioButton
    Friend WithEvents Label81 As System.Windows.Forms.Label

    ''' <summary>
    ''' Typed only as Array, so elements read back as Object and need a cast or late binding. The
    ''' field stays Nothing until an array is assigned.
    ''' </summary>
    Private myPort As Array  'COM-Port-Array

    ''' <summary>
    ''' At class level Dim declares a Private field, the same access as the Private declarations
    ''' around it.
    ''' </summary>
    Dim sMenuPosition As String

    ''' <summary>
    ''' All String fields from here on start as Nothing, not as an empty string. Joining them with
    ''' &amp; treats Nothing as empty text, but calling a member such as Length or Trim on a field
    ''' that was never set throws NullReferenceException.
    ''' </summary>
    Private PseudoBuffer As String
    Private sMessage As String

    ''' <summary>
    ''' These setting fields hold values as text, while the matching up-downs such as numWidth hold
    ''' Decimal, so a value needs a conversion each way between them.
    ''' </summary>
    Private sDensity As String
    Private sWidth As String
    Private sHigh As String
    Private sXshift As String
    Private sYshift As String
    Private sContrast As String
    Private sFoilSpeed As String
    Private sFoilType As String
    Private sResistor As String
    Private sPrintKey As String
    Private sLanguage As String
    Private sTransparent As String
    Private sTestmode As String
    Private sSkip As String
    Private sTKoff As String


    Private sStpCtr As String

    Private sTofPosition As String
    Private sEndPosition As String
    Private sDispenserDelay As String

    Private sUrefStepperFP As String
    Private sUrefStepperHP As String
    Private sUrefAufwickler As String
    Private sUrefFeeder As String
    Private sUrefSensor1 As String
    ''' <summary>
    ''' This field and the other T and R sensor fields are Decimal, not String like their
    ''' neighbours, and start at 0. Decimal is the type of NumericUpDown.Value, so values pass
    ''' between the two without conversion.
    ''' </summary>
    Private sUrefTSensor1 As Decimal
    Private sUrefRSensor1 As Decimal
    Private sUrefSensor2 As String
    Private sUrefTSensor2 As Decimal
    Private sUrefRSensor2 As Decimal
    Private sUrefSensor3 As String
    Private sUrefTSensor3 As Decimal
    Private sUrefRSensor3 As Decimal
    Private sUrefSensor4 As String
    Private sUrefTSensor4 As Decimal
    Private sUrefRSensor4 As Decimal

    Private sSensorStatus As String
    Private sStatusTypenschild As String
    Private sStatusSetup As String
    Private sStatusMakro As String

    Private sTagLesen As String
    ''' <summary>
    ''' Holds text, as does ComboBox.Text of cmbPrintSpeed and cmbTransportSpeed, whose items are
    ''' all strings.
    ''' </summary>
    Private sPrintSpeed As String
    Private sTransportSpeed As String

    ''' <summary>
    ''' labStrobe has no text set in the designer, so it shows nothing until code writes to it.
    ''' </summary>
    Private sStrobe As String

    'Standard Setup
    Private Const DENSITY = 0
    ''' <summary>
    ''' Several defaults here are above 100, which is the default Maximum of a NumericUpDown, for
    ''' example RESISTOR 1500, T_SENSOR1 3500 and RFID_TAG_KENNUNG 7800. Setting Value outside
    ''' Minimum..Maximum throws ArgumentOutOfRangeException, so any up-down that takes one of these
    ''' defaults needs a range wide enough to hold it.
    ''' </summary>
    Private Const BREITE = 26
    ''' <summary>
    ''' Constants without an As clause take the type of their literal, so the numeric ones are
    ''' Integer while PRINT_KEY and LANGUAGE are String.
    ''' </summary>
    Private Const HIGH = 20
    Private Const XSHIFT = 0
    Private Const YSHIFT = 0
    ''' <summary>
    ''' CONTRAST 36 and FOILSPEED 3 fit the default range of 0 to 100, since numContrast and
    ''' numFoilSpeed are given no Maximum or Minimum of their own.
    ''' </summary>
    Private Const CONTRAST = 36
    Private Const FOILSPEED = 3
    Private Const RESISTOR = 1500
    ''' <summary>
    ''' The lowercase "no" differs from the caption "No" of radPrintKeyNo. Under the default Option
    ''' Compare Binary the two strings are not equal.
    ''' </summary>
    Private Const PRINT_KEY = "no"
    Private Const LANGUAGE = "English"

    'Standard Uref
    Private Const TOF_POSITION = 240
    Private Const END_POSITION = 240
    Private Const DISPENSER_DELAY = 40
    Private Const T_STEPPER_FP = 2500
    ''' <summary>
    ''' T_STEPPER_HP at 2000 is the only motor reference default here that is not 2500.
    ''' </summary>
    Private Const T_STEPPER_HP = 2000
    Private Const T_AUFWICKLER = 2500
    Private Const T_FEEDER = 2500
    ''' <summary>
    ''' The four sensor defaults are separate constants that share one value, so each one must be
    ''' changed on its own.
    ''' </summary>
    Private Const T_SENSOR1 = 3500
    Private Const T_SENSOR2 = 3500
    Private Const T_SENSOR3 = 3500
    Private Const T_SENSOR4 = 3500

    'Standard Sensors
    Private Const RFID_FEHLERTOLERANZ = 1

End Class

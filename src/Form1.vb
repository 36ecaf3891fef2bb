<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend WithEvents. Friend lets other code in the same assembly reach it, and
    ''' WithEvents lets Handles clauses bind to it. Assigning a new instance to one of these fields
    ''' moves every Handles-bound handler to the new object and detaches it from the old one.
    ''' </summary>
    Friend WithEvents panConnection As System.Windows.Forms.Panel
    Friend WithEvents panSettings As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuConnection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSensors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panSetup As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDisconnect As System.Windows.Forms.Button
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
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
    Friend WithEvents txtConInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents labPrintSpeed As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numYshift As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbPrintSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbDensity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTransportSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdSpeichernSetup As System.Windows.Forms.Button
    Friend WithEvents radPrintKeyNo As System.Windows.Forms.RadioButton
    Friend WithEvents radPrintKeyYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cmdDefSettings As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents numUrefFeeder As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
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
    Friend WithEvents cmdDefDispenserDelay As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents numDispenserDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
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
    Private sPrintSpeed As String
    Private sTransportSpeed As String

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
    Private Const HIGH = 20
    Private Const XSHIFT = 0
    Private Const YSHIFT = 0
    Private Const CONTRAST = 36
    Private Const FOILSPEED = 3
    Private Const RESISTOR = 1500
    Private Const PRINT_KEY = "no"
    Private Const LANGUAGE = "English"

    'Standard Uref
    Private Const TOF_POSITION = 240
    Private Const END_POSITION = 240
    Private Const DISPENSER_DELAY = 40
    Private Const T_STEPPER_FP = 2500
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

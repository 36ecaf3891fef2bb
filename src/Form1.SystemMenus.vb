' Drives the System page of the device configuration form, plus the password, firmware, help and
' about menu items. Opening the page resets every field to defaults, queries each system parameter
' through SendCommand and shows the replies. User edits on that page send a set command, and where
' the reply is empty they call Speichern to store the settings on the device. The shared noEvent
' flag must be True while code fills controls, so the change handlers don't echo values back, and
' False again before the user edits. The three erase buttons and Init all end the same way: they
' wait for one more reply, then run the Connection menu item and the disconnect button.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fallback values for the System and Settings fields. FOILTYPE and RFID_TAG_KENNUNG are only
    ''' shown by SetFieldDefault. PRINT_SPEED and TRANSPORT_SPEED also stand in for a "?" speed
    ''' reply when the page loads.
    ''' </summary>
    Const FOILTYPE As String = "RAX"
    Const RFID_TAG_KENNUNG As Integer = 7800
    Const PRINT_SPEED As Integer = 50
    Const TRANSPORT_SPEED As Integer = 100


    '*************************************************************************
    '* Vorgaben aus DB Geräteparameter
    '*************************************************************************
    Private Sub menuSystem_Click(sender As System.Object, e As System.EventArgs) Handles menuSystem.Click
        ' Clicking the already open System page does nothing unless boTasteRefresh is set, which
        ' forces one full reload. The flag is cleared below, so it works for one click only.
        If (sMenuPosition = "System" And boTasteRefresh = False) Then Exit Sub
        SelectMenu("System")
        labMessage.Text = ""
        Display()
        boTasteRefresh = False
        ' noEvent goes True before any control is filled, so the change handlers in this class
        ' exit at once instead of sending the loaded values back to the device. It is reset only
        ' at the end of this method; until then user edits are not sent.
        noEvent = True
        ' The fields turn gray and take their defaults. DoEvents lets that state paint while the
        ' handler holds the UI thread, and the 500 ms pause keeps it visible before black,
        ' device-read values replace it.
        SetFieldColor(System.Drawing.Color.Gray)
        SetFieldDefault()
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        SetFieldColor(System.Drawing.Color.Black)

        '******* Initialwerte vom Lamicontrol
        sStatusSetup = SendCommand(ESC & "y8s" & cr, chkSetup)
        If (sStatusSetup = "+") Then chkSetup.Checked = True
        sStatusMakro = SendCommand(ESC & "y8m" & cr, chkMakro)
        If (sStatusMakro = "+") Then chkMakro.Checked = True
        txtTypeBoard.Text = SendCommand(ESC & "y8a" & cr, txtTypeBoard)
        txtTypeDevice.Text = SendCommand(ESC & "y8b" & cr, txtTypeDevice)
        txtCtrPrint.Text = SendCommand(ESC & "y74" & cr, txtCtrPrint)
        txtAdrRDK1.Text = SendCommand(ESC & "y5a" & cr, txtAdrRDK1)
        ' The reply is converted implicitly to Decimal. A reply that is not numeric or not within
        ' the control's Minimum..Maximum is reported, and the field keeps its default.
        Try
            numTagKennung.Value = SendCommand(ESC & "y52" & cr, numTagKennung)
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try
        cmbFehlertoleranz.Text = SendCommand(ESC & "y51" & cr, cmbFehlertoleranz)
        sTagLesen = SendCommand(ESC & "y5t" & cr, chkTagLesen)
        ' Only "1" or "0" changes the box; any other reply keeps the ticked default from
        ' SetFieldDefault.
        If (sTagLesen = "1") Then
            chkTagLesen.Checked = True
        ElseIf (sTagLesen = "0") Then
            chkTagLesen.Checked = False
        End If

        ' The speed replies are kept in variables rather than written straight into the combo
        ' boxes, so a "?" can be swapped for a default first.
        sPrintSpeed = SendCommand(ESC & "j" & cr, cmbPrintSpeed)
        sTransportSpeed = SendCommand(ESC & "h" & cr, cmbTransportSpeed)
        sStrobe = SendCommand(ESC & "y928" & cr, labStrobe)

        ' A "?" reply shows the fallback constant instead. For example, an unanswered print speed
        ' query displays 50 and transport speed displays 100.
        If (sPrintSpeed = "?") Then sPrintSpeed = PRINT_SPEED
        If (sTransportSpeed = "?") Then sTransportSpeed = TRANSPORT_SPEED
        cmbPrintSpeed.Text = sPrintSpeed
        cmbTransportSpeed.Text = sTransportSpeed
        ' The strobe reply is converted to a number and doubled for display, e.g. "12" shows as
        ' 24. A reply that is not numeric is reported, and the default stays.
        Try
            labStrobe.Text = sStrobe * 2
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try

        ' From here on, user changes to the System fields are sent to the device again.
        noEvent = False
    End Sub

    '*************************************************************************
    '* Lamicontrol in den Auslieferzustand versetzen
    '* löschen der User-Params
    '*************************************************************************
    Private Sub cmdClearMacro_Click(sender As System.Object, e As System.EventArgs) Handles cmdClearMacro.Click

        Dim Ergebnis As MsgBoxResult

        ' OkCancel means only Cancel aborts; OK or any other result goes on to the erase.
        Ergebnis = MsgBox("Setzt alle User-Parameter auf Standardwerte. Wollen Sie wirklich fortfahren?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation Or MsgBoxStyle.Critical, "Info")
        If Ergebnis = MsgBoxResult.Cancel Then Exit Sub

        ' The log line is written before the erase command is sent, so it appears even if the
        ' device never answers.
        UploadLineToLogfile("Macro: erased")
        SendCommand(ESC & "y8m;c" & cr, chkMakro)

        ' A second command is written straight to the port, and ReadTo blocks until a
        ' CR-terminated reply arrives or the port's ReadTimeout expires. Only on a reply are the
        ' Connection page and the disconnect button triggered. A timeout or closed port lands in
        ' the catch, which shows the message and leaves the connection as it was.
        SerialPort1.Write(ESC & "!!" & cr)
        Try
            SerialPort1.ReadTo(cr)

            '******* Reconnect
            menuConnection.PerformClick()
            cmdDisconnect.PerformClick()
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    '*************************************************************************
    '* Lamicontrol in den Auslieferzustand versetzen
    '* löschen der User-Setup-Params
    '*************************************************************************
    Private Sub cmdClearSetup_Click(sender As System.Object, e As System.EventArgs) Handles cmdClearSetup.Click
        Dim Ergebnis As MsgBoxResult

        Ergebnis = MsgBox("Setzt alle User- und Service-Parameter auf Werkseinstellung. Das Gerät muss anschliessend neu eingerichtet werden! Wollen Sie wirklich fortfahren?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation Or MsgBoxStyle.Critical, "Info")
        If Ergebnis = MsgBoxResult.Cancel Then Exit Sub

        ' Same erase-then-reconnect sequence as the macro erase, but with the setup command and
        ' without a log file entry.
        SendCommand(ESC & "y8s;c" & cr, chkSetup)

        SerialPort1.Write(ESC & "!!" & cr)
        Try
            SerialPort1.ReadTo(cr)

            '******* Reconnect
            menuConnection.PerformClick()
            cmdDisconnect.PerformClick()
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    '*************************************************************************
    '* Lamicontrol in den Auslieferzustand versetzen
    '* löschen der User-Setup-Params
    '*************************************************************************
    Private Sub cmdClearEEPROM_Click(sender As System.Object, e As System.EventArgs) Handles cmdClearEEPROM.Click
        Dim Ergebnis As MsgBoxResult

        Ergebnis = MsgBox("Setzt alle User- und Service-Parameter auf Werkseinstellung. Typenschild und Counter werden gelöscht. Das Gerät ist anschliessend nicht mehr betriebsbereit und muss neu eingerichtet werden! Wollen Sie wirklich fortfahren?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation Or MsgBoxStyle.Critical, "Info")
        If Ergebnis = MsgBoxResult.Cancel Then Exit Sub

        ' Both commands are written straight to the port instead of through SendCommand. No reply
        ' to the erase itself is read and no control is marked; only the single reply after the
        ' second command is awaited.
        SerialPort1.Write(ESC & "y8e;c" & cr)
        SerialPort1.Write(ESC & "!!" & cr)
        Try
            SerialPort1.ReadTo(cr)

            '******* Reconnect
            menuConnection.PerformClick()
            cmdDisconnect.PerformClick()
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    '*************************************************************************
    '* Anwenderspezifische Daten neu initialisieren (Profil)
    '*************************************************************************

    Private Sub cmdInit_Click(sender As System.Object, e As System.EventArgs) Handles cmdInit.Click
        ' Stale input is dropped first, so the ReadTo below takes the reply to this command and
        ' not an older one.
        SerialPort1.DiscardInBuffer()
        cmdInit.Text = "INIT"
        cmdInit.ForeColor = System.Drawing.Color.Blue

        SerialPort1.Write(ESC & "S" & cr)
        ' The fixed one-second wait runs before any reply is read; ReadTo then still waits up to
        ' the port's timeout for the reply.
        System.Threading.Thread.Sleep(1000)

        cmdInit.Text = "Init"
        cmdInit.ForeColor = System.Drawing.Color.Black

        '******* Lamicontrol muss noch eine Antwort stellen, welche im Serial Buffer bleibt
        '******* Lamicontrol initialisieren ist noch sehr langsam
        Try
            ' The first reply is stored in PseudoBuffer but not checked; only its arrival matters.
            ' Either missing reply shows the same message and skips the reconnect.
            PseudoBuffer = SerialPort1.ReadTo(cr)
            SerialPort1.Write(ESC & "!!" & cr)
            Try
                SerialPort1.ReadTo(cr)

                '******* Reconnect
                menuConnection.PerformClick()
                cmdDisconnect.PerformClick()

            Catch ex As Exception
                labMessage.ForeColor = Drawing.Color.Red
                labMessage.Text = "+++ response is missing +++"
            End Try

        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try

    End Sub

    ''' <summary>
    ''' Every key, Enter included, first shows the hint; an accepted Enter clears it again. Enter
    ''' sends only a text of 1 to 15 characters. The field is queried first, then the set command
    ''' carries the text after a semicolon, so "ABC" is sent as ESC, "y8a;ABC", CR. Focus then moves
    ''' to cmdInit, so further typing no longer reaches the box.
    ''' </summary>
    Private Sub txtTypeBoard_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTypeBoard.KeyDown
        labMessage.ForeColor = Drawing.Color.Blue
        labMessage.Text = "Eingabe mit ENTER abschliessen"

        If e.KeyCode = Keys.Enter Then
            If txtTypeBoard.Text.Length <= 15 And txtTypeBoard.Text.Length >= 1 Then
                txtTypeBoard.ForeColor = Drawing.Color.Black
                SendCommand(ESC & "y8a" & cr, txtTypeBoard)
                SendCommand(ESC & "y8a;" & txtTypeBoard.Text & cr, txtTypeBoard)
                labMessage.ForeColor = Drawing.Color.Black
                labMessage.Text = ""
                cmdInit.Focus()
            End If
        Else
            ' Blue marks an edit not yet sent; Enter turns it black, or red where the device gives
            ' no answer.
            txtTypeBoard.ForeColor = Drawing.Color.Blue
        End If

    End Sub

    ''' <summary>
    ''' Same Enter-to-send handling as the board type, using the device type command with the same 1
    ''' to 15 character limit.
    ''' </summary>
    Private Sub txtTypeDevice_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTypeDevice.KeyDown
        labMessage.ForeColor = Drawing.Color.Blue
        labMessage.Text = "Eingabe mit ENTER ablschiessen"

        If e.KeyCode = Keys.Enter Then
            If txtTypeDevice.Text.Length <= 15 And txtTypeDevice.Text.Length >= 1 Then
                txtTypeDevice.ForeColor = Drawing.Color.Black
                SendCommand(ESC & "y8b" & cr, txtTypeDevice)
                SendCommand(ESC & "y8b;" & txtTypeDevice.Text & cr, txtTypeDevice)
                labMessage.ForeColor = Drawing.Color.Black
                labMessage.Text = ""
                cmdInit.Focus()
            End If
        Else
            txtTypeDevice.ForeColor = Drawing.Color.Blue
        End If

    End Sub

    Private Sub txtCtrPrint_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCtrPrint.KeyDown
        labMessage.ForeColor = Drawing.Color.Blue
        labMessage.Text = "Eingabe mit ENTER abschliessen"

        If e.KeyCode = Keys.Enter Then
            ' Up to 7 characters are accepted and an empty text also passes, in which case the set
            ' command goes out with nothing after the semicolon.
            If txtCtrPrint.Text.Length <= 7 And txtCtrPrint.Text.Length >= 0 Then
                txtCtrPrint.ForeColor = Drawing.Color.Black
                SendCommand(ESC & "y74" & cr, txtCtrPrint)
                SendCommand(ESC & "y74;" & txtCtrPrint.Text & cr, txtCtrPrint)
                labMessage.ForeColor = Drawing.Color.Black
                labMessage.Text = ""
                cmdInit.Focus()
            End If
        Else
            txtCtrPrint.ForeColor = Drawing.Color.Blue
        End If

    End Sub


    '*************************************************************************
    '* Setup-Menü
    '*************************************************************************
    Private Sub numTagKennung_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numTagKennung.ValueChanged
        ' Skipped while code fills the fields. The value is written, and an empty reply counts as
        ' accepted. Then the device value is read back with noEvent set, so that assignment
        ' doesn't re-enter this handler, and the settings are stored. A non-empty reply stores
        ' nothing and leaves the user's number in the box.
        If noEvent = True Then Exit Sub
        SendCommand(ESC & "y52" & cr)
        If SendCommand(ESC & "y52;" & numTagKennung.Value & cr, numTagKennung) = "" Then
            noEvent = True
            Try
                numTagKennung.Value = SendCommand(ESC & "y52" & cr, numTagKennung)
            Catch ex As Exception
                labMessage.ForeColor = Drawing.Color.Red
                labMessage.Text = "+++ one or more parameter not in valid area +++"
            End Try
            noEvent = False
            Speichern()
        End If
        cmdExit.Focus()


    End Sub

    ''' <summary>
    ''' Same query, set and store pattern as the tag value, but the accepted value is not read back.
    ''' </summary>
    Private Sub cmbFehlertoleranz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFehlertoleranz.SelectedIndexChanged
        If noEvent = True Then Exit Sub
        SendCommand(ESC & "y51" & cr)
        If SendCommand(ESC & "y51;" & cmbFehlertoleranz.Text & cr, cmbFehlertoleranz) = "" Then
            Speichern()
        End If
        cmdExit.Focus()

    End Sub

    ''' <summary>
    ''' The state is sent as "1" or "0" and Speichern runs whatever the device replied, since the
    ''' reply is not tested here.
    ''' </summary>
    Private Sub chkTagLesen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTagLesen.CheckedChanged
        If noEvent = True Then Exit Sub
        If chkTagLesen.Checked = True Then
            SendCommand(ESC & "y5t;" & "1" & cr, chkTagLesen)
        Else
            SendCommand(ESC & "y5t;" & "0" & cr, chkTagLesen)
        End If
        Try
            Speichern()
        Catch ex As Exception
            SendCommand(ESC & "y5t;" & "1" & cr, chkTagLesen)
            System.Windows.Forms.Application.Restart()
        End Try
    End Sub

    ''' <summary>
    ''' The speed is appended to the command with no separator, so selecting 50 sends ESC, "j50",
    ''' CR. Once accepted, the strobe value is read again because it is shown beside the speed and
    ''' changes with it.
    ''' </summary>
    Private Sub cmbPrintSpeed_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPrintSpeed.SelectedIndexChanged

        If noEvent = True Then Exit Sub

        If SendCommand(ESC & "j" & cmbPrintSpeed.Text & cr, cmbPrintSpeed) = "" Then
            sStrobe = SendCommand(ESC & "y928" & cr, labStrobe)
            Try
                labStrobe.Text = sStrobe * 2
            Catch ex As Exception
                labMessage.ForeColor = Drawing.Color.Red
                labMessage.Text = "+++ one or more parameter not in valid area +++"
            End Try
            Speichern()
        End If
        cmdExit.Focus()
    End Sub

    ''' <summary>
    ''' Written like the print speed, with the speed text appended directly; only an empty reply
    ''' leads to storing.
    ''' </summary>
    Private Sub cmbTransportSpeed_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTransportSpeed.SelectedIndexChanged
        If noEvent = True Then Exit Sub

        If SendCommand(ESC & "h" & cmbTransportSpeed.Text & cr, cmbTransportSpeed) = "" Then
            Speichern()
        End If
        cmdExit.Focus()
    End Sub

    ''' <summary>
    ''' Sets the text colour of the message label and of the parameter controls on every page.
    ''' menuSystem_Click uses it to gray the fields during a reload and turn them black afterwards.
    ''' </summary>
    Public Sub SetFieldColor(sColor As System.Drawing.Color)
        labMessage.ForeColor = sColor
        txtConInfo.ForeColor = sColor

        cmbDensity.ForeColor = sColor
        numWidth.ForeColor = sColor
        numHigh.ForeColor = sColor
        numXshift.ForeColor = sColor
        numYshift.ForeColor = sColor
        numContrast.ForeColor = sColor
        numFoilSpeed.ForeColor = sColor
        cmbFoilType.ForeColor = sColor
        numResistor.ForeColor = sColor

        radPrintKeyNo.ForeColor = sColor
        radPrintKeyYes.ForeColor = sColor
        radEnglish.ForeColor = sColor
        radGerman.ForeColor = sColor
        radTransparentNo.ForeColor = sColor
        radTransparentYes.ForeColor = sColor

        chkTestmode.ForeColor = sColor
        chkSkip.ForeColor = sColor
        chkTKoff.ForeColor = sColor

        numTofPosition.ForeColor = sColor
        numEndPosition.ForeColor = sColor
        numDispenserDelay.ForeColor = sColor

        numUrefStepperFP.ForeColor = sColor
        numUrefStepperHP.ForeColor = sColor
        numUrefAufwickler.ForeColor = sColor
        numUrefFeeder.ForeColor = sColor
        numUrefTSensor1.ForeColor = sColor
        numUrefTSensor2.ForeColor = sColor
        numUrefTSensor3.ForeColor = sColor
        numUrefTSensor4.ForeColor = sColor
        numTestFoilSpeed.ForeColor = sColor

        chkSetup.ForeColor = sColor
        chkMakro.ForeColor = sColor
        txtTypeBoard.ForeColor = sColor
        txtTypeDevice.ForeColor = sColor
        txtCtrPrint.ForeColor = sColor
        txtAdrRDK1.ForeColor = sColor

        numTagKennung.ForeColor = sColor
        chkTagLesen.ForeColor = sColor
        cmbFehlertoleranz.ForeColor = sColor
        cmbPrintSpeed.ForeColor = sColor
        cmbTransportSpeed.ForeColor = sColor
    End Sub

    ''' <summary>
    ''' Puts placeholder text and the default constants into the controls on every page. Setting
    ''' Value, Checked or Text raises the change events, so callers set noEvent first, as
    ''' menuSystem_Click does. Each constant must lie within its NumericUpDown's Minimum and
    ''' Maximum, or assigning Value throws.
    ''' </summary>
    Public Sub SetFieldDefault()
        labMessage.Text = ""
        txtConInfo.Text = "*******************"

        cmbDensity.Text = DENSITY
        numWidth.Value = BREITE
        numHigh.Value = HIGH
        numXshift.Value = XSHIFT
        numYshift.Value = YSHIFT
        numContrast.Value = CONTRAST
        numFoilSpeed.Value = FOILSPEED
        cmbFoilType.Text = FOILTYPE
        numResistor.Value = RESISTOR

        radPrintKeyNo.Checked = True
        radEnglish.Checked = True
        radTransparentNo.Checked = True
        chkTestmode.Checked = False
        chkSkip.Checked = False
        chkTKoff.Checked = False

        numTofPosition.Value = TOF_POSITION
        numEndPosition.Value = END_POSITION
        numDispenserDelay.Value = DISPENSER_DELAY

        numUrefStepperFP.Value = T_STEPPER_FP
        numUrefStepperHP.Value = T_STEPPER_HP
        numUrefAufwickler.Value = T_AUFWICKLER
        numUrefFeeder.Value = T_FEEDER
        numUrefTSensor1.Value = T_SENSOR1
        numUrefTSensor2.Value = T_SENSOR2
        numUrefTSensor3.Value = T_SENSOR3
        numUrefTSensor4.Value = T_SENSOR4
        txtRSensor1.Text = ""
        txtRSensor2.Text = ""
        txtRSensor3.Text = ""
        txtRSensor4.Text = ""

        numTestFoilSpeed.Value = FOILSPEED

        chkSetup.Checked = False
        chkMakro.Checked = False
        txtTypeBoard.Text = "*******************"
        txtTypeDevice.Text = "*******************"
        txtCtrPrint.Text = "*******"
        txtAdrRDK1.Text = "**"

        chkTagLesen.Checked = True
        cmbFehlertoleranz.Text = RFID_FEHLERTOLERANZ
        numTagKennung.Text = RFID_TAG_KENNUNG
        cmbPrintSpeed.Text = PRINT_SPEED
        cmbTransportSpeed.Text = TRANSPORT_SPEED

    End Sub

    ''' <summary>
    ''' sMenuPosition records the page, and menuSystem_Click compares against it. All entries are
    ''' reset to black and hidden before one is shown, so exactly one panel is visible. Any name not
    ''' listed, "Connection" included, selects the Connection page.
    ''' </summary>
    Public Sub SelectMenu(menu As String)
        sMenuPosition = menu
        '******* Alle Menüeinträge Black setzen
        menuConnection.ForeColor = System.Drawing.Color.Black
        menuSetting.ForeColor = System.Drawing.Color.Black
        menuSetup.ForeColor = System.Drawing.Color.Black
        menuSensors.ForeColor = System.Drawing.Color.Black
        menuTest.ForeColor = System.Drawing.Color.Black
        menuSystem.ForeColor = System.Drawing.Color.Black

        '******* Alle Panels unsichverbar
        panConnection.Visible = False
        panSettings.Visible = False
        panSetup.Visible = False
        panSensors.Visible = False
        panTest.Visible = False
        panSystem.Visible = False

        '******* angeklicktes Menue Blue und Panel sichtbar setzen
        Select Case menu
            Case "Setting"
                menuSetting.ForeColor = System.Drawing.Color.Blue
                panSettings.Visible = True
            Case "Setup"
                menuSetup.ForeColor = System.Drawing.Color.Blue
                panSetup.Visible = True
            Case "Sensors"
                menuSensors.ForeColor = System.Drawing.Color.Blue
                panSensors.Visible = True
            Case "Test"
                menuTest.ForeColor = System.Drawing.Color.Blue
                panTest.Visible = True
            Case "System"
                menuSystem.ForeColor = System.Drawing.Color.Blue
                panSystem.Visible = True
            Case Else               'Connection
                menuConnection.ForeColor = System.Drawing.Color.Blue
                panConnection.Visible = True
        End Select
        MenuStrip1.Focus()
    End Sub

    ''' <summary>
    ''' This is the same store command that cmdInit_Click sends. Input is discarded first, so the
    ''' reply read belongs to it. Only a reply starting with "+" passes. Any other reply, a timeout,
    ''' or an empty reply shows the red message; an empty reply fails because indexing an empty
    ''' string throws, and that lands in the catch.
    ''' </summary>
    Public Sub Speichern()
        labMessage.Text = ""
        With SerialPort1
            .DiscardInBuffer()
            .Write(ESC & "S" & cr)
            Try
                PseudoBuffer = .ReadTo(cr)
                If PseudoBuffer(0) <> "+" Then
                    labMessage.ForeColor = Drawing.Color.Red
                    labMessage.Text = "+++ response is missing +++"
                End If
            Catch ex As Exception
                labMessage.ForeColor = Drawing.Color.Red
                labMessage.Text = "+++ response is missing +++"
            End Try
        End With
    End Sub

    Private Sub ToolStripMenuPasswordService_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuPasswordService.Click
        ' Show opens the form modelessly, so this form stays usable while the other one is open.
        Form2_PW.Show()
    End Sub

    Private Sub ToolStripMenuPasswordAdmin_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuPasswordAdmin.Click
        Form3_PW.Show()
    End Sub

    Private Sub FirmwareToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FirmwareToolStripMenuItem.Click
        Form4_BL.Show()
    End Sub

    Private Sub FirmwareUpdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FirmwareUpdateToolStripMenuItem.Click
        labMessage.Text = ""
        labVersionsCheckFW.Text = ""        'Statustext Update-Check FW
        labVersionsCheckSC.Text = ""        'Statustext Update-Check SC
        Try
            ' Any exception inside the Try shows the server error box, whether it comes from Ping,
            ' such as a failed name lookup, or from opening the update form. Ping's Boolean result
            ' is not tested.
            My.Computer.Network.Ping("www.printer-vendor.example")
            Form5_FW.Show()
        Catch
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LamiControlUpgradeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SlideControlUpdateToolStripMenuItem.Click
        labMessage.Text = ""
        labVersionsCheckFW.Text = ""        'Statustext Update-Check FW
        labVersionsCheckSC.Text = ""        'Statustext Update-Check SC
        Try
            ' Same server check as the firmware update, guarding the opening of the SC update
            ' form.
            My.Computer.Network.Ping("www.printer-vendor.example")
            Form6_SC.Show()
        Catch
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ParameterUploadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ParameterUploadToolStripMenuItem.Click
        labMessage.Text = ""
        labVersionsCheckFW.Text = ""        'Statustext Update-Check FW
        labVersionsCheckSC.Text = ""        'Statustext Update-Check SC
        Try
            ' Here the Try also covers ParameterUpload, so any exception it throws is reported as
            ' no server access.
            My.Computer.Network.Ping("www.printer-vendor.example")
            ParameterUpload()
        Catch
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ManualShielPrinterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ManualSlidePrinterToolStripMenuItem.Click
        labMessage.Text = ""
        Try
            ' The manual is opened only after Ping returns without throwing; a failed Ping or
            ' Process.Start shows the same server error box.
            My.Computer.Network.Ping("www.printer-vendor.example")
            Process.Start("http://www.printer-vendor.example/files/manual/Slide_S03.pdf")
        Catch
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub VeldatroOnTheWebToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VeldatroOnTheWebToolStripMenuItem.Click
        Process.Start("http://printer-vendor.example")
    End Sub
    Private Sub AboutSlideControlToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutSlideControlToolStripMenuItem.Click
        MessageBox.Show("Configuration Tool for Veldatro Slide-Printer." & ControlChars.CrLf & ControlChars.CrLf & "Version: 1.12" _
                      & ControlChars.CrLf & ControlChars.CrLf _
                      & "Veldatro Drucktechnologie GmbH" & ControlChars.CrLf & "Musterstr. 1" & ControlChars.CrLf & "00000 Musterstadt" & vbCrLf & vbCrLf & "Tel:  +49(0)000/0000000" & vbCrLf & "mail: info@printer-vendor.example")
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub cmdTestFeederBack_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdTestFeederBack.MouseDown

    End Sub

    Private Sub cmdTestFeederBack_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdTestFeederBack.MouseUp

    End Sub
End Class

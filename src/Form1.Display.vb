' Sets up the main form of a serial-port control tool and handles its startup, shutdown, reset,
' connection check and device display panel. Every exchange with the device is a command string
' that starts with Chr(&H1B) and ends with vbCr, written to SerialPort1 either directly or through
' SendCommand. Load lays out the panels, disables most controls and fills the port list. The
' connection menu then asks the device for its version and accepts it only if the reply contains
' "Slide" or "SLIDE", and after that Display reads values into labels. The handlers share the
' flags sMenuPosition, boTasteRefresh, noEvent, boF1 and _SLIDE_VERSION.
Imports System.IO.Ports
Imports SlideControl.Library
Imports SlideControl.Form1_m_main

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '---------------------------------------------------------------------------------
        'Initial-Settings
        '---------------------------------------------------------------------------------
        'Change screen position
        Me.Controls.Add(panConnection)
        Me.Controls.Add(panSettings)
        Me.Controls.Add(panSetup)
        Me.Controls.Add(panSensors)
        Me.Controls.Add(panTest)
        Me.Controls.Add(panSystem)

        ' All six menu panels get the same position, so they occupy one area of the form and lie
        ' on top of each other.
        panConnection.Left = 228
        panConnection.Top = 27
        panSettings.Left = 228
        panSettings.Top = 27
        panSetup.Left = 228
        panSetup.Top = 27
        panSensors.Left = 228
        panSensors.Top = 27
        panTest.Left = 228
        panTest.Top = 27
        panSystem.Left = 228
        panSystem.Top = 27
        panDisplayStandard.Left = 3
        panDisplayStandard.Top = 3
        panDisplayF1.Left = 3
        panDisplayF1.Top = 3

        'Set items
        cmdSpeichernSetup.Enabled = False
        cmdExit.Enabled = True
        cmdRefresh.Enabled = False
        cmdReset.Enabled = False
        cmdDisplayRefresh.Enabled = False
        cmdDisplayRefreshLive.Enabled = False
        cmdDisplayFF.Enabled = False
        cmdDisplayDC.Enabled = False
        cmdDisplayF1.Enabled = False
        cmdDisplayClear.Enabled = False
        cmdConnect.Enabled = True
        cmdDisconnect.Enabled = False
        menuConnection.Enabled = False
        menuSetting.Enabled = False
        menuSetup.Enabled = False
        menuSensors.Enabled = False
        menuTest.Enabled = False
        menuSystem.Enabled = False
        panDisplayF1.Visible = False
        panDisplayStandard.Visible = True
        FirmwareUpdateToolStripMenuItem.Enabled = False
        ParameterUploadToolStripMenuItem.Enabled = False

        'Initial
        labMessage.Text = ""
        Form2_PW.txtPassword.PasswordChar = "*"
        Form3_PW.txtPassword.PasswordChar = "*"

        'Initialisierung Comports
        Try

            ' If GetPortNames returns an empty array, myPort(0) throws, so the Catch below also
            ' covers the case where no port exists at all.
            myPort = System.IO.Ports.SerialPort.GetPortNames()
            cmbCOM.Items.AddRange(myPort)
            cmbCOM.Text = myPort(0)
            cmbBaud.Text = 19200

            ' The port and baud rate stored in My.Settings replace the defaults set just above.
            ' The defaults therefore only show when these assignments do not change the text.
            cmbCOM.Text = My.Settings.dynComPort
            cmbBaud.Text = My.Settings.dynBaudrate

        Catch ex As Exception
            MsgBox("No suitable interface found. Unable to launch the application!", MsgBoxStyle.Exclamation, "Message")
            'Form disponieren:
            If SerialPort1.IsOpen = True Then
                SerialPort1.Close()
            End If
            Application.Exit()
        End Try

        '------------------------------------------------------------------
        'Initial start
        noEvent = False

        '------------------------------------------------------------------
        SelectMenu("Connection") 'default

        labVersionsCheckFW.Text = ""
        labVersionsCheckSC.Text = ""

    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SerialPort1.IsOpen = True Then
            ' Sends the command commented as monitor mode off, then closes the port. Running this
            ' in FormClosing also covers closing through the window frame.
            SerialPort1.Write(Chr(&H1B) + "#*" & vbCr) 'Monitor-Modus aus
            SerialPort1.Close()
        End If
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        cmdExit.PerformClick()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        '----------------------------------------------------------------
        'Abfrage Daten speichern:
        If cmdSpeichernSetup.Enabled = True Then 'Only if 'eeprom'-button is active
            'Daten speichern:' Nachfrage
            If MsgBox("Data were not stored in EEPROM!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, "Info") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        If SerialPort1.IsOpen = True Then
            SerialPort1.Write(Chr(&H1B) + "#*" & vbCr) 'Monitor-Modus aus
            ' After Close, IsOpen is False, so the FormClosing handler raised by Application.Exit
            ' does not send the command a second time.
            SerialPort1.Close()
        End If

        Application.Exit() 'Schnittstelle abmelden und Programm vollständig beenden
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click

        ' menuConnection_Click uses this flag to skip its early exit, so a refresh reloads the
        ' current menu even though it is already selected.
        boTasteRefresh = True

        Select Case sMenuPosition

            Case "Connection"
                menuConnection.PerformClick()
            Case "Setting"
                menuSetting.PerformClick()
            Case "Setup"
                menuSetup.PerformClick()
            Case "Sensors"
                menuSensors.PerformClick()
            Case "Test"
                menuTest.PerformClick()
            Case "System"
                menuSystem.PerformClick()

        End Select

    End Sub

    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click

        ' Waits 500 ms after the reset command before reading. ReadTo then throws if no
        ' vbCr-terminated reply can be read, and the Catch reports this instead.
        SerialPort1.Write(Chr(&H1B) & "!!" & vbCr)
        System.Threading.Thread.Sleep(500)
        Try
            Dim response As String = SerialPort1.ReadTo(vbCr) 'Message
            ' Setting the position to a value that matches no menu makes sure menuConnection_Click
            ' does not leave early. Disconnect runs right after it.
            sMenuPosition = "xxx"
            menuConnection.PerformClick()
            cmdDisconnect.PerformClick()
        Catch ex As Exception
            labMessage.ForeColor = System.Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    Sub Display()

        ' boF1 chooses which of the two overlapping display panels is visible and which set of
        ' commands is sent.
        If boF1 = False Then
            panDisplayF1.Visible = False
            panDisplayStandard.Visible = True
            labDisplayLine1.Text = ""
            labDisplayStatus.Text = ""
            labDisplayLine1.Text = Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H39) & Chr(&H30) & Chr(&H31) & vbCr) 'Display
            labDisplayStatus.Text = Library.SendCommand(Chr(&H1B) & "!f" & vbCr, labDisplayStatus) 'Status
        Else
            panDisplayStandard.Visible = False
            panDisplayF1.Visible = True
            labDisplayTypeDevice.Text = Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H38) & Chr(&H62) & vbCr, labDisplayTypeDevice) 'Device-Type
            labDisplayCtrPrint.Text = Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H37) & Chr(&H34) & vbCr, labDisplayCtrPrint) 'Print-counter
            ' The same command is sent twice, and each reply is cut differently. For a reply
            ' "ABCD;EFGH", Mid(…,1,4) gives "ABCD" and Mid(…,6,4) gives "EFGH", which is shown as
            ' "(EFGH)".
            labDisplayTagKennungIst.Text = Mid(Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H39) & Chr(&H30) & Chr(&H33) & vbCr, labDisplayTagKennungIst), 1, 4) 'Tag-Code-Actual
            labDisplayTagKennungSoll.Text = "(" & Mid(Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H39) & Chr(&H30) & Chr(&H33) & vbCr, labDisplayTagKennungSoll), 6, 4) & ")" 'Tag-Code-Preset
            labDisplayTagInfo.Text = Library.SendCommand(Chr(&H1B) & Chr(&H79) & Chr(&H39) & Chr(&H30) & Chr(&H35) & vbCr, labDisplayTagInfo) 'Tag-Info
        End If

    End Sub

    Private Sub cmdDisplayRefresh_Click(sender As Object, e As EventArgs) Handles cmdDisplayRefresh.Click
        Display()
    End Sub

    Private Sub cmdDisplayFF_MouseDown(sender As Object, e As EventArgs) Handles cmdDisplayFF.MouseDown
        ' The press and release commands differ only in the character before vbCr. The input
        ' buffer is cleared before and after each write, so these handlers keep no reply.
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(Chr(&H1B) & Chr(&H79) & Chr(&H31) & Chr(&H31) & ";" & Chr(&H31) & vbCr) '=>Name/activator
        SerialPort1.DiscardInBuffer()
        ' Waits 200 ms before returning. The comment ties this wait to the status update.
        System.Threading.Thread.Sleep(200)  'MIN FÜR STATUS-UPDATE
    End Sub

    Private Sub cmdDisplayFF_MouseUp(sender As Object, e As EventArgs) Handles cmdDisplayFF.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(Chr(&H1B) & Chr(&H79) & Chr(&H31) & Chr(&H31) & ";" & Chr(&H30) & vbCr) '=>Name/activator
        SerialPort1.DiscardInBuffer()
        System.Threading.Thread.Sleep(200)  'MIN FÜR STATUS-UPDATE
    End Sub

    Private Sub cmdDisplayDC_MouseDown(sender As Object, e As EventArgs) Handles cmdDisplayDC.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(Chr(&H1B) & Chr(&H79) & Chr(&H31) & Chr(&H33) & ";" & Chr(&H31) & vbCr) '=>Name/activator
        SerialPort1.DiscardInBuffer()
    End Sub

    Private Sub cmdDisplayDC_MouseUp(sender As Object, e As EventArgs) Handles cmdDisplayDC.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(Chr(&H1B) & Chr(&H79) & Chr(&H31) & Chr(&H33) & ";" & Chr(&H30) & vbCr) '=>Name/activator
        SerialPort1.DiscardInBuffer()
    End Sub

    Private Sub cmdDisplayClear_Click(sender As Object, e As EventArgs) Handles cmdDisplayClear.Click
        SendCommand(Chr(&H1B) & "!c" & vbCr)  'Display löschen und Status löschen
        ' The status label is emptied at once, then Display refills it after the 200 ms wait.
        labDisplayStatus.Text = ""
        System.Threading.Thread.Sleep(200)  'MIN FÜR STATUS-UPDATE
        Display()
    End Sub

    Private Sub cmdDisplayF1_Click(sender As Object, e As EventArgs) Handles cmdDisplayF1.Click
        ' Switches between the two display layouts and redraws at once.
        If boF1 = True Then
            boF1 = False
        Else
            boF1 = True
        End If
        Display()
    End Sub

    Private Sub ConnectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectionToolStripMenuItem.Click
        menuConnection.PerformClick()
    End Sub

    Private Sub menuConnection_Click(sender As Object, e As EventArgs) Handles menuConnection.Click

        ' Selecting the menu that is already open does nothing, unless cmdRefresh_Click has set
        ' boTasteRefresh.
        If sMenuPosition = "Connection" And boTasteRefresh = False Then
            Exit Sub
        End If

        SelectMenu("Connection")

        boTasteRefresh = False

        ' noEvent stays True while the fields are reset and is only set back to False at the very
        ' end, after a successful check.
        noEvent = True

        '--------------------------------------------------------------------
        'Deactivate device setting for Toolstrip
        _SLIDE_VERSION = False

        ' Fields are grayed and reset to defaults. DoEvents repaints them, and after 500 ms they
        ' turn black again, which shows the reload to the user.
        SetFieldColor(System.Drawing.Color.Gray)

        SetFieldDefault()

        Application.DoEvents()

        System.Threading.Thread.Sleep(500)

        SetFieldColor(System.Drawing.Color.Black)

        '----------------------------------------------------------------
        'Get current parameters
        Try
            SerialPort1.Write(Chr(&H1B) & "!v" & vbCr)     'Get device type and update controls version
            ' ReadTo blocks until vbCr arrives. If it throws, the Catch reports that no device was
            ' found and disconnects.
            sMessage = SerialPort1.ReadTo(vbCr)    'Message

            ' Contains is case-sensitive, so both spellings are checked. A reply with neither
            ' spelling counts as an invalid device.
            If sMessage.Contains("Slide") Then _SLIDE_VERSION = True
            If sMessage.Contains("SLIDE") Then _SLIDE_VERSION = True
        Catch ex As Exception
            labMessage.ForeColor = System.Drawing.Color.Red
            labMessage.Text = SerialPort1.PortName & ": device not found"
            Application.DoEvents()
            cmdDisconnect.PerformClick()
            Exit Sub
        End Try

        If _SLIDE_VERSION = False Then
            labMessage.ForeColor = System.Drawing.Color.Red
            labMessage.Text = SerialPort1.PortName & ": invalid device"
            Application.DoEvents()
            ' DoEvents has already painted the message, and the UI then stays blocked for two
            ' seconds before disconnecting.
            Threading.Thread.Sleep(2000)
            cmdDisconnect.PerformClick()
            Exit Sub
        End If

        '------------------------------------------------------------------
        'Slide-Version
        txtConInfo.Text = SendCommand(Chr(&H1B) & "!v" & vbCr, txtConInfo)

        Display()

        noEvent = False
    End Sub
End Class

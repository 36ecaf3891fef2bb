Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Connect sequence: open the port, confirm the reply carries the Slide firmware tag, unlock
    ''' menus by password level, then compare versions with the update server. Every early exit goes
    ''' through cmdDisconnect.PerformClick so the controls return to the disconnected state.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click

        labMessage.Text = ""
        ' Cleared first because cmdDisconnect sets it True, and only a reply read during this
        ' connect may set it again.
        _SLIDE_VERSION = False

        'Die Optionen des seriellen Ports einstellen
        Try
            SerialPort1.PortName = cmbCOM.Text
            ' The combo text is converted to an integer implicitly; non-numeric text throws and
            ' ends in the Catch below.
            SerialPort1.BaudRate = cmbBaud.Text
            SerialPort1.Open()
            ' Drops bytes that arrived before any command was sent, so the ReadTo calls below only
            ' see replies.
            SerialPort1.DiscardInBuffer()
            ' Each ReadTo below throws after one second without its terminator, and the Catch then
            ' reports the device as not found.
            SerialPort1.ReadTimeout = 1000
            ' draw controls
            cmbCOM.Enabled = False
            cmbBaud.Enabled = False
            cmdConnect.Enabled = False
            cmdDisconnect.Enabled = True
            MenuStrip1.Focus()
            SetFieldColor(Drawing.Color.Black)
        Catch ex As Exception
            MsgBox("Error encountered while accessing the com port", MsgBoxStyle.Exclamation, "Message")
            Application.DoEvents()
            cmdDisconnect.PerformClick()
            Exit Sub
        End Try

        'Sichern der Originalparameter
        SerialPort1.Write(ESC + "#&" + cr)

        ' check if Slide FW is available
        Try
            ' Reads up to the first "&"; if none arrives within the timeout, the device counts as
            ' absent.
            SerialPort1.ReadTo("&")
            SerialPort1.Write(ESC + "!v" + cr)      'FW Version abholen
            sMessage = SerialPort1.ReadTo(cr)

            ' The match is case-sensitive, so only these two spellings are accepted.
            If sMessage.Contains("Slide") Then _SLIDE_VERSION = True
            If sMessage.Contains("SLIDE") Then _SLIDE_VERSION = True
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = SerialPort1.PortName + ": device not found"
            Application.DoEvents()
            cmdDisconnect.PerformClick()
            Exit Sub
        End Try

        If _SLIDE_VERSION = False Then
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = SerialPort1.PortName + ": invalid device"
            Application.DoEvents()
            ' Blocks the UI thread so the message stays visible before the disconnect clears the
            ' connection.
            Thread.Sleep(2000)

            cmdDisconnect.PerformClick()
            Exit Sub
        End If

        ' menu controls
        menuConnection.Enabled = True           ' menu bar
        menuSetting.Enabled = True
        FirmwareUpdateToolStripMenuItem.Enabled = True
        ConnectionToolStripMenuItem.Enabled = True      ' sub menu
        SettingsToolStripMenuItem.Enabled = True
        ParameterUploadToolStripMenuItem.Enabled = True
        ' Service and admin both open setup, sensors and test; only admin also opens menuSystem.
        If boPasswordService = True Then
            ' menu bar
            menuSetup.Enabled = True
            menuSensors.Enabled = True
            menuTest.Enabled = True
            ' sub menu
            SetupToolStripMenuItem.Enabled = True
            SensorsToolStripMenuItem.Enabled = True
            TestToolStripMenuItem.Enabled = True
        End If
        If boPasswordAdmin = True Then           ' open "normal" menu for Kiosk
            ' menu bar
            menuSetup.Enabled = True
            menuSensors.Enabled = True
            menuTest.Enabled = True
            menuSystem.Enabled = True
            ' sub menu
            SetupToolStripMenuItem.Enabled = True
            SensorsToolStripMenuItem.Enabled = True
            TestToolStripMenuItem.Enabled = True
            SystemToolStripMenuItem.Enabled = True

        End If


        ' open setting display
        txtConInfo.Text = SendCommand(ESC + "!v" + cr, txtConInfo)
        ' A "?" reply is handled as a missing response: the settings buttons stay disabled and
        ' boConnected stays False.
        If txtConInfo.Text = "?" Then
            txtConInfo.Text = ""
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ response is missing +++"
        Else
            cmdRefresh.Enabled = True
            cmdReset.Enabled = True
            cmdDisplayRefresh.Enabled = True
            cmdDisplayFF.Enabled = True
            cmdDisplayDC.Enabled = True
            cmdDisplayF1.Enabled = True
            cmdDisplayClear.Enabled = True


            boConnected = True
            Display()
        End If

        labVersionsCheckFW.ForeColor = Drawing.Color.Black
        labVersionsCheckFW.Text = ""
        labVersionsCheckSC.ForeColor = Drawing.Color.Black
        labVersionsCheckSC.Text = ""


        ' check SC version
        Try
            ' Ping throws when the host is unreachable, and the empty Catch skips the check, so
            ' connecting still works offline.
            My.Computer.Network.Ping("www.updates.example")
            Dim uriStringSC As String = "ftp://updates.example/winControl/SlideControl/VersionNew.txt"
            Dim ftpRequestSC As System.Net.WebClient = ServerClient()
            Dim sSCavail As String
            Dim StreamDataSC As StreamReader
            Dim tempData As String
            StreamDataSC = New StreamReader(ftpRequestSC.OpenRead(uriStringSC))
            tempData = StreamDataSC.ReadToEnd()
            StreamDataSC.Close()
            ' Only the first 18 characters are compared. Mid returns fewer if the file is shorter.
            ' Any difference, not only a newer name, shows the message.
            sSCavail = Mid(tempData, 1, 18)

            If sSCavail <> Form6_SC.sActFilename Then
                labVersionsCheckSC.ForeColor = Drawing.Color.Red
                labVersionsCheckSC.Text = "new SlideControl application available!"
            Else
            End If

        Catch ex2 As Exception

        End Try


        '##FW-Update
        If _SLIDE_VERSION = True Then

            Try
                My.Computer.Network.Ping("www.updates.example")
                Dim uriStringFW As String
                Dim ftpRequestFW As System.Net.WebClient
                Dim sFWavail As String
                Dim tempData As String
                Dim StreamDataFW As StreamReader

                uriStringFW = "ftp://updates.example/winControl/SlideControl/SLIDE/VersionNew.txt"

                ftpRequestFW = ServerClient()
                StreamDataFW = New StreamReader(ftpRequestFW.OpenRead(uriStringFW))
                tempData = StreamDataFW.ReadToEnd()
                StreamDataFW.Close()
                ' The first 15 characters are compared with the version text the device returned.
                ' Any mismatch shows "new version available", even when the device is newer.
                sFWavail = Mid(tempData, 1, 15)

                If sFWavail <> txtConInfo.Text Then
                    labVersionsCheckFW.ForeColor = Drawing.Color.Red
                    labVersionsCheckFW.Text = "new version available"
                Else
                    labVersionsCheckFW.Text = "up to date!"
                End If

            Catch ex3 As Exception

            End Try

        End If ' If _SLIDE_VERSION = True Then


    End Sub

    ''' <summary>
    ''' Also reached from the failure paths in cmdConnect_Click. An enabled cmdSpeichernSetup means
    ''' setup values were sent but not stored, and Cancel keeps the connection open.
    ''' </summary>
    Private Sub cmdDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisconnect.Click
        If cmdSpeichernSetup.Enabled Then
            If MsgBox("Data were not stored in EEPROM!", vbCritical + vbOKCancel + vbQuestion, "Info") = vbCancel Then
                Exit Sub
            End If

        End If

        txtConInfo.Text = ""
        boConnected = False
        _SLIDE_VERSION = True
        ' Skipped when Open failed, so the closing command is only written to an open port.
        If SerialPort1.IsOpen = True Then
            SerialPort1.Write(ESC + "#*" + cr)
            SerialPort1.Close()
        End If

        ' menu bar
        menuSetting.Enabled = False
        menuSetup.Enabled = False
        menuSensors.Enabled = False
        menuTest.Enabled = False
        menuSystem.Enabled = False

        'Stop Firmware-Update
        FirmwareUpdateToolStripMenuItem.Enabled = False

        'Parameter-Upload
        ParameterUploadToolStripMenuItem.Enabled = False

        ' draw controls
        cmbCOM.Enabled = True
        cmbBaud.Enabled = True
        cmdConnect.Enabled = True
        cmdDisconnect.Enabled = False
        cmdSpeichernSetup.Enabled = False
        cmdRefresh.Enabled = False
        cmdReset.Enabled = False
        cmdDisplayRefresh.Enabled = False
        cmdDisplayFF.Enabled = False
        cmdDisplayDC.Enabled = False
        cmdDisplayF1.Enabled = False
        cmdDisplayClear.Enabled = False

    End Sub

    Private Sub cmbCOM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCOM.SelectedIndexChanged
        ' noEvent is set while the form fills controls in code, so those changes are not saved to
        ' My.Settings.
        If noEvent = True Then Exit Sub
        My.Settings.dynComPort = cmbCOM.Text
    End Sub

    Private Sub cmbBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaud.SelectedIndexChanged
        If noEvent = True Then Exit Sub
        My.Settings.dynBaudrate = cmbBaud.Text

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        menuSetting.PerformClick()
    End Sub

    ' open provate parameters
    Private Sub menuSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSetting.Click
        ' A repeated click on the open menu is ignored unless boTasteRefresh is True. It is
        ' cleared below, so the next click is ignored again.
        If sMenuPosition = "Setting" And boTasteRefresh = False Then Exit Sub
        SelectMenu("Setting")
        labMessage.Text = ""
        Display()

        boTasteRefresh = False

        noEvent = True
        'zeige ????
        SetFieldColor(Drawing.Color.Gray)
        SetFieldDefault()
        Application.DoEvents()
        ' Keeps the gray default fields on screen for half a second before the device values
        ' arrive.
        System.Threading.Thread.Sleep(500)
        SetFieldColor(Drawing.Color.Black)

        sDensity = SendCommand(ESC + "w" + cr, cmbDensity)
        sWidth = SendCommand(ESC + "y911" + cr, numWidth)
        sHigh = SendCommand(ESC + "y912" + cr, numHigh)
        sXshift = SendCommand(ESC + "y913" + cr, numXshift)
        sYshift = SendCommand(ESC + "p" + cr, numYshift)
        sContrast = SendCommand(ESC + "y914" + cr, numContrast)
        sFoilSpeed = SendCommand(ESC + "y915" + cr, numFoilSpeed)
        sFoilType = SendCommand(ESC + "y916" + cr, cmbFoilType)

        sPrintKey = SendCommand(ESC + "k001;" + cr, radPrintKeyNo)
        sLanguage = SendCommand(ESC + "k010;" + cr, radEnglish)
        sTransparent = SendCommand(ESC + "k200;" + cr, radTransparentNo)
        ' testmode
        sTestmode = SendCommand(ESC + "k400;" + cr, chkTestmode)
        ' skip echo
        sSkip = SendCommand(ESC + "k080;" + cr, chkSkip)
        'Einstellung Temperaturablenkung ein/aus
        sTKoff = SendCommand(ESC + "k008;" + cr, chkTKoff)

        'Schreibbereich steuern
        txtCtrPrint_.Text = SendCommand(ESC + "y74" + cr, txtCtrPrint_)


        ' A "?" reply means no value, so a default is used before the controls are filled.
        If sDensity = "?" Then sDensity = DENSITY
        If sWidth = "?" Then sWidth = BREITE
        If sHigh = "?" Then sHigh = HIGH
        If sXshift = "?" Then sXshift = XSHIFT
        If sYshift = "?" Then sYshift = YSHIFT
        If sContrast = "?" Then sContrast = CONTRAST
        If sFoilSpeed = "?" Then sFoilSpeed = FOILSPEED
        If sFoilType = "?" Then sFoilType = FOILTYPE

        'Angezeigte Daten den Steuerelementen zuweisen==================================================================
        Try

            cmbDensity.Text = sDensity
            numWidth.Value = sWidth
            numHigh.Value = sHigh
            numXshift.Value = sXshift
            numYshift.Value = sYshift
            numContrast.Value = sContrast
            numFoilSpeed.Value = sFoilSpeed

            ' Indexes 0 to 5 must match the mapping in cmbFoilType_SelectedIndexChanged. Any other
            ' value leaves the combo text unchanged.
            Select Case sFoilType
                Case 0
                    cmbFoilType.Text = FOILTYPE
                Case 1
                    cmbFoilType.Text = "TF73"
                Case 2
                    cmbFoilType.Text = "TF55"
                Case 3
                    cmbFoilType.Text = "D106A"
                Case 4
                    cmbFoilType.Text = "D106C"
                Case 5
                    cmbFoilType.Text = "L53"
            End Select

        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try

        ' Any reply other than "1", including "?", selects the No or English option. The
        ' checkboxes below are only ever set, never cleared here.
        If sPrintKey = "1" Then
            radPrintKeyYes.Checked = True
        Else
            radPrintKeyNo.Checked = True
        End If
        If sLanguage = "1" Then
            radGerman.Checked = True
        Else
            radEnglish.Checked = True
        End If
        If sTransparent = "1" Then
            radTransparentYes.Checked = True
        Else
            radTransparentNo.Checked = True
        End If
        If sTestmode = "1" Then
            chkTestmode.Checked = True
        End If
        If sSkip = "1" Then
            chkSkip.Checked = True
        End If
        If sTKoff = "1" Then
            chkTKoff.Checked = True
        End If
        noEvent = False
    End Sub


    Private Sub cmbDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDensity.SelectedIndexChanged
        If noEvent Then Exit Sub
        ' An empty reply means the write was accepted. The value is then read back so the control
        ' shows what the device holds, and it is stored.
        If SendCommand(ESC + "w" + cmbDensity.Text + cr, cmbDensity) = "" Then
            cmbDensity.Text = SendCommand(ESC + "w" + cr, cmbDensity)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numWidth.ValueChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "y911;" & numWidth.Value & cr, numWidth) = "" Then
            ' If the device holds a different value than was sent, this assignment raises
            ' ValueChanged again, and that value is sent and stored once more.
            numWidth.Value = SendCommand(ESC + "y911" + cr, numWidth)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numHigh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHigh.ValueChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "y912;" & numHigh.Value & cr, numHigh) = "" Then
            numHigh.Value = SendCommand(ESC + "y912" + cr, numHigh)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numXshift_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numXshift.ValueChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "y913;" & numXshift.Value & cr, numXshift) = "" Then
            numXshift.Value = SendCommand(ESC + "y913" + cr, numXshift)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numYshift_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numYshift.ValueChanged
        If noEvent Then Exit Sub
        ' Y shift uses the "p" command with no ";" before the value, unlike the y91x commands.
        If SendCommand(ESC + "p" & numYshift.Value & cr, numYshift) = "" Then
            numYshift.Value = SendCommand(ESC + "p" + cr, numYshift)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numContrast_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numContrast.ValueChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "y914;" & numContrast.Value & cr, numContrast) = "" Then
            numContrast.Value = SendCommand(ESC + "y914" + cr, numContrast)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    Private Sub numFoilSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numFoilSpeed.ValueChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "y915;" & numFoilSpeed.Value & cr, numFoilSpeed) = "" Then
            numFoilSpeed.Value = SendCommand(ESC + "y915" + cr, numFoilSpeed)
            Call Speichern()
        End If
        cmdExit.Focus()
    End Sub

    ' set foil to service postion by manual feeling
    Private Sub cmdFolientransport_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFolientransport.MouseDown
        ' The transport command is sent on press and stopped on release, so it runs only while the
        ' button is held. Input is dropped on both sides so no reply is left for the next
        ' SendCommand read.
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC + "y943;1" + cr)
        SerialPort1.DiscardInBuffer()
    End Sub

    Private Sub cmdFolientransport_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFolientransport.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC + "y943;0" + cr)
        SerialPort1.DiscardInBuffer()
    End Sub

    Private Sub cmbFoilType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFoilType.SelectedIndexChanged
        If noEvent Then Exit Sub
        ' If the text matches no case, sFoilType keeps its previous value and that value is sent.
        Select Case cmbFoilType.Text
            Case FOILTYPE
                sFoilType = 0
            Case "TF73"
                sFoilType = 1
            Case "TF55"
                sFoilType = 2
            Case "D106A"
                sFoilType = 3
            Case "D106C"
                sFoilType = 4
            Case "L53"
                sFoilType = 5
        End Select
        ' The reply is not checked here, and the setting is always stored.
        SendCommand(ESC + "y916;" + sFoilType + cr)

        Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radPrintKeyNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrintKeyNo.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k001;0" + cr, radPrintKeyNo) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radPrintKeyYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrintKeyYes.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k001;1" + cr, radPrintKeyYes) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radEnglish_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radEnglish.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k010;0" + cr, radEnglish) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radGerman_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radGerman.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k010;1" + cr, radGerman) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radTransparentNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTransparentNo.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k200;0" + cr, radTransparentNo) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub radTransparentYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTransparentYes.CheckedChanged
        If noEvent Then Exit Sub
        If SendCommand(ESC + "k200;1" + cr, radTransparentYes) = "" Then Call Speichern()
        cmdExit.Focus()
    End Sub

    Private Sub chkTestmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTestmode.CheckedChanged
        If noEvent Then Exit Sub
        If chkTestmode.Checked = True Then
            SendCommand(ESC + "k400;1" + cr, chkTestmode)
        Else
            SendCommand(ESC + "k400;0" + cr, chkTestmode)
        End If
        Call Speichern()
    End Sub

    Private Sub chkSkip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkip.CheckedChanged
        If noEvent Then Exit Sub
        ' The command is sent and stored whatever the device replies.
        If chkSkip.Checked = True Then
            SendCommand(ESC + "k080;1" + cr, chkSkip)
        Else
            SendCommand(ESC + "k080;0" + cr, chkSkip)
        End If
        Call Speichern()
    End Sub

    Private Sub chkTKoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTKoff.CheckedChanged
        'Einstellung Temperaturablenkung ein/aus
        If noEvent Then Exit Sub
        If chkTKoff.Checked = True Then
            SendCommand(ESC + "k008;1" + cr, chkTKoff)
        Else
            SendCommand(ESC + "k008;0" + cr, chkTKoff)
        End If
        Call Speichern()
    End Sub

    ''' <summary>
    ''' noEvent is False here, so each assignment raises its handler and every default is sent and
    ''' stored one by one. Language and test mode are left as they are.
    ''' </summary>
    Private Sub cmdDefSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefSettings.Click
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
        radTransparentNo.Checked = True
        chkTKoff.Checked = False
        chkSkip.Checked = False

    End Sub

    ' open public parameter setup
    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        menuSetup.PerformClick()
    End Sub
    ''' <summary>
    ''' Same loading pattern as menuSetting_Click. Here, edits are sent to the device but not stored
    ''' until cmdSpeichernSetup is used.
    ''' </summary>
    Private Sub menuSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSetup.Click
        If sMenuPosition = "Setup" And boTasteRefresh = False Then Exit Sub
        SelectMenu("Setup")
        labMessage.Text = ""
        Display()

        boTasteRefresh = False
        noEvent = True
        'zeige ????
        SetFieldColor(Drawing.Color.Gray)
        SetFieldDefault()
        Application.DoEvents()
        System.Threading.Thread.Sleep(500)
        SetFieldColor(Drawing.Color.Black)

        sTofPosition = SendCommand(ESC + "y921" + cr, numTofPosition)
        sEndPosition = SendCommand(ESC + "y922" + cr, numEndPosition)
        sUrefStepperFP = SendCommand(ESC + "y923" + cr, numUrefStepperFP)
        sUrefStepperHP = SendCommand(ESC + "y924" + cr, numUrefStepperHP)
        sUrefAufwickler = SendCommand(ESC + "y925" + cr, numUrefAufwickler)
        sUrefFeeder = SendCommand(ESC + "y926" + cr, numUrefFeeder)
        sResistor = SendCommand(ESC + "y927" + cr, numResistor)
        sDispenserDelay = SendCommand(ESC + "y929" + cr, numDispenserDelay)

        ' A "?" reply means no value, so a default is used before the controls are filled.
        If sTofPosition = "?" Then sTofPosition = TOF_POSITION
        If sEndPosition = "?" Then sEndPosition = END_POSITION
        If sDispenserDelay = "?" Then sDispenserDelay = DISPENSER_DELAY
        If sUrefStepperFP = "?" Then sUrefStepperFP = T_STEPPER_FP
        If sUrefStepperHP = "?" Then sUrefStepperHP = T_STEPPER_HP
        If sUrefAufwickler = "?" Then sUrefAufwickler = T_AUFWICKLER
        If sUrefFeeder = "?" Then sUrefFeeder = T_FEEDER
        If sResistor = "?" Then sResistor = RESISTOR

        ' A value outside a control's range throws, and the remaining controls keep their
        ' defaults.
        Try

            numTofPosition.Value = sTofPosition
            numEndPosition.Value = sEndPosition
            numDispenserDelay.Value = sDispenserDelay
            numUrefStepperFP.Value = sUrefStepperFP
            numUrefStepperHP.Value = sUrefStepperHP
            numUrefAufwickler.Value = sUrefAufwickler
            numUrefFeeder.Value = sUrefFeeder

            numResistor.Value = sResistor
        Catch ex As Exception
            labMessage.ForeColor = Drawing.Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try
        noEvent = False
    End Sub


    Private Sub numTofPosition_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTofPosition.ValueChanged
        If noEvent Then Exit Sub
        ' Sent without storing. Enabling cmdSpeichernSetup marks unsaved data, and
        ' cmdDisconnect_Click warns while it is enabled.
        SendCommand(ESC + "y921;" & numTofPosition.Value & cr, numTofPosition)

        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    Private Sub numEndPosition_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numEndPosition.ValueChanged
        If noEvent Then Exit Sub
        SendCommand(ESC + "y922;" & numEndPosition.Value & cr, numEndPosition)

        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

End Class

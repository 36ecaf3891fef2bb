' Service pages of the form that talk to a device over SerialPort1 using commands made of ESC, a
' code such as "y929", an optional ";value" and a carriage return. Setup and sensor NumericUpDown
' handlers send each edited value through SendCommand and enable a Speichern button; clicking that
' button sends ESC "S" and waits for a reply that starts with "+". The Sensors and Test menu
' handlers raise the shared noEvent flag, load device values into the controls, then lower it, so
' their own assignments are not written back. The sensor ramp buttons step a threshold control and
' rely on its ValueChanged handler to refresh the shared reading fields that end the loop. Test
' buttons send a run code on MouseDown and 0 on MouseUp, and never read a reply.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While noEvent is True, a menu loader is filling the controls, so the change came from code
    ''' and is not sent. Otherwise the value goes out as ESC "y929;" plus the value; for example,
    ''' 150 gives ESC "y929;150" and a carriage return. Enabling and focusing the Speichern button
    ''' shows that the device holds a change that is not yet saved.
    ''' </summary>
    Private Sub numDispenserDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDispenserDelay.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y929" & ";" & numDispenserDelay.Value & vbCr, numDispenserDelay)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    ''' <summary>
    ''' Same guard, send and enable pattern as numDispenserDelay_ValueChanged, using code y923.
    ''' </summary>
    Private Sub numUrefStepperFP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefStepperFP.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y923" & ";" & numUrefStepperFP.Value & vbCr, numUrefStepperFP)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub
    ''' <summary>
    ''' Same pattern as numDispenserDelay_ValueChanged, using code y924.
    ''' </summary>
    Private Sub numUrefStepperHP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefStepperHP.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y924" & ";" & numUrefStepperHP.Value & vbCr, numUrefStepperHP)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as numDispenserDelay_ValueChanged, using code y925.
    ''' </summary>
    Private Sub numUrefAufwickler_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefAufwickler.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y925" & ";" & numUrefAufwickler.Value & vbCr, numUrefAufwickler)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as numDispenserDelay_ValueChanged, using code y926.
    ''' </summary>
    Private Sub numUrefFeeder_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefFeeder.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y926" & ";" & numUrefFeeder.Value & vbCr, numUrefFeeder)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as numDispenserDelay_ValueChanged, using code y927.
    ''' </summary>
    Private Sub numResistor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numResistor.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y927" & ";" & numResistor.Value & vbCr, numResistor)
        cmdSpeichernSetup.Enabled = True
        cmdSpeichernSetup.Focus()
    End Sub

    ''' <summary>
    ''' Each cmdDef button writes a default constant into its control. For the dispenser delay and
    ''' Uref controls, that assignment raises the ValueChanged handlers above, which send the
    ''' default to the device. This happens only if the value actually changes and noEvent is False.
    ''' </summary>
    Private Sub cmdDefTofPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefTofPosition.Click
        numTofPosition.Value = TOF_POSITION
    End Sub
    Private Sub cmdDefEndPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefEndPosition.Click
        numEndPosition.Value = END_POSITION
    End Sub
    Private Sub cmdDefDispenserDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefDispenserDelay.Click
        numDispenserDelay.Value = DISPENSER_DELAY
    End Sub
    Private Sub cmdDefUrefStepperFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefUrefStepperFP.Click
        numUrefStepperFP.Value = T_STEPPER_FP
    End Sub
    Private Sub cmdDefUrefStepperHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefUrefStepperHP.Click
        numUrefStepperHP.Value = T_STEPPER_HP
    End Sub
    Private Sub cmdDefUrefAufwickler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefUrefAufwickler.Click
        numUrefAufwickler.Value = T_AUFWICKLER
    End Sub
    Private Sub cmdDefUrefFeeder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefUrefFeeder.Click
        numUrefFeeder.Value = T_FEEDER
    End Sub

    ''' <summary>
    ''' Asks the device to store its current settings. The button shows "SPEICHERN" in blue while
    ''' waiting, and it is disabled only after a reply beginning with "+".
    ''' </summary>
    Private Sub cmdSpeichernSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichernSetup.Click
        cmdSpeichernSetup.Text = "SPEICHERN"
        cmdSpeichernSetup.ForeColor = Color.Blue
        ' Stale bytes in the input buffer are dropped first, so that ReadTo returns the answer to
        ' this command and not an older reply.
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "S" & vbCr)
        Try
            ' ReadTo blocks the UI thread until a carriage return arrives or the port's
            ' ReadTimeout expires. A timeout lands in the Catch branch.
            PseudoBuffer = SerialPort1.ReadTo(vbCr)
            ' An empty reply makes PseudoBuffer(0) throw, which the Catch branch also reports as a
            ' missing response.
            If PseudoBuffer(0) = "+" Then
                System.Threading.Thread.Sleep(500)
                cmdSpeichernSetup.Text = "Speichern"
                cmdSpeichernSetup.ForeColor = Color.Black
                ' With the button disabled, nothing counts as pending until a ValueChanged handler
                ' enables it again.
                cmdSpeichernSetup.Enabled = False
            Else
                labMessage.ForeColor = Color.Red
                labMessage.Text = "+++ response is missing +++"
            End If
        Catch ex As Exception
            labMessage.ForeColor = Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the menu strip item to the menuSensors button, so both entries run the same loading
    ''' path.
    ''' </summary>
    Private Sub SensorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SensorsToolStripMenuItem.Click
        menuSensors.PerformClick()
    End Sub
    Private Sub menuSensors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSensors.Click
        ' Reopening the page that is already shown does nothing unless boTasteRefresh is set. That
        ' flag is cleared below, so each refresh request is used once.
        If sMenuPosition = "Sensors" And boTasteRefresh = False Then
            Exit Sub
        Else
            SelectMenu("Sensors")
        End If

        labMessage.Text = ""
        Display()
        boTasteRefresh = False
        ' Raised before any control is assigned, so that the ValueChanged handlers skip every
        ' value loaded here instead of sending it back to the device.
        noEvent = True
        SetFieldColor(Color.Gray)
        SetFieldDefault()

        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton7.Checked = False
        RadioButton8.Checked = False
        RadioButton9.Checked = False
        RadioButton10.Checked = False
        ' DoEvents lets the gray fields and cleared radio buttons paint before the serial reads
        ' below block the UI thread.
        Application.DoEvents()
        System.Threading.Thread.Sleep(500)


        SetFieldColor(Color.Black)
        ' y930 returns the status of all sensors as one string of '0' and '1' characters.
        sSensorStatus = SendCommand(ESC & "y930" & vbCr, RadioButton1)
        sUrefSensor1 = SendCommand(ESC & "y931" & vbCr, numUrefTSensor1)
        sUrefSensor2 = SendCommand(ESC & "y932" & vbCr, numUrefTSensor2)
        sUrefSensor3 = SendCommand(ESC & "y933" & vbCr, numUrefTSensor3)
        sUrefSensor4 = SendCommand(ESC & "y934" & vbCr, numUrefTSensor4)

        ' The reply is expected as "TTTT;RRRR" with four-digit fields. For example, "2500;1234"
        ' gives threshold "2500" and reading "1234". A reply shorter than 9 characters makes
        ' Substring throw. On "?" the fallback "3500;0000" is split the same way.
        If sUrefSensor1 = "?" Then
            sUrefSensor1 = T_SENSOR1 & ";" & "0000"
        End If
        sUrefTSensor1 = sUrefSensor1.Substring(0, 4)
        sUrefRSensor1 = sUrefSensor1.Substring(5, 4)
        If sUrefSensor2 = "?" Then
            sUrefSensor2 = T_SENSOR2 & ";" & "0000"
        End If
        sUrefTSensor2 = sUrefSensor2.Substring(0, 4)
        sUrefRSensor2 = sUrefSensor2.Substring(5, 4)
        If sUrefSensor3 = "?" Then
            sUrefSensor3 = T_SENSOR3 & ";" & "0000"
        End If
        sUrefTSensor3 = sUrefSensor3.Substring(0, 4)
        sUrefRSensor3 = sUrefSensor3.Substring(5, 4)
        If sUrefSensor4 = "?" Then
            sUrefSensor4 = T_SENSOR4 & ";" & "0000"
        End If
        sUrefTSensor4 = sUrefSensor4.Substring(0, 4)
        sUrefRSensor4 = sUrefSensor4.Substring(5, 4)

        ' The fallback of ten zeros leaves every sensor radio button unchecked.
        If sSensorStatus = "?" Then
            sSensorStatus = "0000000000"
        End If


        ' The string converts implicitly to Decimal. Non-numeric text, or a value outside the
        ' control's Minimum or Maximum, is reported, and the remaining controls keep their defaults.
        Try
            numUrefTSensor1.Value = sUrefTSensor1
            txtRSensor1.Text = sUrefRSensor1
            numUrefTSensor2.Value = sUrefTSensor2
            txtRSensor2.Text = sUrefRSensor2
            numUrefTSensor3.Value = sUrefTSensor3
            txtRSensor3.Text = sUrefRSensor3
            numUrefTSensor4.Value = sUrefTSensor4
            txtRSensor4.Text = sUrefRSensor4
        Catch ex As Exception
            labMessage.ForeColor = Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try

        ' Character i of the status string maps to RadioButton i+1. The buttons are only set here,
        ' because they were all cleared above. A status shorter than ten characters makes this
        ' indexing throw, and nothing in this method catches it.
        If sSensorStatus(0) = "1" Then
            RadioButton1.Checked = True
        End If
        If sSensorStatus(1) = "1" Then
            RadioButton2.Checked = True
        End If
        If sSensorStatus(2) = "1" Then
            RadioButton3.Checked = True
        End If
        If sSensorStatus(3) = "1" Then
            RadioButton4.Checked = True
        End If
        If sSensorStatus(4) = "1" Then
            RadioButton5.Checked = True
        End If
        If sSensorStatus(5) = "1" Then
            RadioButton6.Checked = True
        End If
        If sSensorStatus(6) = "1" Then
            RadioButton7.Checked = True
        End If
        If sSensorStatus(7) = "1" Then
            RadioButton8.Checked = True
        End If
        If sSensorStatus(8) = "1" Then
            RadioButton9.Checked = True
        End If
        If sSensorStatus(9) = "1" Then
            RadioButton10.Checked = True
        End If
        ' This line runs only if no uncaught exception occurred above. If one did, noEvent stays
        ' True and the guarded ValueChanged handlers keep ignoring edits.
        noEvent = False

    End Sub

    ''' <summary>
    ''' Writes the new threshold, then reads the sensor back. In the reply, characters 0 to 3 are
    ''' the threshold, 5 to 8 the reading, and 10 this sensor's status flag, so the reply must be at
    ''' least 11 characters long. The refreshed reading in sUrefRSensor1 is what ends the
    ''' cmdGoCardInput_Click ramp.
    ''' </summary>
    Private Sub numUrefTSensor1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefTSensor1.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y931" & ";" & numUrefTSensor1.Value & vbCr, numUrefTSensor1)
        sUrefSensor1 = SendCommand(ESC & "y931" & vbCr, numUrefTSensor1)
        If sUrefSensor1 = "?" Then
            sUrefSensor1 = T_SENSOR1 & ";" & "0000"
        Else
            sUrefTSensor1 = sUrefSensor1.Substring(0, 4)
            sUrefRSensor1 = sUrefSensor1.Substring(5, 4)
            ' The shared sSensorStatus now holds only this one character until menuSensors_Click
            ' reads the full status again.
            sSensorStatus = sUrefSensor1.Substring(10, 1)
        End If
        ' On a "?" reply, sUrefTSensor1 and sUrefRSensor1 keep their earlier values. If the device
        ' returns a threshold that differs from the one typed, this assignment raises this handler
        ' again.
        numUrefTSensor1.Value = sUrefTSensor1
        txtRSensor1.Text = sUrefRSensor1
        If sSensorStatus = "1" Then
            RadioButton1.Checked = True
        Else
            RadioButton1.Checked = False
        End If
        cmdSpeichernSensors.Enabled = True
        cmdSpeichernSensors.Focus()
    End Sub
    ''' <summary>
    ''' Same write, read back and parse sequence as numUrefTSensor1_ValueChanged, for sensor 2 with
    ''' code y932.
    ''' </summary>
    Private Sub numUrefTSensor2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefTSensor2.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y932" & ";" & numUrefTSensor2.Value & vbCr, numUrefTSensor2)

        sUrefSensor2 = SendCommand(ESC & "y932" & vbCr, numUrefTSensor2)
        If sUrefSensor2 = "?" Then
            sUrefSensor2 = T_SENSOR2 & ";" & "0000"
        Else
            sUrefTSensor2 = sUrefSensor2.Substring(0, 4)
            sUrefRSensor2 = sUrefSensor2.Substring(5, 4)
            sSensorStatus = sUrefSensor2.Substring(10, 1)
        End If
        numUrefTSensor2.Value = sUrefTSensor2
        txtRSensor2.Text = sUrefRSensor2
        If sSensorStatus = "1" Then
            RadioButton2.Checked = True
        Else
            RadioButton2.Checked = False
        End If
        cmdSpeichernSensors.Enabled = True
        cmdSpeichernSensors.Focus()
    End Sub
    ''' <summary>
    ''' Same sequence as numUrefTSensor1_ValueChanged, for sensor 3 with code y933.
    ''' </summary>
    Private Sub numUrefTSensor3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefTSensor3.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y933" & ";" & numUrefTSensor3.Value & vbCr, numUrefTSensor3)
        sUrefSensor3 = SendCommand(ESC & "y933" & vbCr, numUrefTSensor3)
        If sUrefSensor3 = "?" Then
            sUrefSensor3 = T_SENSOR3 & ";" & "0000"
        Else
            sUrefTSensor3 = sUrefSensor3.Substring(0, 4)
            sUrefRSensor3 = sUrefSensor3.Substring(5, 4)
            sSensorStatus = sUrefSensor3.Substring(10, 1)
        End If
        numUrefTSensor3.Value = sUrefTSensor3
        txtRSensor3.Text = sUrefRSensor3
        If sSensorStatus = "1" Then
            RadioButton3.Checked = True
        Else
            RadioButton3.Checked = False
        End If
        cmdSpeichernSensors.Enabled = True
        cmdSpeichernSensors.Focus()
    End Sub

    ''' <summary>
    ''' Same sequence as numUrefTSensor1_ValueChanged, for sensor 4 with code y934.
    ''' </summary>
    Private Sub numUrefTSensor4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUrefTSensor4.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        SendCommand(ESC & "y934" & ";" & numUrefTSensor4.Value & vbCr, numUrefTSensor4)
        sUrefSensor4 = SendCommand(ESC & "y934" & vbCr, numUrefTSensor4)
        If sUrefSensor4 = "?" Then
            sUrefSensor4 = T_SENSOR4 & ";" & "0000"
        Else
            sUrefTSensor4 = sUrefSensor4.Substring(0, 4)
            sUrefRSensor4 = sUrefSensor4.Substring(5, 4)
            sSensorStatus = sUrefSensor4.Substring(10, 1)
        End If
        numUrefTSensor4.Value = sUrefTSensor4
        txtRSensor4.Text = sUrefRSensor4
        If sSensorStatus = "1" Then
            RadioButton4.Checked = True
        Else
            RadioButton4.Checked = False
        End If
        cmdSpeichernSensors.Enabled = True
        cmdSpeichernSensors.Focus()
    End Sub


    ''' <summary>
    ''' Raises the sensor 1 threshold in steps of 20. Each assignment runs
    ''' numUrefTSensor1_ValueChanged, which sends the threshold and stores the new reading. For
    ''' example, if the reading first reaches 2500 after the threshold 1240 is written, the loop
    ''' stops with 1240 left in place. At most 249 values, from 20 to 4980, are written. If the
    ''' control's Maximum is below a step, the assignment throws.
    ''' </summary>
    Private Sub cmdGoCardInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoCardInput.Click
        Dim d As Decimal = 0
        Do
            d = d + 20
            ' At 5000 the loop exits without writing 5000 and sets sensor 1 back to 3500.
            If d = 5000 Then
                numUrefTSensor1.Value = T_SENSOR1
                Exit Do
            Else
                numUrefTSensor1.Value = d
                ' DoEvents keeps the form responsive during the ramp, so other handlers can run
                ' between steps, including another ramp. Each step also waits 20 milliseconds.
                Application.DoEvents()
                System.Threading.Thread.Sleep(20)
            End If
        Loop Until sUrefRSensor1 >= 2500
    End Sub

    ''' <summary>
    ''' Same ramp as cmdGoCardInput_Click, for sensor 2 and its reading sUrefRSensor2.
    ''' </summary>
    Private Sub cmdGoCardSynchr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoCardSynchr.Click
        Dim d As Decimal = 0
        Do
            d = d + 20
            If d = 5000 Then
                numUrefTSensor2.Value = T_SENSOR2
                Exit Do
            Else
                numUrefTSensor2.Value = d
                Application.DoEvents()
                System.Threading.Thread.Sleep(20)
            End If
        Loop Until sUrefRSensor2 >= 2500
        ' One more DoEvents handles the messages that are still queued after the last step before
        ' the click returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same ramp as cmdGoCardInput_Click, for sensor 3 and sUrefRSensor3.
    ''' </summary>
    Private Sub cmdGoCardOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoCardOutput.Click
        Dim d As Decimal = 0
        Do
            d = d + 20
            If d = 5000 Then
                numUrefTSensor3.Value = T_SENSOR3
                Exit Do
            Else
                numUrefTSensor3.Value = d
                Application.DoEvents()
                System.Threading.Thread.Sleep(20)
            End If
        Loop Until sUrefRSensor3 >= 2500
    End Sub

    ''' <summary>
    ''' Same ramp as cmdGoCardInput_Click, for sensor 4 and sUrefRSensor4.
    ''' </summary>
    Private Sub cmdGoFeederOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoFeederOutput.Click
        Dim d As Decimal = 0
        Do
            d = d + 20
            If d = 5000 Then
                numUrefTSensor4.Value = T_SENSOR4
                Exit Do
            Else
                numUrefTSensor4.Value = d
                Application.DoEvents()
                System.Threading.Thread.Sleep(20)
            End If
        Loop Until sUrefRSensor4 >= 2500
    End Sub

    ''' <summary>
    ''' Same save sequence as cmdSpeichernSetup_Click, but it clears the pending state of the
    ''' Sensors page button.
    ''' </summary>
    Private Sub cmdSpeichernSensors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichernSensors.Click
        cmdSpeichernSensors.Text = "SPEICHERN"
        cmdSpeichernSensors.ForeColor = Color.Blue
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "S" & vbCr)
        Try
            PseudoBuffer = SerialPort1.ReadTo(vbCr)
            If PseudoBuffer(0) = "+" Then
                System.Threading.Thread.Sleep(500)
                cmdSpeichernSensors.Text = "Speichern"
                cmdSpeichernSensors.ForeColor = Color.Black
                cmdSpeichernSensors.Enabled = False
            Else
                labMessage.ForeColor = Color.Red
                labMessage.Text = "+++ response is missing +++"
            End If
        Catch ex As Exception
            labMessage.ForeColor = Color.Red
            labMessage.Text = "+++ response is missing +++"
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the menu strip item to the menuTest button.
    ''' </summary>
    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        menuTest.PerformClick()
    End Sub
    ''' <summary>
    ''' Follows the same load pattern as menuSensors_Click: the re-entry check, the one-shot
    ''' refresh, noEvent raised, then the gray pause before the reads.
    ''' </summary>
    Private Sub menuTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTest.Click
        If sMenuPosition = "Test" And boTasteRefresh = False Then
            Exit Sub
        Else
            SelectMenu("Test")
        End If

        labMessage.Text = ""
        Display()
        boTasteRefresh = False
        noEvent = True
        SetFieldColor(Color.Gray)
        SetFieldDefault()

        RadioButton11.Checked = False
        RadioButton12.Checked = False
        RadioButton13.Checked = False
        RadioButton14.Checked = False
        RadioButton15.Checked = False
        RadioButton16.Checked = False
        RadioButton17.Checked = False
        RadioButton18.Checked = False
        RadioButton19.Checked = False
        RadioButton20.Checked = False
        Application.DoEvents()
        System.Threading.Thread.Sleep(500)


        SetFieldColor(Color.Black)
        ' The same y930 status string fills RadioButton11 to RadioButton20 on this page.
        sSensorStatus = SendCommand(ESC & "y930" & vbCr, RadioButton11)
        sFoilSpeed = SendCommand(ESC & "y915" & vbCr, numTestFoilSpeed)

        ' When the device cannot answer, the FOILSPEED constant is shown instead.
        If sFoilSpeed = "?" Then
            sFoilSpeed = FOILSPEED
        End If

        If sSensorStatus = "?" Then
            sSensorStatus = "0000000000"
        End If

        ' Character i of the status maps to RadioButton i+11. A status shorter than ten characters
        ' throws here outside any Try block.
        If sSensorStatus(0) = "1" Then
            RadioButton11.Checked = True
        End If
        If sSensorStatus(1) = "1" Then
            RadioButton12.Checked = True
        End If
        If sSensorStatus(2) = "1" Then
            RadioButton13.Checked = True
        End If
        If sSensorStatus(3) = "1" Then
            RadioButton14.Checked = True
        End If
        If sSensorStatus(4) = "1" Then
            RadioButton15.Checked = True
        End If
        If sSensorStatus(5) = "1" Then
            RadioButton16.Checked = True
        End If
        If sSensorStatus(6) = "1" Then
            RadioButton17.Checked = True
        End If
        If sSensorStatus(7) = "1" Then
            RadioButton18.Checked = True
        End If
        If sSensorStatus(8) = "1" Then
            RadioButton19.Checked = True
        End If
        If sSensorStatus(9) = "1" Then
            RadioButton20.Checked = True
        End If

        ' The string converts implicitly to Decimal. A non-numeric reply or a value outside the
        ' control's range is reported here instead of being raised.
        Try
            numTestFoilSpeed.Value = sFoilSpeed
        Catch ex As Exception
            labMessage.ForeColor = Color.Red
            labMessage.Text = "+++ one or more parameter not in valid area +++"
        End Try

        noEvent = False

    End Sub

    ''' <summary>
    ''' The motion command is held only while the mouse button is down: MouseDown sends ";1" and
    ''' MouseUp sends ";0". The device's answer is never read, and the input buffer is emptied
    ''' before and after each write.
    ''' </summary>
    Private Sub cmdTestTransportgeschwindigkeit_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestTransportgeschwindigkeit.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y941" & ";" & 1 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestTransportgeschwindigkeit_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestTransportgeschwindigkeit.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y941" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestDruckgeschwindigkeit_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestDruckgeschwindigkeit.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y942" & ";" & 1 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestDruckgeschwindigkeit_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestDruckgeschwindigkeit.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y942" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestFoil_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFoil.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y943" & ";" & 1 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestFoil_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFoil.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y943" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Sends the new foil speed. When SendCommand returns an empty string, the value is read back
    ''' into the control and Speichern is called. If the read-back value differs from the one
    ''' entered, the assignment raises this handler again. Any other result skips both the read-back
    ''' and the save.
    ''' </summary>
    Private Sub numTestFoilSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTestFoilSpeed.ValueChanged
        If noEvent Then
            Exit Sub
        End If
        If SendCommand(ESC & "y915" & ";" & numTestFoilSpeed.Value & vbCr, numTestFoilSpeed) = "" Then
            numTestFoilSpeed.Value = SendCommand(ESC & "y915" & vbCr, numTestFoilSpeed)
            Speichern()
        End If
        ' Moves focus off the control once the value has been handled.
        cmdExit.Focus()
    End Sub


    ''' <summary>
    ''' Feeder test: holding this button sends ";1", holding Back sends ";2", releasing either sends
    ''' ";0", and Home sends ";3" once, all on code y944.
    ''' </summary>
    Private Sub cmdTestFeederFront_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFeederFront.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y944" & ";" & 1 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestFeederFront_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFeederFront.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y944" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' Same press and release pattern as cmdTestFeederFront, with value 2 while held.
    ''' </summary>
    Private Sub cmdTestFeederBack_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFeederBack.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y944" & ";" & 2 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestFeederBack_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFeederBack.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y944" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' A single click with no matching stop command, unlike the held feeder buttons.
    ''' </summary>
    Private Sub cmdTestFeederHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestFeederHome.Click
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y944" & ";" & 3 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' Code y945 is held with ";1" and released with ";0". The open, close and cmdDruckwalze
    ''' buttons send 2, 3 and 4 once on click.
    ''' </summary>
    Private Sub cmdTestDruckwalze_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestDruckwalze.MouseDown
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y945" & ";" & 1 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    Private Sub cmdTestDruckwalze_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestDruckwalze.MouseUp
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y945" & ";" & 0 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' Sends the value 2 on code y945 once, with no release step.
    ''' </summary>
    Private Sub cmdDruckwalzeOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckwalzeOpen.Click
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y945" & ";" & 2 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' Sends the value 3 on code y945 once.
    ''' </summary>
    Private Sub cmdDruckwalzeClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckwalzeClose.Click
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y945" & ";" & 3 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub
    ''' <summary>
    ''' Sends the value 4 on code y945 once.
    ''' </summary>
    Private Sub cmdDruckwalze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckwalze.Click
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(ESC & "y945" & ";" & 4 & vbCr)
        SerialPort1.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Forwards the menu strip item to the menuSystem button.
    ''' </summary>
    Private Sub SystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemToolStripMenuItem.Click
        menuSystem.PerformClick()
    End Sub

End Class

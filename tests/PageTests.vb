''' <summary>
''' Drives the settings pages of the main window against the printer on /dev/ttyUSB0 and checks both
''' the controls and the commands recorded in printer.log. Each test connects, opens a page through
''' its menu item, changes controls and compares the log's tail through LogEndsWith. The printer
''' keeps its values between tests, so tests that change them put the starting value back, often in
''' a Finally block. Later tests read those restored values as their starting point. The service and
''' admin pages are reached after setting boPasswordService or boPasswordAdmin before Connect.
''' </summary>
Public Class PageTests

    ''' <summary>
    ''' Joins the commands with line feeds and adds one more, so the log must end with these exact
    ''' whole lines in this order: ("y911;30", "y911", "S") matches a log ending in y911;30, LF,
    ''' y911, LF, S, LF. Each call waits 300 ms inside PrinterLog.
    ''' </summary>
    Private Shared Function LogEndsWith(ParamArray commands() As String) As Boolean
        Return PrinterLog().EndsWith(String.Join(vbLf, commands) & vbLf)
    End Function

    <Fact>
    Sub Settings_ReadsTheFields_AndWritesReadsBackAndStoresEachChange()
        Run(Sub(main)
                Connect(main)
                main.menuSetting.PerformClick()
                Assert.True(main.panSettings.Visible)
                ' 26, 36, RAX and 1234 are the printer's starting values, which the other tests
                ' restore after changing them.
                Assert.Equal(26D, main.numWidth.Value)
                Assert.Equal(36D, main.numContrast.Value)
                Assert.Equal("RAX", main.cmbFoilType.Text)
                Assert.True(main.radPrintKeyNo.Checked)
                Assert.Equal("1234", main.txtCtrPrint_.Text)

                ' A width change writes the new value, reads the same code back and then sends S,
                ' three lines in that order.
                main.numWidth.Value = 30
                Assert.True(LogEndsWith("y911;30", "y911", "S"))
                ' The language radio writes its code and then S, with no read-back in between.
                main.radGerman.Checked = True
                Assert.True(LogEndsWith("k010;1", "S"))
                Assert.True(main.radGerman.Checked)
                main.cmbFoilType.SelectedItem = "TF55"
                Assert.True(LogEndsWith("y916;2", "S"))
                main.chkSkip.Checked = True
                Assert.True(LogEndsWith("k080;1", "S"))

                ' After the defaults button, English is picked again; the width is back at 26 and
                ' no message is shown.
                main.cmdDefSettings.PerformClick()
                main.radEnglish.Checked = True
                Assert.Equal(26D, main.numWidth.Value)
                Assert.Equal("", main.labMessage.Text)
                ' Refresh must give the same values, with the earlier foil type and skip changes
                ' undone.
                main.cmdRefresh.PerformClick()
                Assert.Equal(26D, main.numWidth.Value)
                Assert.Equal("RAX", main.cmbFoilType.Text)
                Assert.False(main.chkSkip.Checked)
                Assert.True(main.radEnglish.Checked)

                ' Pressing sends the code with 1 and releasing sends it with 0, so the mouse
                ' handlers are invoked one by one instead of PerformClick.
                Mouse(main.cmdTestFolientransport, "OnMouseDown")
                Mouse(main.cmdTestFolientransport, "OnMouseUp")
                Assert.True(LogEndsWith("y943;1", "y943;0"))
            End Sub)
    End Sub

    <Fact>
    Sub Settings_AValueOutOfRangeIsReported_AndNoAnswerIsShownRed()
        Run(Sub(main)
                Connect(main)
                ' Puts an out-of-range value into the printer through the same SendCommand the
                ' program uses; the Finally writes 20 back so later tests read a valid value.
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y912;999" & vbCr)
                Try
                    main.menuSetting.PerformClick()
                    Assert.Equal("+++ one or more parameter not in valid area +++", main.labMessage.Text)
                Finally
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y912;20" & vbCr)
                End Try

                ' With a control passed, a reply of ? is returned and that control's text turns
                ' red.
                Assert.Equal("?", SlideControl.Library.SendCommand(SlideControl.Library.ESC & "x" & vbCr, main.numHigh))
                Assert.Equal(Drawing.Color.Red, main.numHigh.ForeColor)
                ' Once the port is closed, SendCommand also returns ?.
                main.SerialPort1.Close()
                Assert.Equal("?", SlideControl.Library.SendCommand(SlideControl.Library.ESC & "w" & vbCr))
            End Sub)
    End Sub

    <Fact>
    Sub Setup_WritesChanges_WarnsUntilStored()
        Run(Sub(main)
                main.boPasswordService = True
                Connect(main)
                main.menuSetup.PerformClick()
                Assert.Equal(240D, main.numTofPosition.Value)
                Assert.Equal(2000D, main.numUrefStepperHP.Value)
                Assert.Equal(1500D, main.numResistor.Value)

                ' On this page a change writes only the value, with no read-back and no S, and it
                ' enables the store button.
                main.numTofPosition.Value = 250
                Assert.True(LogEndsWith("y921;250"))
                Assert.True(main.cmdSpeichernSetup.Enabled)
                main.menuConnection.PerformClick()
                ' Disconnecting with unstored data raises this warning; Cancel keeps the port
                ' open.
                Assert.Equal({"Data were not stored in EEPROM!"}, Answering(DialogResult.Cancel, AddressOf main.cmdDisconnect.PerformClick))
                Assert.True(main.SerialPort1.IsOpen)

                main.menuSetup.PerformClick()
                ' The default 240 also leaves the printer as the other tests expect it.
                main.cmdDefTofPosition.PerformClick()
                Assert.True(LogEndsWith("y921;240"))
                ' Storing adds S after the last write and disables the button again.
                main.cmdSpeichernSetup.PerformClick()
                Assert.True(LogEndsWith("y921;240", "S"))
                Assert.False(main.cmdSpeichernSetup.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub Sensors_ShowsTheSensors_AndTheCalibrationRampStopsAtTheReading2500()
        Run(Sub(main)
                main.boPasswordService = True
                Connect(main)
                main.menuSensors.PerformClick()
                Assert.True(main.RadioButton1.Checked)
                Assert.False(main.RadioButton2.Checked)
                Assert.Equal(3500D, main.numUrefTSensor2.Value)
                Assert.Equal("2625", main.txtRSensor2.Text)

                ' The ramp lowers the reference from 3500 to 3340, where the reading 2505 ends it;
                ' the log ends with the last write and its read-back, with no S.
                main.cmdGoCardSynchr.PerformClick()
                Assert.Equal(3340D, main.numUrefTSensor2.Value)
                Assert.Equal("2505", main.txtRSensor2.Text)
                Assert.True(main.RadioButton2.Checked)
                Assert.True(LogEndsWith("y932;3340", "y932"))

                ' Writing 3500 back and storing adds S after the read-back and disables the store
                ' button.
                main.numUrefTSensor2.Value = 3500
                main.cmdSpeichernSensors.PerformClick()
                Assert.True(LogEndsWith("y932;3500", "y932", "S"))
                Assert.False(main.cmdSpeichernSensors.Enabled)

                ' With y931 out of range the refresh reports it, yet a change to the other value
                ' is still written and read back.
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y931;6000" & vbCr)
                Try
                    main.cmdRefresh.PerformClick()
                    Assert.Equal("+++ one or more parameter not in valid area +++", main.labMessage.Text)
                    main.numUrefTSensor2.Value = 3480
                    Assert.True(LogEndsWith("y932;3480", "y932"))
                Finally
                    ' Both codes go back to 3500 because the 3480 write reached the printer.
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y931;3500" & vbCr)
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y932;3500" & vbCr)
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub Test_ShowsTheSensors_MovesAndStoresTheFoilSpeed()
        Run(Sub(main)
                main.boPasswordService = True
                Connect(main)
                main.menuTest.PerformClick()
                Assert.True(main.RadioButton11.Checked)
                Assert.False(main.RadioButton12.Checked)
                Assert.Equal(3D, main.numTestFoilSpeed.Value)

                ' Press and release send 1 and 0, and the feeder and roller buttons then send one
                ' command each, four lines in all.
                Mouse(main.cmdTestTransportgeschwindigkeit, "OnMouseDown")
                Mouse(main.cmdTestTransportgeschwindigkeit, "OnMouseUp")
                main.cmdTestFeederHome.PerformClick()
                main.cmdDruckwalzeOpen.PerformClick()
                Assert.True(LogEndsWith("y941;1", "y941;0", "y944;3", "y945;2"))

                ' Foil speed writes, reads back and stores; setting 3 again leaves the printer at
                ' its starting value.
                main.numTestFoilSpeed.Value = 4
                Assert.True(LogEndsWith("y915;4", "y915", "S"))
                main.numTestFoilSpeed.Value = 3

                ' Even with an out-of-range speed in the printer, a change is still written, read
                ' back and stored; the Finally restores 3.
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y915;150" & vbCr)
                Try
                    main.cmdRefresh.PerformClick()
                    Assert.Equal("+++ one or more parameter not in valid area +++", main.labMessage.Text)
                    main.numTestFoilSpeed.Value = 4
                    Assert.True(LogEndsWith("y915;4", "y915", "S"))
                Finally
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y915;3" & vbCr)
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub System_ReadsTheDevice_AndSendsChanges()
        Run(Sub(main)
                main.boPasswordAdmin = True
                Connect(main)
                main.menuSystem.PerformClick()
                Assert.True(main.chkSetup.Checked)
                Assert.Equal("BOARD-01", main.txtTypeBoard.Text)
                Assert.Equal("SLIDE-S03", main.txtTypeDevice.Text)
                Assert.Equal(7800D, main.numTagKennung.Value)
                Assert.Equal("50", main.cmbPrintSpeed.Text)
                Assert.Equal("24", main.labStrobe.Text)

                ' A print speed sends j with the value, then reads y928 and stores; the strobe
                ' label stays at 24.
                main.cmbPrintSpeed.SelectedItem = "75"
                Assert.True(LogEndsWith("j75", "y928", "S"))
                Assert.Equal("24", main.labStrobe.Text)
                main.cmbPrintSpeed.SelectedItem = "50"

                ' A firmware that knows neither tag code nor strobe answers "?"; the page still loads.
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y52;?" & vbCr)
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y928;?" & vbCr)
                Try
                    main.cmdRefresh.PerformClick()
                    Assert.Equal("+++ one or more parameter not in valid area +++", main.labMessage.Text)
                    main.cmbPrintSpeed.SelectedItem = "75"
                    Assert.True(LogEndsWith("j75", "y928", "S"))
                Finally
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y52;7800" & vbCr)
                    SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y928;12" & vbCr)
                    main.cmbPrintSpeed.SelectedItem = "50"
                End Try

                ' Enter is delivered through OnKeyDown by reflection; the counter is read first
                ' and then written as y74;99, and the direct write of 1234 below restores the
                ' value the settings test expects.
                main.txtCtrPrint.Text = "99"
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.txtCtrPrint, {New KeyEventArgs(Keys.Enter)})
                Assert.True(LogEndsWith("y74", "y74;99"))
                SlideControl.Library.SendCommand(SlideControl.Library.ESC & "y74;1234" & vbCr)

                ' Cancel on the clear-setup question sends nothing, so y8s;c never reaches the
                ' log.
                Assert.StartsWith("Setzt alle User- und Service-Parameter", Answering(DialogResult.Cancel, AddressOf main.cmdClearSetup.PerformClick).Single)
                Assert.DoesNotContain("y8s;c", PrinterLog())
                ' OK on clear-macro sends y8m;c followed by !!, writes Macro: erased to the log
                ' file uploaded to the server, and leaves the port closed.
                Answering(DialogResult.OK, AddressOf main.cmdClearMacro.PerformClick)
                Assert.Contains("y8m;c" & vbLf & "!!" & vbLf, PrinterLog())
                Assert.Contains("Macro: erased", File.ReadAllText(Path.Combine(State, "ftp/winControl/SlideControl/Upload/Logfile.txt")))
                Assert.False(main.SerialPort1.IsOpen)

                ' Enter with no device: the field stays red.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.txtCtrPrint, {New KeyEventArgs(Keys.Enter)})
                Assert.Equal(Drawing.Color.Red, main.txtCtrPrint.ForeColor)
            End Sub)
    End Sub

End Class

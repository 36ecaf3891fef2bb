''' <summary>
''' These tests drive the main window through connecting, the display panel, refresh, reset,
''' passwords and exit, checking both its controls and the commands that reached the printer stub.
''' Each test hands its body to Run, which passes in the main form. Connect links that form to a
''' port, by default one where a stub answers with its default version. The stub keeps its values
''' and its log between steps, so the order of steps within a test matters. EndsWith checks on
''' PrinterLog therefore look only at the latest commands, one per line ending in LF.
''' </summary>
Public Class ConnectionTests

    <Fact>
    Sub Connect_ShowsVersionAndDisplay_DisconnectLocksThePages()
        Run(Sub(main)
                Connect(main)
                ' "Slide V2.05.001" is the stub's default version text, the reply to "!v".
                Assert.Equal("Slide V2.05.001", main.txtConInfo.Text)
                Assert.True(main.menuSetting.Enabled)
                ' Without a password flag only Setting opens; Setup waits for the service flag set
                ' by Form2_PW.
                Assert.False(main.menuSetup.Enabled)
                Assert.False(main.cmdConnect.Enabled)
                ' READY and OK are the stub's start values for y901 and !f.
                Assert.Equal("READY", main.labDisplayLine1.Text)
                Assert.Equal("OK", main.labDisplayStatus.Text)

                main.cmdDisconnect.PerformClick()
                Assert.False(main.SerialPort1.IsOpen)
                Assert.False(main.menuSetting.Enabled)
                Assert.True(main.cmdConnect.Enabled)
                ' Disconnect ends with "#*", monitor off, which the stub logs but does not answer.
                Assert.EndsWith("#*" & vbLf, PrinterLog())
            End Sub)
    End Sub

    <Fact>
    Sub Connect_ReportsAMissingAndAnotherDevice()
        Run(Sub(main)
                ' No stub has been started for /dev/ttyUSB2 yet, so the message names the port as
                ' not found and no page opens.
                Connect(main, "/dev/ttyUSB2")
                Assert.Equal("/dev/ttyUSB2: device not found", main.labMessage.Text)
                Assert.False(main.SerialPort1.IsOpen)
                Assert.False(main.menuSetting.Enabled)

                ' The stub's version text lacks "Slide", so the device is refused as invalid and
                ' the port is closed again.
                Dim other = StartPrinter("Laser V1.00.000")
                Try
                    Connect(main, "/dev/ttyUSB2")
                    Assert.Equal("/dev/ttyUSB2: invalid device", main.labMessage.Text)
                    Assert.False(main.SerialPort1.IsOpen)
                    Assert.True(main.cmdConnect.Enabled)
                Finally
                    ' Kill sits in Finally so that the second stub ends even when an assertion
                    ' fails.
                    other.Kill()
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub Display_F1ViewClearAndKeys()
        Run(Sub(main)
                Connect(main)
                main.cmdDisplayF1.PerformClick()
                Assert.True(main.panDisplayF1.Visible)
                Assert.Equal("SLIDE-S03", main.labDisplayTypeDevice.Text)
                Assert.Equal("1234", main.labDisplayCtrPrint.Text)
                Assert.Equal("7800", main.labDisplayTagKennungIst.Text)
                ' The stub answers y903 with y52 for both the actual and the preset value, and the
                ' preset is shown in parentheses: 7800 and (7800).
                Assert.Equal("(7800)", main.labDisplayTagKennungSoll.Text)

                main.cmdDisplayF1.PerformClick()
                Assert.True(main.panDisplayStandard.Visible)
                Mouse(main.cmdDisplayFF, "OnMouseDown")
                main.cmdDisplayRefresh.PerformClick()
                ' While FF is held the stub shows FEED on the display line, so a refresh no longer
                ' reads READY.
                Assert.NotEqual("READY", main.labDisplayLine1.Text)
                Mouse(main.cmdDisplayFF, "OnMouseUp")
                Mouse(main.cmdDisplayDC, "OnMouseDown")
                Mouse(main.cmdDisplayDC, "OnMouseUp")
                ' The refresh's y901 and !f queries fall between the press and the release of FF.
                Assert.Contains("y11;1" & vbLf & "y901" & vbLf & "!f" & vbLf & "y11;0" & vbLf, PrinterLog())
                ' DC is pressed and released with no refresh between, so y13;1 and y13;0 are the
                ' last commands logged.
                Assert.EndsWith("y13;1" & vbLf & "y13;0" & vbLf, PrinterLog())

                main.cmdDisplayClear.PerformClick()
                ' "!c" makes the stub empty both y901 and !f.
                Assert.Equal("", main.labDisplayLine1.Text)
                Assert.Equal("", main.labDisplayStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Sub RefreshAndReset_RereadTheDevice()
        Run(Sub(main)
                Connect(main)
                ' Clearing the field first shows that Refresh reads the version again.
                main.txtConInfo.Text = ""
                main.cmdRefresh.PerformClick()
                Assert.Equal("Slide V2.05.001", main.txtConInfo.Text)

                main.cmdReset.PerformClick()
                Assert.Contains("!!" & vbLf, PrinterLog())
                ' After the reset command the port is closed and Connect can be used again.
                Assert.False(main.SerialPort1.IsOpen)
                Assert.True(main.cmdConnect.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub Passwords_OpenThePagesAtTheNextConnect()
        Run(Sub(main)
                main.ToolStripMenuPasswordService.PerformClick()
                Dim service = SlideControl.My.MyProject.Forms.Form2_PW
                service.txtPassword.Text = "wrong"
                ' A wrong password shows exactly one message, empties the field and leaves the
                ' flag unset.
                Assert.Equal({"Wrong password"}, Answering(DialogResult.OK, AddressOf service.cmdOK.PerformClick))
                Assert.Equal("", service.txtPassword.Text)
                Assert.False(main.boPasswordService)
                service.txtPassword.Text = "Slide-Service"
                service.cmdOK.PerformClick()
                Assert.False(service.Visible)
                Connect(main)
                ' The service flag opens Test but not System.
                Assert.True(main.menuTest.Enabled)
                Assert.False(main.menuSystem.Enabled)
                main.cmdDisconnect.PerformClick()

                main.ToolStripMenuPasswordAdmin.PerformClick()
                Dim admin = SlideControl.My.MyProject.Forms.Form3_PW
                ' The admin window inherits cmdOK and its message; its empty password field does
                ' not match.
                Assert.Equal({"Wrong password"}, Answering(DialogResult.OK, AddressOf admin.cmdOK.PerformClick))
                admin.txtPassword.Text = "Slide-Admin"
                admin.cmdOK.PerformClick()
                Connect(main)
                Assert.True(main.menuSystem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub Exit_WarnsOfUnstoredSetup_ThenSwitchesTheMonitorOffAndCloses()
        Run(Sub(main)
                Connect(main)
                main.cmdSpeichernSetup.Enabled = True
                ' With the store button enabled, exit warns that the setup is unstored; answering
                ' Cancel keeps the program running and the port open.
                Assert.Equal({"Data were not stored in EEPROM!"}, Answering(DialogResult.Cancel, AddressOf main.BeendenToolStripMenuItem.PerformClick))
                Assert.True(main.SerialPort1.IsOpen)
                ' Answering OK lets the exit go on: the monitor is switched off with "#*" and the
                ' port is closed.
                Answering(DialogResult.OK, AddressOf main.cmdExit.PerformClick)
                Assert.False(main.SerialPort1.IsOpen)
                Assert.EndsWith("#*" & vbLf, PrinterLog())
            End Sub)
    End Sub

End Class

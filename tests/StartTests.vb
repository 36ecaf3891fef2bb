''' <summary>
''' Checks the main window before any connection, and that the chosen port and baud rate outlast it:
''' each Run closes the window, and the next Run restores both from My.Settings. Afterwards the test
''' resets them to an empty port and 19200, then checks that a setting only read at its default is
''' still written on save.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_ListsThePortsAndShowsTheConnectionPage()
        Run(Sub(main)
                ' Before Connect only the connection page is usable; the menus for device pages
                ' stay disabled.
                Assert.Contains("/dev/ttyUSB0", main.cmbCOM.Items.Cast(Of String))
                Assert.True(main.panConnection.Visible)
                Assert.True(main.cmdConnect.Enabled)
                Assert.False(main.menuSetting.Enabled)
                Assert.False(main.menuSystem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PortAndBaud_AreRememberedAndRestoredAtTheNextStart()
        Dim settings = SlideControl.My.MySettings.Default
        Try
            Run(Sub(main)
                    main.cmbCOM.SelectedItem = "/dev/ttyUSB2"
                    main.cmbBaud.SelectedItem = "9600"
                End Sub)
            ' Read after the first Run has closed its window, so the choices are already in the
            ' settings object.
            Assert.Equal("/dev/ttyUSB2", settings.dynComPort)
            Assert.Equal("9600", settings.dynBaudrate)
            Run(Sub(main)
                    Assert.Equal("/dev/ttyUSB2", main.cmbCOM.Text)
                    Assert.Equal("9600", main.cmbBaud.Text)
                End Sub)
        Finally
            settings.dynComPort = ""
            settings.dynBaudrate = "19200"
        End Try
        ' A setting that was only read at its default is saved with its value.
        Dim saved = Function() Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Where(Function(f) f.Contains("SlideControl.Tests"))
        ' Deleting every user.config of the test program leaves no stored value, so a new
        ' MySettings starts from the defaults.
        For Each file In saved()
            IO.File.Delete(file)
        Next
        Dim unchanged As New SlideControl.My.MySettings
        Assert.Equal("19200", unchanged.dynBaudrate)
        ' Saving after only reading 19200 must still write that value; Single also requires
        ' exactly one such file.
        unchanged.Save()
        Assert.Contains("<value>19200</value>", File.ReadAllText(saved().Single))
    End Sub

End Class

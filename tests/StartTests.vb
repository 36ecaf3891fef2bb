Public Class StartTests

    <Fact>
    Sub Start_ListsThePortsAndShowsTheConnectionPage()
        Run(Sub(main)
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
    End Sub

End Class

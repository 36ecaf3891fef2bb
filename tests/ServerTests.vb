''' <summary>
''' Checks the parts of the main window that talk to the update server serving the SLIDE_STATE ftp
''' folder: the version checks made on Connect, the firmware and program download windows, and the
''' parameter upload. The printer on /dev/ttyUSB0 reports Slide V2.05.001, which the server treats
''' as older, while StartPrinter launches a second printer reporting a newer one. WithServerDown
''' kills the server for one test and restarts it afterwards, so the other tests find it running.
''' </summary>
Public Class ServerTests

    <Fact>
    Sub Connect_ComparesProgramAndFirmwareWithTheServer()
        Run(Sub(main)
                Connect(main)
                Assert.Equal("new SlideControl application available!", main.labVersionsCheckSC.Text)
                Assert.Equal("new version available", main.labVersionsCheckFW.Text)
                ' Disconnect closes the first port before the second Connect.
                main.cmdDisconnect.PerformClick()

                ' StartPrinter waits 1.5 s for the process, and the Finally kills it so no other
                ' test meets a second printer.
                Dim current = StartPrinter("Slide V2.06.001")
                Try
                    Connect(main, "/dev/ttyUSB2")
                    Assert.Equal("up to date!", main.labVersionsCheckFW.Text)
                Finally
                    current.Kill()
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub ServerDown_ConnectSkipsTheChecks_AndTheUpdateWindowSaysSo()
        Run(Sub(main)
                WithServerDown(
                    Sub()
                        Connect(main)
                        Assert.Equal("Slide V2.05.001", main.txtConInfo.Text)
                        Assert.Equal("", main.labVersionsCheckSC.Text)
                        Assert.Equal("", main.labVersionsCheckFW.Text)
                        ' Without the server, both labels stay empty and the update menu shows
                        ' only a message box, which OK closes.
                        Assert.Equal({"+++ No access to server +++"}, Answering(DialogResult.OK, AddressOf main.FirmwareUpdateToolStripMenuItem.PerformClick))
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Sub UpdateWindows_ShowTheNewestVersions_AndDownloadThem()
        ' Created before Run so the folder dialog can be preset to it.
        Dim folder = Directory.CreateDirectory(Path.Combine(State, "download")).FullName
        Run(Sub(main)
                Connect(main)
                main.FirmwareUpdateToolStripMenuItem.PerformClick()
                ' Default form instances are per thread, so it is fetched inside Run's body.
                Dim firmware = SlideControl.My.MyProject.Forms.Form5_FW
                Assert.Equal("a new firmware is available", firmware.labInfo.Text)
                Assert.Equal("SLIDE_V2_06_01.hex", firmware.labFilename.Text)
                Assert.Contains("V2.06.001", firmware.txtVersion.Text)
                firmware.FolderBrowserDialog1.SelectedPath = folder
                ' Answering presses OK in the folder dialog and on the message box; one of the
                ' returned texts must report success.
                Assert.Contains("Download successfully", Answering(DialogResult.OK, AddressOf firmware.cmdDownload.PerformClick))
                Assert.True(File.Exists(Path.Combine(folder, "SLIDE_V2_06_01.hex")))
                firmware.cmdExit.PerformClick()

                main.SlideControlUpdateToolStripMenuItem.PerformClick()
                Dim program = SlideControl.My.MyProject.Forms.Form6_SC
                Assert.Equal("a new SlideControl is available", program.labInfo.Text)
                Assert.Contains("V1.13", program.txtVersion.Text)
                program.FolderBrowserDialog1.SelectedPath = folder
                Assert.Contains("Download successfully", Answering(DialogResult.OK, AddressOf program.cmdDownload.PerformClick))
                Assert.True(File.Exists(Path.Combine(folder, "SlideControl_V1.13.zip")))
            End Sub)
    End Sub

    <Fact>
    Sub ParameterUpload_SendsTheDevicesParametersAsOneFile()
        Run(Sub(main)
                Connect(main)
                main.ParameterUploadToolStripMenuItem.PerformClick()
                ' The file is named after the device type read from the printer and holds one line
                ' per command: the code, a tab and the answer.
                Dim uploaded = File.ReadAllText(Path.Combine(State, "ftp/winControl/SlideControl/Upload/SLIDE-S03.txt"))
                Assert.Contains("!v" & vbTab & "Slide V2.05.001", uploaded)
                Assert.Contains("y911" & vbTab & "26", uploaded)
                Assert.Contains("y934" & vbTab & "3500;2625;1", uploaded)
                Assert.Contains("y928" & vbTab & "12", uploaded)
            End Sub)
    End Sub

End Class

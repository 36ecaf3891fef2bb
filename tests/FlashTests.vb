''' <summary>
''' These tests flash the firmware HEX file from the stub's update folder through the bootloader
''' window Form4_BL and the firmware window Form5_FW. They check the status texts, the messages
''' shown and that PrinterLog ends with every record of the file. Records turns the file into the
''' same LF-terminated lines the log holds, so a complete flash makes the log end with it. The
''' second test corrupts one record's checksum and then uses a port with no stub behind it.
''' </summary>
Public Class FlashTests

    ''' <summary>
    ''' SLIDE_STUBS must be set; without it Path.Combine is handed Nothing and the class cannot be
    ''' set up.
    ''' </summary>
    Private Shared ReadOnly Firmware As String = Path.Combine(Environment.GetEnvironmentVariable("SLIDE_STUBS"), "updates/winControl/SlideControl/SLIDE/SLIDE_V2_06_01.hex")

    Private Shared Function Records(ByVal file As String) As String
        ' ReadAllLines drops the line ends, and the join plus a final LF rebuilds one LF-ended
        ' line for each record.
        Return String.Join(vbLf, IO.File.ReadAllLines(file)) & vbLf
    End Function

    <Fact>
    Sub Bootloader_FlashesTheChosenFile_AndRemembersIt()
        Run(Sub(main)
                main.cmbCOM.Text = "/dev/ttyUSB0"
                main.FirmwareToolStripMenuItem.PerformClick()
                Dim window = SlideControl.My.MyProject.Forms.Form4_BL
                ' Opening the firmware window opens the port named in cmbCOM by itself, without
                ' Connect.
                Assert.True(main.SerialPort1.IsOpen)
                window.OpenFileDialog1.FileName = Firmware
                Answering(DialogResult.OK, AddressOf window.cmdBrowse.PerformClick)
                ' Browsing stores the chosen path in the dynDateipfad setting, which the window
                ' reads back when it is opened again.
                Assert.Equal(Firmware, SlideControl.My.MySettings.Default.dynDateipfad)

                Assert.Contains("Flash File successfully downloaded", Answering(DialogResult.OK, AddressOf window.cmdJumpToBL.PerformClick))
                Assert.Equal("Flash File successfully downloaded", window.txtStatus.Text)
                Assert.EndsWith(Records(Firmware), PrinterLog())
                window.cmdExit.PerformClick()
                Assert.False(main.SerialPort1.IsOpen)

                main.FirmwareToolStripMenuItem.PerformClick()
                Assert.Equal(Firmware, SlideControl.My.MyProject.Forms.Form4_BL.txtApplicationCode.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Bootloader_ReportsAChecksumErrorAndAMissingBootloader()
        Dim broken = Path.Combine(State, "broken.hex")
        Dim lines = File.ReadAllLines(Firmware)
        lines(1) = lines(1).Substring(0, lines(1).Length - 2) & "00"
        File.WriteAllLines(broken, lines)
        ' The setting is set before Run so that the window opens with the broken file already
        ' chosen.
        SlideControl.My.MySettings.Default.dynDateipfad = broken
        Run(Sub(main)
                main.cmbCOM.Text = "/dev/ttyUSB0"
                main.FirmwareToolStripMenuItem.PerformClick()
                SlideControl.My.MyProject.Forms.Form4_BL.cmdJumpToBL.PerformClick()
                Assert.Equal("Checksum Error at Line 1", SlideControl.My.MyProject.Forms.Form4_BL.txtStatus.Text)
                SlideControl.My.MyProject.Forms.Form4_BL.cmdExit.PerformClick()

                ' No stub answers on /dev/ttyUSB2, so the "$" never gets its "^".
                main.cmbCOM.Text = "/dev/ttyUSB2"
                main.FirmwareToolStripMenuItem.PerformClick()
                SlideControl.My.MyProject.Forms.Form4_BL.cmdJumpToBL.PerformClick()
                Assert.Equal("No response from target bootloader", SlideControl.My.MyProject.Forms.Form4_BL.txtStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FirmwareWindow_DownloadsAndFlashesTheNewestFirmware()
        Run(Sub(main)
                Connect(main)
                main.FirmwareUpdateToolStripMenuItem.PerformClick()
                Dim window = SlideControl.My.MyProject.Forms.Form5_FW
                ' The confirmation is answered Yes, and the question is looked for among all the
                ' messages shown.
                Assert.Contains("Starting firmware update?", String.Join("", Answering(DialogResult.Yes, AddressOf window.cmdJumpToBL.PerformClick)))
                ' The trailing space is part of the status text the window sets.
                Assert.Equal("Programming successfully completed ", window.txtStatus.Text)
                Assert.EndsWith(Records(Firmware), PrinterLog())
            End Sub)
    End Sub

End Class

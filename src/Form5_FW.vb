Imports System.Net
Imports System.IO
''' <summary>
''' Checks a server for newer firmware, downloads its .hex file and flashes it to the target through
''' the bootloader over Form1's serial port. Load asks the device for its version, reads the
''' server's version files and stores the new file name in sNewFilename, which both download
''' handlers use. Form1 stays disabled while this form is open. Programmer runs a handshake through
''' SendToBootloader, then sends the hex file line by line, driven by single reply bytes read
''' through WaitNextChar.
''' </summary>
Public Class Form5_FW

    ''' <summary>
    ''' Set only in Load, from characters 17 to 30 of the VersionNew.txt line; the download handlers
    ''' append ".hex" to it for both the remote and the local path.
    ''' </summary>
    Private sNewFilename As String

    ''' <summary>
    ''' Standard software flow-control bytes: XON lets Programmer send lines, XOFF pauses sending
    ''' until the next XON.
    ''' </summary>
    Const XON As Integer = &H11
    Const XOFF As Integer = &H13
    Const LINE_COMPLETE_CHAR As Integer = 126  '&H7E "~"
    Const CS_ERROR_CHAR As Integer = 45 '&H2D "-"
    Const PAGE_ERROR_CHAR As Integer = 37 ' "%"
    Const FILE_COMPLETE_CHAR As Integer = 64   ' &H40 "@"
    ''' <summary>
    ''' WaitNextChar returns this value itself when a read fails, so a timeout or port error lands
    ''' in the same Case as a "T" from the target.
    ''' </summary>
    Const TIMEOUT_CHAR As Integer = 84 ' "T"

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Form1.Enabled = False

        labInfo.ForeColor = Color.Black
        labInfo.Text = ""
        labFilename.Text = ""
        cmdJumpToBL.Enabled = False
        cmdDownload.Enabled = False
        cmdExit.Enabled = True
        ProgressBar1.Visible = False
        ' The device's version reply is kept in txtConInfo and later compared with the server's
        ' current version string.
        Form1.txtConInfo.Text = SendCommand(ESC & "!v" & vbCr, Form1.txtConInfo)

        If Form1._SLIDE_VERSION Then
            ' Check new version on server
            Dim sVersion As String
            Dim sVersions As String
            Dim sVersionNew As String
            sVersions = "ftp://updates.example/winControl/SlideControl/SLIDE/Versionen.txt"
            sVersionNew = "ftp://updates.example/winControl/SlideControl/SLIDE/VersionNew.txt"
            Try
                Dim client As WebClient = ServerClient()
                ' Encoding.Default decodes the version list with the system ANSI code page; the
                ' second reader uses StreamReader's own default decoding.
                Dim myStream As New StreamReader(client.OpenRead(sVersions), System.Text.Encoding.Default)
                ' Read the contents into a string variable
                sVersion = myStream.ReadToEnd
                myStream.Close()
                ' Turns LF-only line endings into CRLF so the multiline TextBox shows each version
                ' on its own line.
                txtVersion.Text = sVersion.Replace(vbLf, Environment.NewLine)
                Dim myStream1 As New StreamReader(client.OpenRead(sVersionNew))
                ' Read the contents into a string variable
                sVersion = myStream1.ReadToEnd
                myStream1.Close()
                ' Fixed layout: characters 1 to 15 are the version, character 16 is skipped, and
                ' characters 17 to 30 are the file name. Mid returns shorter strings, not an
                ' error, if the text is shorter.
                Dim sCurrentVersion = Mid(sVersion, 1, 15)
                sNewFilename = Mid(sVersion, 17, 14)
                cmdDownload.Enabled = True


                ' This is an exact string comparison, so any difference, including extra
                ' characters, is treated as a new firmware.
                If sCurrentVersion = Form1.txtConInfo.Text Then
                    labInfo.Text = "firmware is up to date"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdExit.Focus()
                Else
                    labInfo.ForeColor = Color.Red
                    labInfo.Text = "a new firmware is available"
                    labFilename.Text = sNewFilename & ".hex"
                    cmdJumpToBL.Enabled = True
                    cmdJumpToBL.Focus()
                End If

            Catch ex As Exception
                ' Either server read can fail here, and then the buttons stay disabled because the
                ' lines that enable them were not reached.
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        cmdExit.Focus()
    End Sub

    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click
        Dim sPath As String = "ftp://updates.example/"
        Dim client As WebClient = ServerClient()

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        cmdJumpToBL.Enabled = False
        cmdDownload.Enabled = False
        If Form1._SLIDE_VERSION Then
            sPath = "ftp://updates.example/winControl/SlideControl/SLIDE/"
        End If

        ' If the folder dialog is cancelled, nothing is downloaded, but the buttons are still
        ' re-enabled below.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            Try
                client.DownloadFile(sPath & sNewFilename & ".hex", FolderBrowserDialog1.SelectedPath & "\" & sNewFilename & ".hex")
                MessageBox.Show("Download successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        cmdJumpToBL.Enabled = True
        cmdDownload.Enabled = True
        cmdExit.Focus()

    End Sub
    Private Sub cmdJumpToBL_Click(sender As Object, e As EventArgs) Handles cmdJumpToBL.Click
        Dim sPath As String = "ftp://updates.example/"
        Dim client As WebClient = ServerClient()
        Dim sUserPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        ' Builds the Downloads folder by text replacement in the Favorites path. Every occurrence
        ' of "Favorites" in the path is replaced.
        Dim sPathDL As String = sUserPath.Replace("Favorites", "Downloads")


        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        cmdJumpToBL.Enabled = False
        cmdDownload.Enabled = False
        ' Programmer runs synchronously on the UI thread, so all three buttons stay disabled until
        ' the download and any programming finish.
        cmdExit.Enabled = False

        If Form1._SLIDE_VERSION Then
            sPath = "ftp://updates.example/winControl/SlideControl/SLIDE/"
        End If

        Try
            client.DownloadFile(sPath & sNewFilename & ".hex", sPathDL & "\" & sNewFilename & ".hex")
            If MessageBox.Show("        Download successfully!" & vbNewLine & vbNewLine &
                                  "        Starting firmware update?" & vbNewLine & vbNewLine & "+++ only with USB-Connection +++", "Info",
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                labInfo.Text = ""
                ' Programming starts only after a successful download and a Yes answer. Exceptions
                ' from Programmer, such as file or port errors, also reach the Catch below.
                Programmer(sPathDL & "\" & sNewFilename & ".hex")
            End If
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        cmdJumpToBL.Enabled = True
        cmdDownload.Enabled = True
        cmdExit.Enabled = True
        Refresh()
        cmdExit.Focus()
    End Sub

    Sub DownloadFile(ByVal _URL As String, ByVal _SaveAs As String)
        Try
            Dim _WebClient As New System.Net.WebClient()
            _WebClient.DownloadFile(_URL, _SaveAs)
            MessageBox.Show("Download successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Form5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Load disabled Form1, so it is re-enabled on every close path, not only through the Exit
        ' button.
        Form1.Enabled = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Form1.Enabled = True
        Me.Close()
    End Sub

    Sub Programmer(filename As String)

        Dim i As Integer
        Dim lines() As String
        Dim LineCount As Integer
        Dim temp As String
        Dim boXonFlag As Boolean = False

        temp = ""
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = "Jump to target bootloader"

        ' Handshake: "$" is answered up to "^", then "@&$" is answered up to "?" with the
        ' bootloader version text. "-" means ReadTo failed.
        temp = SendToBootloader("$", "^")
        temp = SendToBootloader("@&$", "?")

        If temp = "-" Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = "No response from target bootloader"
            Exit Sub
        End If

        If temp(0) <> "V" Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = " Version number is missing"
            Exit Sub
        End If

        Me.Text = "AVR Bootloader " & temp

        lines = System.IO.File.ReadAllLines(filename)
        LineCount = lines.Length - 1
        ProgressBar1.Minimum = 0
        ' Only files of more than 200 lines rescale the bar. For example, 1001 lines give
        ' LineCount 1000 and Maximum 950, and the check at the LINE_COMPLETE_CHAR case stops
        ' updating Value once i reaches that Maximum.
        If LineCount > 200 Then ProgressBar1.Maximum = LineCount - 50
        i = 0

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = " Programming FLASH File"
        ProgressBar1.Visible = True

        ' The loop ends only through Exit Do in the error, timeout or file-complete cases. Other
        ' bytes are ignored. After XOFF, "~" still advances i but sends nothing until XON sends
        ' lines(i).
        Do
            Select Case WaitNextChar()

                Case XON
                    boXonFlag = True
                    SendLineToBootloader(lines(i))

                Case XOFF
                    boXonFlag = False

                Case LINE_COMPLETE_CHAR
                    i += 1
                    LineCount -= 1
                    If i < ProgressBar1.Maximum Then ProgressBar1.Value = i
                    ' Lets the progress bar and status text repaint while this loop blocks the UI
                    ' thread.
                    Application.DoEvents()
                    If boXonFlag Then
                        SendLineToBootloader(lines(i))
                    End If

                Case CS_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    ' i is the zero-based index of the line that was being sent.
                    txtStatus.Text = "Checksum Error at Line " & i
                    ProgressBar1.Visible = False
                    Exit Do

                Case PAGE_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Program Page Error"
                    ProgressBar1.Visible = False
                    Exit Do

                Case FILE_COMPLETE_CHAR
                    ProgressBar1.Visible = False
                    txtStatus.ForeColor = Color.Black
                    txtStatus.Text = "Programming successfully completed "
                    MessageBox.Show("Programming successfully completed!" & vbNewLine & vbNewLine & "Please restart LamiControl Application!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.DoEvents()
                    Exit Do

                Case TIMEOUT_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Communication Timeout Error"
                    ProgressBar1.Visible = False
                    Exit Do
            End Select
        Loop

    End Sub

    Function SendToBootloader(ByVal Message As String, ByVal ReadToChar As Char) As String

        ' Drops stale input, so ReadTo sees only the reply to this message.
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Message)
        Try
            ' ReadTo returns the text before the delimiter and consumes the delimiter. Any
            ' exception, such as a read timeout, becomes "-".
            Return Form1.SerialPort1.ReadTo(ReadToChar)
        Catch ex As Exception
            Return "-"
        End Try

    End Function

    Function SendLineToBootloader(ByVal Message As String) As String
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Message)
        ' Returns a constant; Programmer does not use the result.
        Return "0"
    End Function

    Public Function WaitNextChar() As Byte
        Try
            ' The returned byte is matched against the constants in Programmer. A failed read
            ' returns TIMEOUT_CHAR instead.
            Return Form1.SerialPort1.ReadByte
        Catch ex As Exception
            Return TIMEOUT_CHAR
        End Try

    End Function
End Class

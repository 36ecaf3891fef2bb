' Downloads an Intel-HEX file to an AVR bootloader over the serial port that Form1 owns, and keeps
' Form1 disabled while this form is open. On load the form opens that port if it is closed and
' remembers doing so, so that closing the form closes the port again; it also restores the last
' file path from settings. The jump button sends two handshake strings and checks the reply for a
' version. It then sends the file one line at a time, paced by single status bytes from the target
' that WaitNextChar reads.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading


Public Class Form4_BL
    ''' <summary>
    ''' True only when this form opened the port itself; FormClosing checks it so it never closes a
    ''' port Form1 had already opened.
    ''' </summary>
    Dim boNoCOM As Boolean = False

    ''' <summary>
    ''' Each constant is a single byte value from the target. CS_ERROR_CHAR (45) is the code of '-',
    ''' the same character SendToBootloader returns on failure.
    ''' </summary>
    Const XON As Integer = 17
    Const XOFF As Integer = 19
    Const LINE_COMPLETE_CHAR As Integer = 126
    Const CS_ERROR_CHAR As Integer = 45
    Const PAGE_ERROR_CHAR As Integer = 37
    Const FILE_COMPLETE_CHAR As Integer = 64
    Const TIMEOUT_CHAR As Integer = 84


    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.Enabled = False
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""

        Me.Text = "AVR Bootloader     "
        ProgressBar1.Visible = False

        cmdJumpToBL.Enabled = False
        cmdBrowse.Enabled = False
        cmdExit.Enabled = True

        If Not Form1.SerialPort1.IsOpen Then
            ' Marks that this form opened the port, so Exit or the close box closes it again.
            boNoCOM = True
            Try
                Form1.SerialPort1.PortName = Form1.cmbCOM.Text
                Form1.SerialPort1.BaudRate = Form1.cmbBaud.Text
                Form1.SerialPort1.Open()
                Form1.SerialPort1.DiscardInBuffer()
                ' The one-second timeout bounds ReadTo and ReadByte. It is set only when this form
                ' opens the port; otherwise the port keeps whatever timeout it already had.
                Form1.SerialPort1.ReadTimeout = 1000
            Catch ex As Exception
                txtStatus.ForeColor = Color.Red
                txtStatus.Text = "Cannot open " & Form1.cmbCOM.Text
                Application.DoEvents()
                ' Leaving here keeps Browse and Jump disabled, so only Exit is usable after a
                ' failed open.
                Exit Sub
            End Try
            cmdBrowse.Enabled = True
        End If


        ' Restores the path saved by cmdBrowse_Click, but enables the jump only if the file still
        ' exists.
        If File.Exists(My.Settings.dynDateipfad) Then
            txtApplicationCode.Text = My.Settings.dynDateipfad
            OpenFileDialog1.FileName = My.Settings.dynDateipfad
            cmdJumpToBL.Enabled = True
        Else
            txtApplicationCode.Text = ""
        End If

        cmdBrowse.Enabled = True
    End Sub

    Private Sub Form4_FormClosing(sender As Object,ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles MyBase.FormClosing
        If boNoCOM And Form1.SerialPort1.IsOpen Then Form1.SerialPort1.Close()
        Form1.Enabled = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Form1.Enabled = True
        Me.Close()
    End Sub

    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""
        'Add Dialog files
        OpenFileDialog1.Title = "Select a Hex File"
        OpenFileDialog1.Filter = "Intel-Hex Files|*.hex"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'FileName contains the full path and filename
            txtApplicationCode.Text = OpenFileDialog1.FileName
            ' Persisting the path lets the next Form4_Load preselect the same file.
            My.Settings.dynDateipfad = txtApplicationCode.Text
            cmdJumpToBL.Enabled = True
        End If
    End Sub


    Private Sub cmdJumpToBL_Click(sender As Object, e As EventArgs) Handles cmdJumpToBL.Click
        Dim FileArray() As String
        Dim LineZaehler, AnzahlZeilen As Integer
        Dim boXonFlag As Boolean = False
        Dim strAnswer As String = ""

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = ""

        cmdJumpToBL.Enabled = False
        cmdBrowse.Enabled = False
        cmdExit.Enabled = False

        txtStatus.ForeColor = Color.Black
        txtStatus.Text = "Jump to target bootloader"
        ' The reply to "$" is overwritten unchecked, so a timeout here does not stop the sequence;
        ' only the second reply decides.
        strAnswer = SendToBootloader("$", "^")
        strAnswer = SendToBootloader("@&$", "?")
        ' "-" is SendToBootloader's marker for a failed or timed-out read.
        If strAnswer = "-" Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = "No response from target bootloader"
            cmdJumpToBL.Enabled = True
            cmdBrowse.Enabled = True
            cmdExit.Enabled = True
            Exit Sub
        End If

        'Display bootloader version number
        If strAnswer(0) <> "V"c Then
            txtStatus.ForeColor = Color.Red
            txtStatus.Text = " Version number is missing"
            cmdJumpToBL.Enabled = True
            cmdBrowse.Enabled = True
            cmdExit.Enabled = True
            Exit Sub
        End If
        ' ReadTo strips the '?' delimiter, so the title shows the version text exactly as it was
        ' received.
        Me.Text = "AVR Bootloader " & strAnswer

        'Program FLASH
        FileArray = System.IO.File.ReadAllLines(OpenFileDialog1.FileName)
        ' Holds the index of the last line, not the count. With 1001 lines it is 1000, giving a
        ' Maximum of 950. Files of 201 lines or fewer keep the existing Maximum.
        AnzahlZeilen = FileArray.Length - 1
        ProgressBar1.Minimum = 0
        If AnzahlZeilen > 200 Then
            ProgressBar1.Maximum = AnzahlZeilen - 50
        End If

        LineZaehler = 0
        txtStatus.ForeColor = Color.Black
        txtStatus.Text = " Programming FLASH File"
        ProgressBar1.Visible = True

        ' Runs on the UI thread with no exit except the Exit Sub statements below. Any byte not
        ' matched by a case is ignored.
        Do
            Select Case (WaitNextChar())
                Case XON
                    'Sendefreigabe
                    boXonFlag = True
                    'Zeile senden
                    SendLineToBootloader(FileArray(LineZaehler))
                ' While the flag is false, a line confirmation does not send the next line. The
                ' next XON then sends the line at LineZaehler.
                Case XOFF
                    'Pause / Warten
                    boXonFlag = False
                    'Zeile komplett
                Case LINE_COMPLETE_CHAR
                    ' The index advances only after the target confirms a line, so each send uses
                    ' the line it has not yet accepted.
                    LineZaehler += 1
                    AnzahlZeilen -= 1
                    ' The bar stops updating once LineZaehler reaches Maximum. In the 1001-line
                    ' example it stops at 950, short of the last line.
                    If LineZaehler < ProgressBar1.Maximum Then
                        ProgressBar1.Value = LineZaehler
                    End If
                    Application.DoEvents()
                    If boXonFlag = True Then
                        'Zeile senden
                        SendLineToBootloader(FileArray(LineZaehler))
                    End If
                    'Sonderzeichen
                Case CS_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    ' LineZaehler is the zero-based index of the line the target rejected.
                    txtStatus.Text = "Checksum Error at Line " & LineZaehler
                    ProgressBar1.Visible = False
                    cmdJumpToBL.Enabled = True
                    cmdBrowse.Enabled = True
                    cmdExit.Enabled = True
                    Exit Sub
                Case PAGE_ERROR_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Program Page Error"
                    ProgressBar1.Visible = False
                    cmdJumpToBL.Enabled = True
                    cmdBrowse.Enabled = True
                    cmdExit.Enabled = True
                    Exit Sub
                Case FILE_COMPLETE_CHAR
                    ProgressBar1.Visible = False
                    txtStatus.ForeColor = Color.Black
                    txtStatus.Text = "Flash File successfully downloaded"
                    MsgBox("Flash File successfully downloaded")
                    Application.DoEvents()
                    cmdJumpToBL.Enabled = True
                    cmdBrowse.Enabled = True
                    cmdExit.Enabled = True
                    Exit Sub
                ' Reached both by a real 'T' byte and by any read failure that WaitNextChar maps
                ' to this value.
                Case TIMEOUT_CHAR
                    txtStatus.ForeColor = Color.Red
                    txtStatus.Text = "Communication Timeout Error"
                    ProgressBar1.Visible = False
                    cmdJumpToBL.Enabled = True
                    cmdBrowse.Enabled = True
                    cmdExit.Enabled = True
                    Exit Sub
            End Select
        Loop
    End Sub

    Public Function SendToBootloader(ByVal Message As String,
                                     ByVal ReadToChar As Char) As String
        Dim strResponse As String
        ' Dropping stale input first means ReadTo parses only the reply to this message.
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Message)
        Try
            strResponse = Form1.SerialPort1.ReadTo(ReadToChar)
        Catch ex As Exception
            strResponse = "-"
        End Try
        SendToBootloader = strResponse
    End Function

    ''' <summary>
    ''' Always returns "0". Clearing input before the write keeps older bytes from being read as
    ''' replies to this line.
    ''' </summary>
    Public Function SendLineToBootloader(ByVal Message As String) As String
        Form1.SerialPort1.DiscardInBuffer()
        Form1.SerialPort1.Write(Message)
        SendLineToBootloader = "0"
    End Function


    ''' <summary>
    ''' Any exception, including the ReadTimeout expiring, is reported as TIMEOUT_CHAR, so the
    ''' download loop ends instead of waiting forever.
    ''' </summary>
    Public Function WaitNextChar() As Byte
        Try
            Return CByte(Form1.SerialPort1.ReadByte())
        Catch ex As Exception
            Return TIMEOUT_CHAR
        End Try
    End Function
End Class

''' <summary>
''' The program update window: the revision history and the newest program on the update server,
''' compared with this program's own file name, and its download.
''' </summary>
Public Class Form6_SC

    ''' <summary>
    ''' The file name of this program's version (1.12); VersionNew.txt on the server starts with it
    ''' when no newer program exists.
    ''' </summary>
    Public Const sActFilename As String = "SlideControl_V1.12"

    ''' <summary>
    ''' Both version files and every download come from this folder, one level above the upload
    ''' folder used by Form1_m_main.
    ''' </summary>
    Private Const SC_PATH As String = "ftp://updates.example/winControl/SlideControl/"

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Form1 stays disabled while this window is open; FormClosing enables it again, whichever
        ' way the window is closed.
        Form1.Enabled = False
        labInfo.ForeColor = Color.Black
        labInfo.Text = ""
        labFilename.Text = ""
        cmdDownload.Enabled = False
        Try
            Dim client As System.Net.WebClient = ServerClient()
            Dim myStream As New System.IO.StreamReader(client.OpenRead(SC_PATH & "Versionen.txt"))
            ' The LF line ends are turned into Environment.NewLine so that the multi-line text box
            ' breaks the history into lines.
            txtVersion.Text = myStream.ReadToEnd.Replace(vbLf, Environment.NewLine)
            myStream.Close()
            myStream = New System.IO.StreamReader(client.OpenRead(SC_PATH & "VersionNew.txt"))
            ' Only the first 18 characters are kept, the length of sActFilename, so a trailing
            ' line end or anything after the name is dropped: "SlideControl_V1.13" plus CRLF gives
            ' "SlideControl_V1.13".
            Dim sNewFilename As String = Mid(myStream.ReadToEnd, 1, 18)
            myStream.Close()
            labFilename.Text = sNewFilename & ".zip"
            ' Only equality is tested, not order: any name that differs from sActFilename, such as
            ' "SlideControl_V1.13", turns the text red and enables Download.
            If sNewFilename = sActFilename Then
                labInfo.Text = "SlideControl is up to date"
            Else
                labInfo.ForeColor = Color.Red
                labInfo.Text = "a new SlideControl is available"
                cmdDownload.Enabled = True
            End If
        Catch ex As Exception
            ' A failure in either read lands here, so Versionen.txt may already be shown while the
            ' file name stays empty and Download stays disabled.
            MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        cmdExit.Focus()
    End Sub

    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            Try
                ' The name shown in labFilename serves both as the server file name and as the
                ' local file name in the chosen folder.
                ServerClient.DownloadFile(SC_PATH & labFilename.Text, System.IO.Path.Combine(FolderBrowserDialog1.SelectedPath, labFilename.Text))
                MessageBox.Show("Download successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("+++ No access to server +++", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        cmdExit.Focus()
    End Sub

    Private Sub Form6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form1.Enabled = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class

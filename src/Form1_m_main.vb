''' <summary>
''' Uploads to the update server: the log line of a cleared macro and the device's parameters.
''' </summary>
Public Module Form1_m_main

    Private Const UPLOAD_PATH As String = "ftp://updates.example/winControl/SlideControl/Upload/"

    ''' <summary>
    ''' The query commands of the Setting, Setup, Sensors and System pages.
    ''' </summary>
    Private ReadOnly ParameterCommands() As String = {"!v",
        "w", "y911", "y912", "y913", "p", "y914", "y915", "y916", "k001;", "k010;", "k200;", "k400;", "k080;", "k008;",
        "y921", "y922", "y923", "y924", "y925", "y926", "y927", "y929",
        "y930", "y931", "y932", "y933", "y934",
        "y8s", "y8m", "y8a", "y8b", "y74", "y5a", "y52", "y51", "y5t", "j", "h", "y928"}

    ''' <summary>
    ''' A client of the update server, with its credentials.
    ''' </summary>
    Public Function ServerClient() As System.Net.WebClient
        ServerClient = New System.Net.WebClient
        ServerClient.Credentials = New System.Net.NetworkCredential("FTP_USER", "FTP_PASSWORD")
    End Function

    ''' <summary>
    ''' Appends the line, with date and time, to the log file on the update server. Where the server
    ''' can't be reached, the line is skipped.
    ''' </summary>
    Public Sub UploadLineToLogfile(ByVal line As String)
        Try
            My.Computer.Network.Ping("www.updates.example")
            ServerClient.UploadString(UPLOAD_PATH & "Logfile.txt", "APPE", Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & line & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the device's parameters and uploads them as one text file, named after the device's
    ''' type plate. A failed upload throws to the caller.
    ''' </summary>
    Public Sub ParameterUpload()
        Dim sText As String = ""
        For Each sCommand As String In ParameterCommands
            sText &= sCommand & vbTab & SendCommand(ESC & sCommand & cr) & vbCrLf
        Next
        ServerClient.UploadString(UPLOAD_PATH & SendCommand(ESC & "y8b" & cr) & ".txt", sText)
        Form1.labMessage.ForeColor = Color.Black
        Form1.labMessage.Text = "parameters uploaded"
    End Sub

End Module

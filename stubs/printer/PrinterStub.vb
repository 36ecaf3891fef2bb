'*************************************************************************
'* PrinterStub: a stand-in for the Slide label printer, for running and
'* testing SlideControl without the device.
'*
'* It sits on one end of a pseudo-terminal pair, SlideControl on the other:
'*   socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/dev/ttyUSB1 &
'*   mono bin/Debug/net48/PrinterStub.exe /dev/ttyUSB1 [--version TEXT] [--log FILE]
'*
'* --version  the firmware version text it reports (default "Slide V2.05.001";
'*            SlideControl compares 15 characters of it and looks for "Slide")
'* --log      file to which every command received (without ESC and CR), every
'*            "$" and "@&$" and every bootloader record is appended, one a line
'*
'* Commands arrive as ESC + command + CR and get one reply line ending in CR,
'* except: "#&" answers "&" alone, "#*", the keys y11/y13 and the moves
'* y941..y945 answer nothing. A write ("y911;26", "k001;1", "w3") stores the
'* value and answers an empty line; a query ("y911", "k001;", "w") answers
'* the stored value. Unknown commands answer "?".
'*
'* Sensor rule: the reading of y931..y934 is three quarters of the threshold
'* (threshold * 3 \ 4, at most 9999), so a calibration ramp 20, 40, 60 ...
'* reaches the reading 2500 at threshold 3340, before 5000.
'*
'* Outside a command a plain "$" is answered by "^" and starts the bootloader.
'* There "@&$" is answered by the bootloader version and XON, and each
'* Intel-HEX record by "~" (good), "-" (bad checksum, bootloader left) or
'* "@" (end-of-file record, the firmware runs again).
'*************************************************************************

Module Program

    Const ESC As Integer = 27
    Const CR As Integer = 13
    Const XON As Integer = 17
    Const BL_VERSION As String = "V1.3"

    Dim port As FileStream          ' read side of DEVICE
    Dim portOut As FileStream       ' write side of DEVICE
    Dim logFile As StreamWriter
    Dim version As String = "Slide V2.05.001"
    Dim values As New Dictionary(Of String, String)

    Function Main(args() As String) As Integer
        Dim device As String = Nothing
        Dim logPath As String = Nothing
        Dim i As Integer = 0
        Dim b As Integer

        Do While i < args.Length
            If args(i) = "--version" And i + 1 < args.Length Then
                version = args(i + 1)
                i += 2
            ElseIf args(i) = "--log" And i + 1 < args.Length Then
                logPath = args(i + 1)
                i += 2
            ElseIf device Is Nothing And Not args(i).StartsWith("--") Then
                device = args(i)
                i += 1
            Else
                device = Nothing
                Exit Do
            End If
        Loop
        If device Is Nothing Then
            Console.Error.WriteLine("usage: PrinterStub.exe DEVICE [--version TEXT] [--log FILE]")
            Return 2
        End If

        If logPath IsNot Nothing Then logFile = New StreamWriter(logPath, True)
        SetDefaults()
        SetTypePlate("BOARD-01", "SLIDE-S03", "1234")

        ' Two streams: Mono's FileStream shares one buffer for reading and writing and,
        ' on a device that cannot seek, would send the bytes last read out again with
        ' each reply.
        port = New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        portOut = New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Console.WriteLine("PrinterStub on " & device & ", version " & version)

        Try
            Do
                b = port.ReadByte()
                If b < 0 Then Exit Do
                If b = ESC Then
                    HandleCommand(ReadCommand())
                ElseIf b = Asc("$") Then
                    Log("$")
                    Reply("^")
                    Bootloader()
                End If
                ' any other byte outside a command is ignored
            Loop
        Catch ex As IOException
            ' the other end of the link is gone
            Console.WriteLine("PrinterStub: " & ex.Message)
        End Try

        port.Close()
        portOut.Close()
        If logFile IsNot Nothing Then logFile.Close()
        Return 0
    End Function

    '*************************************************************************
    '* Start values, as Form1 names them
    '*************************************************************************
    Sub SetDefaults()
        values("w") = "0"           ' density
        values("y911") = "26"       ' width
        values("y912") = "20"       ' high
        values("y913") = "0"        ' x shift
        values("p") = "0"           ' y shift
        values("y914") = "36"       ' contrast
        values("y915") = "3"        ' foil speed
        values("y916") = "0"        ' foil type index (RAX)
        values("y921") = "240"      ' TOF position
        values("y922") = "240"      ' end position
        values("y923") = "2500"     ' Uref stepper FP
        values("y924") = "2000"     ' Uref stepper HP
        values("y925") = "2500"     ' Uref winder
        values("y926") = "2500"     ' Uref feeder
        values("y927") = "1500"     ' resistor
        values("y928") = "12"       ' strobe
        values("y929") = "40"       ' dispenser delay
        values("k001") = "0"        ' print key
        values("k010") = "0"        ' language (0 English)
        values("k200") = "0"        ' transparent
        values("k400") = "0"        ' test mode
        values("k080") = "0"        ' skip echo
        values("k008") = "0"        ' temperature compensation off
        values("y52") = "7800"      ' tag code
        values("y51") = "1"         ' tag error tolerance
        values("y5t") = "1"         ' tag reading
        values("j") = "50"          ' print speed
        values("h") = "100"         ' transport speed
        values("y8s") = "+"         ' setup status
        values("y8m") = "+"         ' macro status
        values("y930") = "1010000001"   ' sensor states
        values("y931") = "3500"     ' sensor thresholds
        values("y932") = "3500"
        values("y933") = "3500"
        values("y934") = "3500"
        values("y901") = "READY"    ' display line
        values("!f") = "OK"         ' status
        values("y905") = "NO TAG"   ' tag info
    End Sub

    Sub SetTypePlate(board As String, deviceType As String, counter As String)
        values("y8a") = board
        values("y8b") = deviceType
        values("y74") = counter
        values("y5a") = "01"        ' RDK address
    End Sub

    '*************************************************************************
    '* Normal mode: one command after ESC
    '*************************************************************************

    ' Reads up to CR. A new ESC starts the command again. Nothing at the end of the link.
    Function ReadCommand() As String
        Dim cmd As String = ""
        Dim b As Integer
        Do
            b = port.ReadByte()
            If b < 0 Then Return Nothing
            If b = CR Then Return cmd
            If b = ESC Then
                cmd = ""
            Else
                cmd = cmd & ChrW(b)
            End If
        Loop
    End Function

    Sub HandleCommand(cmd As String)
        Dim key As String = cmd
        Dim value As String = ""

        If cmd Is Nothing Then Exit Sub
        Log(cmd)

        ' "y911;26", "k001;1": value after ";"   "w3", "j50": value after the letter
        If (cmd.StartsWith("y") Or cmd.StartsWith("k")) And cmd.Contains(";") Then
            key = cmd.Substring(0, cmd.IndexOf(";"))
            value = cmd.Substring(cmd.IndexOf(";") + 1)
        ElseIf cmd.Length > 0 AndAlso "wpjh".Contains(cmd.Substring(0, 1)) Then
            key = cmd.Substring(0, 1)
            value = cmd.Substring(1)
        End If

        Select Case key
            Case "#&"                       ' monitor on: "&" without CR
                Reply("&")
            Case "#*"                       ' monitor off: no reply
            Case "!v"
                Reply(version & vbCr)
            Case "!!"                       ' reset: start banner
                values("y901") = "READY"
                values("!f") = "OK"
                Reply(version & vbCr)
            Case "S"                        ' store
                Reply("+" & vbCr)
            Case "!c"                       ' clear display line and status
                values("y901") = ""
                values("!f") = ""
                Reply(vbCr)
            Case "y11"                      ' FF key held / released: no reply
                If value = "1" Then values("y901") = "FEED" Else values("y901") = "READY"
            Case "y13"                      ' DC key held / released: no reply
                If value = "1" Then values("y901") = "DC..." Else values("y901") = "READY"
            Case "y941", "y942", "y943", "y944", "y945"
                ' moves: transport, print, foil, feeder, roller: no reply
            Case "y8s", "y8m", "y8e"
                If value = "c" Then
                    ' clear back to the defaults; y8e also the type plate and counter
                    SetDefaults()
                    If key = "y8e" Then SetTypePlate("", "", "0")
                    Reply(vbCr)
                ElseIf value = "" And key <> "y8e" Then
                    Reply(values(key) & vbCr)
                Else
                    Reply("?" & vbCr)
                End If
            Case "y903"                     ' tag code actual;preset
                Reply(values("y52") & ";" & values("y52") & vbCr)
            Case "y931", "y932", "y933", "y934"
                If value = "" Then
                    Reply(SensorLine(key) & vbCr)
                Else
                    values(key) = value
                    Reply(vbCr)
                End If
            Case Else
                If Not values.ContainsKey(key) Then
                    Reply("?" & vbCr)
                ElseIf value = "" Then      ' query, also "k001;"
                    Reply(values(key) & vbCr)
                Else                        ' write: accepted with an empty line
                    values(key) = value
                    Reply(vbCr)
                End If
        End Select
    End Sub

    ' "TTTT;RRRR;S": threshold, reading (threshold * 3 \ 4), state "1" from 2500 on
    Function SensorLine(key As String) As String
        Dim threshold As Integer = Math.Min(CInt(Val(values(key))), 9999)
        Dim reading As Integer = Math.Min(threshold * 3 \ 4, 9999)
        Dim state As String = "0"
        If reading >= 2500 Then state = "1"
        Return threshold.ToString("0000") & ";" & reading.ToString("0000") & ";" & state
    End Function

    '*************************************************************************
    '* Bootloader mode, entered by "$"
    '*************************************************************************
    Sub Bootloader()
        Dim b As Integer
        Do
            b = port.ReadByte()
            If b < 0 Then Exit Sub
            If b = Asc("$") Then
                Log("$")
                Reply("^")
            ElseIf b = Asc("@") Then
                If ReadText(2) = "&$" Then
                    Log("@&$")
                    Reply(BL_VERSION & "?" & ChrW(XON))     ' version, then XON for the first line
                End If
            ElseIf b = Asc(":") Then
                If Not HexRecord() Then Exit Sub
            ElseIf b = ESC Then
                ' a command: the bootloader is left and the firmware answers it
                HandleCommand(ReadCommand())
                Exit Sub
            End If
            ' stray bytes (CR, LF ...) between records are ignored
        Loop
    End Sub

    ' Reads one Intel-HEX record after its ":" and answers it:
    ' ":" + count(2) + address(4) + type(2) + data(2*count) + checksum(2).
    ' Returns False when the bootloader is left.
    Function HexRecord() As Boolean
        Dim rec As String = ":" & ReadText(2)
        Dim count As Integer = HexByte(rec, 0)
        Dim sum As Integer = 0
        Dim i As Integer

        If count >= 0 Then rec = rec & ReadText(8 + 2 * count)
        Log(rec)

        If count < 0 Or rec.Length <> 11 + 2 * count Then
            sum = -1
        Else
            For i = 0 To count + 4
                If HexByte(rec, i) < 0 Then
                    sum = -1
                    Exit For
                End If
                sum = sum + HexByte(rec, i)
            Next
        End If

        If sum < 0 Or sum Mod 256 <> 0 Then
            Reply("-")                      ' checksum error: back to normal mode
            Return False
        ElseIf HexByte(rec, 3) = 1 Then
            Reply("@")                      ' end of file: the firmware runs again
            Return False
        Else
            Reply("~")                      ' line complete; the program sends the next
            Return True
        End If
    End Function

    ' Byte number n of a record (0 = count), or -1 if it is not hex
    Function HexByte(rec As String, n As Integer) As Integer
        Try
            Return Convert.ToInt32(rec.Substring(1 + 2 * n, 2), 16)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Function ReadText(n As Integer) As String
        Dim s As String = ""
        Dim b As Integer
        Do While s.Length < n
            b = port.ReadByte()
            If b < 0 Then Exit Do
            s = s & ChrW(b)
        Loop
        Return s
    End Function

    '*************************************************************************
    '* Link and log
    '*************************************************************************
    Sub Reply(text As String)
        Dim bytes() As Byte = Encoding.GetEncoding(28591).GetBytes(text)
        portOut.Write(bytes, 0, bytes.Length)
        portOut.Flush()
    End Sub

    Sub Log(line As String)
        If logFile Is Nothing Then Exit Sub
        logFile.WriteLine(line)
        logFile.Flush()
    End Sub

End Module

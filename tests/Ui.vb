''' <summary>
''' Test helpers. Each test runs the program's forms on a thread of its own, as the program's one
''' UI thread (the default instances are per thread), against the stand-ins that stubs/run.sh
''' starts: the printer on /dev/ttyUSB0, nothing on /dev/ttyUSB2, the update server.
''' </summary>
Module Ui

    Public ReadOnly State As String = Environment.GetEnvironmentVariable("SLIDE_STATE")

    ''' <summary>
    ''' Starts the program's main window on a new thread, hands it to the body, then closes the
    ''' port and the window; an exception of the body fails the test.
    ''' </summary>
    Sub Run(ByVal body As Action(Of SlideControl.Form1))
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Dim main As SlideControl.Form1 = SlideControl.My.MyProject.Forms.Form1
                Try
                    main.Show()
                    body(main)
                Catch ex As Exception
                    failure = ex
                Finally
                    main.SerialPort1.Close()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                        f.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Sub Connect(ByVal main As SlideControl.Form1, Optional ByVal port As String = "/dev/ttyUSB0")
        main.cmbCOM.Text = port
        main.cmdConnect.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the action and answers every modal window that it opens (message boxes, the folder
    ''' dialog) with the result; returns each message box's text, or the window's caption.
    ''' </summary>
    Function Answering(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                    If f.Modal Then
                        Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        texts.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                        If result = DialogResult.OK AndAlso f.AcceptButton IsNot Nothing Then
                            f.AcceptButton.PerformClick()
                        Else
                            f.DialogResult = result
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>The commands that the printer's stand-in has received.</summary>
    Function PrinterLog() As String
        ' Commands that get no answer may still be on their way.
        Threading.Thread.Sleep(300)
        Return File.ReadAllText(Path.Combine(State, "printer.log"))
    End Function

    ''' <summary>A second printer stand-in, reporting another version, where nothing answered.</summary>
    Function StartPrinter(ByVal version As String) As Process
        StartPrinter = Process.Start("mono", Path.Combine(Environment.GetEnvironmentVariable("SLIDE_STUBS"), "printer/bin/Debug/net48/PrinterStub.exe") & " /dev/ttyUSB3 --version """ & version & """")
        Threading.Thread.Sleep(1500)
    End Function

    ''' <summary>Presses (OnMouseDown) or releases (OnMouseUp) a button as the mouse does.</summary>
    Sub Mouse(ByVal button As Control, ByVal handler As String)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Runs the action while the update server is down, then starts it again as stubs/run.sh does.</summary>
    Sub WithServerDown(ByVal action As Action)
        Dim pidFile = Path.Combine(State, "ftp.pid")
        Process.GetProcessById(CInt(File.ReadAllText(pidFile))).Kill()
        Threading.Thread.Sleep(500)
        Try
            action()
        Finally
            Dim server = Process.Start("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 21 -u FTP_USER -P FTP_PASSWORD -w -d " & Path.Combine(State, "ftp"))
            File.WriteAllText(pidFile, CStr(server.Id))
            Threading.Thread.Sleep(1000)
        End Try
    End Sub

End Module

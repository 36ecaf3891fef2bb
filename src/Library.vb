''' <summary>
''' Serial helpers shared by every page: a command goes to the printer as ESC + command + CR, and
''' every reply is one line ending in CR.
''' </summary>
Public Module Library

    Public Const ESC As String = Chr(27)
    Public Const cr As String = vbCr

    ''' <summary>
    ''' Sends a command and returns the reply line without its CR. Where no reply comes within the
    ''' port's ReadTimeout, the port is closed, or the device answers "?", the result is "?" and the
    ''' given control turns red, so the field shows that it could not be read.
    ''' </summary>
    Public Function SendCommand(ByVal command As String, ByVal control As Control) As String
        SendCommand = SendCommand(command)
        If SendCommand = "?" Then control.ForeColor = Color.Red
    End Function

    Public Function SendCommand(ByVal command As String) As String
        Try
            ' Stale input is dropped first, so that the line read belongs to this command.
            Form1.SerialPort1.DiscardInBuffer()
            Form1.SerialPort1.Write(command)
            Return Form1.SerialPort1.ReadTo(cr)
        Catch ex As Exception
            Return "?"
        End Try
    End Function

End Module

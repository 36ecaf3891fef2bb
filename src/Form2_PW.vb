''' <summary>
''' The service password window: the right password opens Setup, Sensors and Test at the next
''' connect.
''' </summary>
Public Class Form2_PW

    Private Const PASSWORD As String = "Slide-Service"

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If CheckPassword(txtPassword.Text) Then
            Me.Close()
        Else
            MsgBox("Wrong password", MsgBoxStyle.Exclamation, "Message")
            txtPassword.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets Form1's flag when the password is right; a wrong or empty one leaves it.
    ''' </summary>
    Protected Overridable Function CheckPassword(ByVal sPassword As String) As Boolean
        If sPassword <> PASSWORD Then Return False
        Form1.boPasswordService = True
        Return True
    End Function

End Class

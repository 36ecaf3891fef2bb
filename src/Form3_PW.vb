''' <summary>
''' The admin password window: the service window's layout and rule, for the admin flag, which
''' also opens System.
''' </summary>
Public Class Form3_PW
    Inherits Form2_PW

    Private Const PASSWORD As String = "Slide-Admin"

    Public Sub New()
        Me.Text = "Password admin"
    End Sub

    Protected Overrides Function CheckPassword(ByVal sPassword As String) As Boolean
        If sPassword <> PASSWORD Then Return False
        Form1.boPasswordAdmin = True
        Return True
    End Function

End Class

' Holds the form's Boolean flags, all False except noEvent, builds the controls in the
' constructor, and releases designer components on disposal.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public boPasswordAdmin As Boolean = False
    Public boPasswordService As Boolean = False
    Public boConnected As Boolean = False
    Public _SLIDE_VERSION As Boolean = False

    Dim boError As Boolean = False
    Dim boTasteRefresh As Boolean = False
    Dim noEvent As Boolean = True
    Dim boF1 As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, and only when the designer
            ' created any.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class

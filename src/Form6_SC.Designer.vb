<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6_SC
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labInfo = New System.Windows.Forms.Label()
        Me.txtVersion = New System.Windows.Forms.TextBox()
        Me.labFilename = New System.Windows.Forms.Label()
        Me.cmdDownload = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(5, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Revision History"
        '
        'labInfo
        '
        Me.labInfo.AutoSize = True
        Me.labInfo.Location = New System.Drawing.Point(296, 28)
        Me.labInfo.Name = "labInfo"
        Me.labInfo.Text = "info"
        '
        'txtVersion
        '
        Me.txtVersion.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtVersion.Font = New System.Drawing.Font("Courier New", 11.25!)
        Me.txtVersion.Location = New System.Drawing.Point(9, 63)
        Me.txtVersion.Multiline = True
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVersion.Size = New System.Drawing.Size(712, 230)
        '
        'labFilename
        '
        Me.labFilename.AutoSize = True
        Me.labFilename.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold)
        Me.labFilename.Location = New System.Drawing.Point(22, 320)
        Me.labFilename.Name = "labFilename"
        Me.labFilename.Text = "filename"
        '
        'cmdDownload
        '
        Me.cmdDownload.Location = New System.Drawing.Point(416, 315)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(191, 30)
        Me.cmdDownload.Text = "Download SlideControl"
        Me.cmdDownload.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(658, 315)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(60, 30)
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Form6_SC
        '
        Me.ClientSize = New System.Drawing.Size(730, 360)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labInfo)
        Me.Controls.Add(Me.txtVersion)
        Me.Controls.Add(Me.labFilename)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Name = "Form6_SC"
        Me.Text = "SlideControl update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labInfo As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents labFilename As System.Windows.Forms.Label
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class

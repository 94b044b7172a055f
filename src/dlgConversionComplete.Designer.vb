<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConversionComplete
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblComplete = New System.Windows.Forms.Label()
        Me.lblFilesPrepared = New System.Windows.Forms.Label()
        Me.lblNextSteps = New System.Windows.Forms.Label()
        Me.lnkCopyFiles = New System.Windows.Forms.LinkLabel()
        Me.lnkLoadFiles = New System.Windows.Forms.LinkLabel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblComplete
        '
        Me.lblComplete.AutoSize = True
        Me.lblComplete.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblComplete.Location = New System.Drawing.Point(12, 12)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Text = "Conversion complete!"
        '
        'lblFilesPrepared
        '
        Me.lblFilesPrepared.AutoSize = True
        Me.lblFilesPrepared.Location = New System.Drawing.Point(14, 45)
        Me.lblFilesPrepared.Name = "lblFilesPrepared"
        '
        'lblNextSteps
        '
        Me.lblNextSteps.AutoSize = True
        Me.lblNextSteps.Location = New System.Drawing.Point(14, 75)
        Me.lblNextSteps.Name = "lblNextSteps"
        Me.lblNextSteps.Text = "Next steps:"
        '
        'lnkCopyFiles
        '
        Me.lnkCopyFiles.AutoSize = True
        Me.lnkCopyFiles.Location = New System.Drawing.Point(24, 97)
        Me.lnkCopyFiles.Name = "lnkCopyFiles"
        Me.lnkCopyFiles.Text = "Copying files to the Vasont server"
        '
        'lnkLoadFiles
        '
        Me.lnkLoadFiles.AutoSize = True
        Me.lnkLoadFiles.Location = New System.Drawing.Point(24, 119)
        Me.lnkLoadFiles.Name = "lnkLoadFiles"
        Me.lnkLoadFiles.Text = "Loading files into Vasont"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(247, 150)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.Text = "OK"
        '
        'dlgConversionComplete
        '
        Me.AcceptButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(334, 185)
        Me.Controls.Add(Me.lblComplete)
        Me.Controls.Add(Me.lblFilesPrepared)
        Me.Controls.Add(Me.lblNextSteps)
        Me.Controls.Add(Me.lnkCopyFiles)
        Me.Controls.Add(Me.lnkLoadFiles)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConversionComplete"
        Me.ShowInTaskbar = False
        Me.Text = "SelvoTix DITA Tools - Conversion Complete"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComplete As System.Windows.Forms.Label
    Friend WithEvents lblFilesPrepared As System.Windows.Forms.Label
    Friend WithEvents lblNextSteps As System.Windows.Forms.Label
    Friend WithEvents lnkCopyFiles As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkLoadFiles As System.Windows.Forms.LinkLabel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class

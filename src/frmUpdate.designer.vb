<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblLatestVersion = New System.Windows.Forms.Label()
        Me.lblVersionAvailable = New System.Windows.Forms.Label()
        Me.lblWouldYouLikeToUpdate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.btnLater = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.cbOpenDownloadFolder = New System.Windows.Forms.CheckBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.lblWouldYouLikeToUpdateDesc = New System.Windows.Forms.Label()
        Me.lblDownloading = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 83)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblLatestVersion
        '
        Me.lblLatestVersion.AutoSize = True
        Me.lblLatestVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatestVersion.Location = New System.Drawing.Point(102, 12)
        Me.lblLatestVersion.Name = "lblLatestVersion"
        Me.lblLatestVersion.Size = New System.Drawing.Size(317, 17)
        Me.lblLatestVersion.TabIndex = 1
        Me.lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        '
        'lblVersionAvailable
        '
        Me.lblVersionAvailable.AutoSize = True
        Me.lblVersionAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionAvailable.Location = New System.Drawing.Point(102, 42)
        Me.lblVersionAvailable.Name = "lblVersionAvailable"
        Me.lblVersionAvailable.Size = New System.Drawing.Size(51, 15)
        Me.lblVersionAvailable.TabIndex = 2
        Me.lblVersionAvailable.Text = "SelvoTix "
        '
        'lblWouldYouLikeToUpdate
        '
        Me.lblWouldYouLikeToUpdate.AutoSize = True
        Me.lblWouldYouLikeToUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWouldYouLikeToUpdate.Location = New System.Drawing.Point(102, 64)
        Me.lblWouldYouLikeToUpdate.Name = "lblWouldYouLikeToUpdate"
        Me.lblWouldYouLikeToUpdate.Size = New System.Drawing.Size(202, 15)
        Me.lblWouldYouLikeToUpdate.TabIndex = 3
        Me.lblWouldYouLikeToUpdate.Text = "Would you like to update now?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Release notes:"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(15, 130)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(502, 211)
        Me.WebBrowser1.TabIndex = 5
        Me.WebBrowser1.Url = New System.Uri("http://docs.example/Help/SelvoTix_Tools/RalleVan/releas" & _
                "e/ReleaseNotes.html", System.UriKind.Absolute)
        '
        'btnLater
        '
        Me.btnLater.Location = New System.Drawing.Point(361, 354)
        Me.btnLater.Name = "btnLater"
        Me.btnLater.Size = New System.Drawing.Size(75, 23)
        Me.btnLater.TabIndex = 6
        Me.btnLater.Text = "Later"
        Me.btnLater.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(442, 354)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 7
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'lblNewVersion
        '
        Me.lblNewVersion.AutoSize = True
        Me.lblNewVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNewVersion.Location = New System.Drawing.Point(427, 12)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(48, 17)
        Me.lblNewVersion.TabIndex = 8
        Me.lblNewVersion.Text = "Label2"
        '
        'cbOpenDownloadFolder
        '
        Me.cbOpenDownloadFolder.AutoSize = True
        Me.cbOpenDownloadFolder.Location = New System.Drawing.Point(214, 358)
        Me.cbOpenDownloadFolder.Name = "cbOpenDownloadFolder"
        Me.cbOpenDownloadFolder.Size = New System.Drawing.Size(130, 17)
        Me.cbOpenDownloadFolder.TabIndex = 10
        Me.cbOpenDownloadFolder.Text = "Open download folder"
        Me.cbOpenDownloadFolder.UseVisualStyleBackColor = True
        '
        'lblWouldYouLikeToUpdateDesc
        '
        Me.lblWouldYouLikeToUpdateDesc.AutoSize = True
        Me.lblWouldYouLikeToUpdateDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWouldYouLikeToUpdateDesc.Location = New System.Drawing.Point(102, 80)
        Me.lblWouldYouLikeToUpdateDesc.Name = "lblWouldYouLikeToUpdateDesc"
        Me.lblWouldYouLikeToUpdateDesc.Size = New System.Drawing.Size(348, 30)
        Me.lblWouldYouLikeToUpdateDesc.TabIndex = 11
        Me.lblWouldYouLikeToUpdateDesc.Text = "You will be prompted do download the setup file to your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "local hard drive. Once downloaded, simply dou" & _
    "ble-click the file."
        '
        'lblDownloading
        '
        Me.lblDownloading.AutoSize = True
        Me.lblDownloading.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblDownloading.Location = New System.Drawing.Point(12, 354)
        Me.lblDownloading.Name = "lblDownloading"
        Me.lblDownloading.Size = New System.Drawing.Size(255, 25)
        Me.lblDownloading.TabIndex = 12
        Me.lblDownloading.Text = "Downloading. Please wait..."
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 389)
        Me.Controls.Add(Me.lblDownloading)
        Me.Controls.Add(Me.lblWouldYouLikeToUpdateDesc)
        Me.Controls.Add(Me.cbOpenDownloadFolder)
        Me.Controls.Add(Me.lblNewVersion)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnLater)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblWouldYouLikeToUpdate)
        Me.Controls.Add(Me.lblVersionAvailable)
        Me.Controls.Add(Me.lblLatestVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmUpdate"
        Me.Text = "SelvoTix DITA Tools - Updates"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLatestVersion As System.Windows.Forms.Label
    Friend WithEvents lblVersionAvailable As System.Windows.Forms.Label
    Friend WithEvents lblWouldYouLikeToUpdate As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btnLater As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents cbOpenDownloadFolder As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblWouldYouLikeToUpdateDesc As System.Windows.Forms.Label
    Friend WithEvents lblDownloading As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnCheckForNewVersion = New System.Windows.Forms.Button()
        Me.General = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnDefaultZipLocation = New System.Windows.Forms.Button()
        Me.txtZipArchiveLocation = New System.Windows.Forms.TextBox()
        Me.btnBrowseZipLocation = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDevFolder = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnDefaultDitaval = New System.Windows.Forms.Button()
        Me.btnQuickSettings = New System.Windows.Forms.Button()
        Me.txtDefaultDitavalLocation = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDefaultConvertLocation = New System.Windows.Forms.TextBox()
        Me.btnDefaultConvLoc = New System.Windows.Forms.Button()
        Me.btnChangeDefaultConvertLocation = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLocationOfDITAOT = New System.Windows.Forms.TextBox()
        Me.btnSelectDefaultDITAOTLoc = New System.Windows.Forms.Button()
        Me.btnBrowseLocationOfDITAOT = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRestart = New System.Windows.Forms.Button()
        Me.rbVersion2 = New System.Windows.Forms.RadioButton()
        Me.rbVersion1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbShowTipsonStartup = New System.Windows.Forms.CheckBox()
        Me.cbCheckUpdatesOnStartup = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvArchives = New System.Windows.Forms.ListView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnOpenArchiveLocation = New System.Windows.Forms.Button()
        Me.btnDeleteAllArchives = New System.Windows.Forms.Button()
        Me.General.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(300, 338)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(381, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnCheckForNewVersion
        '
        Me.btnCheckForNewVersion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckForNewVersion.Location = New System.Drawing.Point(12, 338)
        Me.btnCheckForNewVersion.Name = "btnCheckForNewVersion"
        Me.btnCheckForNewVersion.Size = New System.Drawing.Size(253, 23)
        Me.btnCheckForNewVersion.TabIndex = 8
        Me.btnCheckForNewVersion.Text = "Check for new version of SelvoTix DITA Tools"
        Me.btnCheckForNewVersion.UseVisualStyleBackColor = True
        '
        'General
        '
        Me.General.Controls.Add(Me.GroupBox6)
        Me.General.Controls.Add(Me.GroupBox5)
        Me.General.Controls.Add(Me.GroupBox4)
        Me.General.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(459, 300)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnDefaultZipLocation)
        Me.GroupBox6.Controls.Add(Me.txtZipArchiveLocation)
        Me.GroupBox6.Controls.Add(Me.btnBrowseZipLocation)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.txtDevFolder)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.btnDefaultDitaval)
        Me.GroupBox6.Controls.Add(Me.btnQuickSettings)
        Me.GroupBox6.Controls.Add(Me.txtDefaultDitavalLocation)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.txtDefaultConvertLocation)
        Me.GroupBox6.Controls.Add(Me.btnDefaultConvLoc)
        Me.GroupBox6.Controls.Add(Me.btnChangeDefaultConvertLocation)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.txtLocationOfDITAOT)
        Me.GroupBox6.Controls.Add(Me.btnSelectDefaultDITAOTLoc)
        Me.GroupBox6.Controls.Add(Me.btnBrowseLocationOfDITAOT)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox6.Location = New System.Drawing.Point(10, 68)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(443, 222)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Locations"
        '
        'btnDefaultZipLocation
        '
        Me.btnDefaultZipLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultZipLocation.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultZipLocation.Location = New System.Drawing.Point(361, 159)
        Me.btnDefaultZipLocation.Name = "btnDefaultZipLocation"
        Me.btnDefaultZipLocation.Size = New System.Drawing.Size(76, 23)
        Me.btnDefaultZipLocation.TabIndex = 30
        Me.btnDefaultZipLocation.Text = "Load Default"
        Me.btnDefaultZipLocation.UseVisualStyleBackColor = True
        '
        'txtZipArchiveLocation
        '
        Me.txtZipArchiveLocation.Location = New System.Drawing.Point(95, 159)
        Me.txtZipArchiveLocation.Name = "txtZipArchiveLocation"
        Me.txtZipArchiveLocation.Size = New System.Drawing.Size(224, 22)
        Me.txtZipArchiveLocation.TabIndex = 28
        '
        'btnBrowseZipLocation
        '
        Me.btnBrowseZipLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseZipLocation.Location = New System.Drawing.Point(324, 159)
        Me.btnBrowseZipLocation.Name = "btnBrowseZipLocation"
        Me.btnBrowseZipLocation.Size = New System.Drawing.Size(27, 23)
        Me.btnBrowseZipLocation.TabIndex = 29
        Me.btnBrowseZipLocation.Text = "..."
        Me.btnBrowseZipLocation.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Zip Archives"
        '
        'txtDevFolder
        '
        Me.txtDevFolder.Location = New System.Drawing.Point(95, 123)
        Me.txtDevFolder.Name = "txtDevFolder"
        Me.txtDevFolder.Size = New System.Drawing.Size(224, 22)
        Me.txtDevFolder.TabIndex = 25
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(324, 123)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 23)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Dev Folder"
        '
        'btnDefaultDitaval
        '
        Me.btnDefaultDitaval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultDitaval.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultDitaval.Location = New System.Drawing.Point(361, 85)
        Me.btnDefaultDitaval.Name = "btnDefaultDitaval"
        Me.btnDefaultDitaval.Size = New System.Drawing.Size(76, 23)
        Me.btnDefaultDitaval.TabIndex = 23
        Me.btnDefaultDitaval.Text = "Load Default"
        Me.btnDefaultDitaval.UseVisualStyleBackColor = True
        '
        'btnQuickSettings
        '
        Me.btnQuickSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuickSettings.Location = New System.Drawing.Point(95, 191)
        Me.btnQuickSettings.Name = "btnQuickSettings"
        Me.btnQuickSettings.Size = New System.Drawing.Size(224, 23)
        Me.btnQuickSettings.TabIndex = 22
        Me.btnQuickSettings.Text = "Load All Default Settings"
        Me.btnQuickSettings.UseVisualStyleBackColor = True
        '
        'txtDefaultDitavalLocation
        '
        Me.txtDefaultDitavalLocation.Location = New System.Drawing.Point(95, 85)
        Me.txtDefaultDitavalLocation.Name = "txtDefaultDitavalLocation"
        Me.txtDefaultDitavalLocation.Size = New System.Drawing.Size(224, 22)
        Me.txtDefaultDitavalLocation.TabIndex = 20
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(324, 85)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 23)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtDefaultConvertLocation
        '
        Me.txtDefaultConvertLocation.Location = New System.Drawing.Point(95, 50)
        Me.txtDefaultConvertLocation.Name = "txtDefaultConvertLocation"
        Me.txtDefaultConvertLocation.Size = New System.Drawing.Size(224, 22)
        Me.txtDefaultConvertLocation.TabIndex = 17
        '
        'btnDefaultConvLoc
        '
        Me.btnDefaultConvLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultConvLoc.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultConvLoc.Location = New System.Drawing.Point(361, 50)
        Me.btnDefaultConvLoc.Name = "btnDefaultConvLoc"
        Me.btnDefaultConvLoc.Size = New System.Drawing.Size(76, 23)
        Me.btnDefaultConvLoc.TabIndex = 19
        Me.btnDefaultConvLoc.Text = "Load Default"
        Me.btnDefaultConvLoc.UseVisualStyleBackColor = True
        '
        'btnChangeDefaultConvertLocation
        '
        Me.btnChangeDefaultConvertLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeDefaultConvertLocation.Location = New System.Drawing.Point(324, 50)
        Me.btnChangeDefaultConvertLocation.Name = "btnChangeDefaultConvertLocation"
        Me.btnChangeDefaultConvertLocation.Size = New System.Drawing.Size(27, 23)
        Me.btnChangeDefaultConvertLocation.TabIndex = 18
        Me.btnChangeDefaultConvertLocation.Text = "..."
        Me.btnChangeDefaultConvertLocation.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Ditavals"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Content Load"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "DITA-OT-TALLENEX"
        '
        'txtLocationOfDITAOT
        '
        Me.txtLocationOfDITAOT.Location = New System.Drawing.Point(95, 15)
        Me.txtLocationOfDITAOT.Name = "txtLocationOfDITAOT"
        Me.txtLocationOfDITAOT.Size = New System.Drawing.Size(224, 22)
        Me.txtLocationOfDITAOT.TabIndex = 11
        '
        'btnSelectDefaultDITAOTLoc
        '
        Me.btnSelectDefaultDITAOTLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectDefaultDITAOTLoc.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectDefaultDITAOTLoc.Location = New System.Drawing.Point(361, 15)
        Me.btnSelectDefaultDITAOTLoc.Name = "btnSelectDefaultDITAOTLoc"
        Me.btnSelectDefaultDITAOTLoc.Size = New System.Drawing.Size(76, 23)
        Me.btnSelectDefaultDITAOTLoc.TabIndex = 13
        Me.btnSelectDefaultDITAOTLoc.Text = "Load Default"
        Me.btnSelectDefaultDITAOTLoc.UseVisualStyleBackColor = True
        '
        'btnBrowseLocationOfDITAOT
        '
        Me.btnBrowseLocationOfDITAOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseLocationOfDITAOT.Location = New System.Drawing.Point(324, 15)
        Me.btnBrowseLocationOfDITAOT.Name = "btnBrowseLocationOfDITAOT"
        Me.btnBrowseLocationOfDITAOT.Size = New System.Drawing.Size(27, 23)
        Me.btnBrowseLocationOfDITAOT.TabIndex = 12
        Me.btnBrowseLocationOfDITAOT.Text = "..."
        Me.btnBrowseLocationOfDITAOT.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.btnRestart)
        Me.GroupBox5.Controls.Add(Me.rbVersion2)
        Me.GroupBox5.Controls.Add(Me.rbVersion1)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 296)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(433, 53)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Interface"
        Me.GroupBox5.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(174, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Change requires restart"
        '
        'btnRestart
        '
        Me.btnRestart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRestart.Location = New System.Drawing.Point(308, 17)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(113, 23)
        Me.btnRestart.TabIndex = 2
        Me.btnRestart.Text = "Restart now"
        Me.btnRestart.UseVisualStyleBackColor = True
        '
        'rbVersion2
        '
        Me.rbVersion2.AutoSize = True
        Me.rbVersion2.Location = New System.Drawing.Point(89, 20)
        Me.rbVersion2.Name = "rbVersion2"
        Me.rbVersion2.Size = New System.Drawing.Size(72, 17)
        Me.rbVersion2.TabIndex = 1
        Me.rbVersion2.TabStop = True
        Me.rbVersion2.Text = "Version 2"
        Me.rbVersion2.UseVisualStyleBackColor = True
        '
        'rbVersion1
        '
        Me.rbVersion1.AutoSize = True
        Me.rbVersion1.Location = New System.Drawing.Point(14, 19)
        Me.rbVersion1.Name = "rbVersion1"
        Me.rbVersion1.Size = New System.Drawing.Size(72, 17)
        Me.rbVersion1.TabIndex = 0
        Me.rbVersion1.TabStop = True
        Me.rbVersion1.Text = "Version 1"
        Me.rbVersion1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbShowTipsonStartup)
        Me.GroupBox4.Controls.Add(Me.cbCheckUpdatesOnStartup)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(443, 53)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Startup Options"
        '
        'cbShowTipsonStartup
        '
        Me.cbShowTipsonStartup.AutoSize = True
        Me.cbShowTipsonStartup.Location = New System.Drawing.Point(234, 21)
        Me.cbShowTipsonStartup.Name = "cbShowTipsonStartup"
        Me.cbShowTipsonStartup.Size = New System.Drawing.Size(135, 17)
        Me.cbShowTipsonStartup.TabIndex = 0
        Me.cbShowTipsonStartup.Text = "Show Tips on startup"
        Me.cbShowTipsonStartup.UseVisualStyleBackColor = True
        '
        'cbCheckUpdatesOnStartup
        '
        Me.cbCheckUpdatesOnStartup.AutoSize = True
        Me.cbCheckUpdatesOnStartup.Location = New System.Drawing.Point(14, 21)
        Me.cbCheckUpdatesOnStartup.Name = "cbCheckUpdatesOnStartup"
        Me.cbCheckUpdatesOnStartup.Size = New System.Drawing.Size(177, 17)
        Me.cbCheckUpdatesOnStartup.TabIndex = 0
        Me.cbCheckUpdatesOnStartup.Text = "Check for updates on startup"
        Me.cbCheckUpdatesOnStartup.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.General)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(467, 326)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnDeleteAllArchives)
        Me.TabPage1.Controls.Add(Me.btnOpenArchiveLocation)
        Me.TabPage1.Controls.Add(Me.lvArchives)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(459, 300)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Archives"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvArchives
        '
        Me.lvArchives.Location = New System.Drawing.Point(11, 24)
        Me.lvArchives.Name = "lvArchives"
        Me.lvArchives.Size = New System.Drawing.Size(439, 230)
        Me.lvArchives.TabIndex = 1
        Me.lvArchives.UseCompatibleStateImageBehavior = False
        Me.lvArchives.View = System.Windows.Forms.View.Details
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Previous Publishing Archives"
        '
        'btnOpenArchiveLocation
        '
        Me.btnOpenArchiveLocation.Location = New System.Drawing.Point(337, 265)
        Me.btnOpenArchiveLocation.Name = "btnOpenArchiveLocation"
        Me.btnOpenArchiveLocation.Size = New System.Drawing.Size(113, 23)
        Me.btnOpenArchiveLocation.TabIndex = 2
        Me.btnOpenArchiveLocation.Text = "Show in Explorer"
        Me.btnOpenArchiveLocation.UseVisualStyleBackColor = True
        '
        'btnDeleteAllArchives
        '
        Me.btnDeleteAllArchives.Location = New System.Drawing.Point(11, 265)
        Me.btnDeleteAllArchives.Name = "btnDeleteAllArchives"
        Me.btnDeleteAllArchives.Size = New System.Drawing.Size(157, 23)
        Me.btnDeleteAllArchives.TabIndex = 3
        Me.btnDeleteAllArchives.Text = "Send all to Recycle Bin"
        Me.btnDeleteAllArchives.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 372)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCheckForNewVersion)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.General.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCheckForNewVersion As System.Windows.Forms.Button
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuickSettings As System.Windows.Forms.Button
    Friend WithEvents txtDefaultDitavalLocation As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtDefaultConvertLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnDefaultConvLoc As System.Windows.Forms.Button
    Friend WithEvents btnChangeDefaultConvertLocation As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLocationOfDITAOT As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectDefaultDITAOTLoc As System.Windows.Forms.Button
    Friend WithEvents btnBrowseLocationOfDITAOT As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRestart As System.Windows.Forms.Button
    Friend WithEvents rbVersion2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbVersion1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbShowTipsonStartup As System.Windows.Forms.CheckBox
    Friend WithEvents cbCheckUpdatesOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btnDefaultDitaval As System.Windows.Forms.Button
    Friend WithEvents txtDevFolder As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDefaultZipLocation As System.Windows.Forms.Button
    Friend WithEvents txtZipArchiveLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseZipLocation As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lvArchives As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnOpenArchiveLocation As System.Windows.Forms.Button
    Friend WithEvents btnDeleteAllArchives As System.Windows.Forms.Button
End Class

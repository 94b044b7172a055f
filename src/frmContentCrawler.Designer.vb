<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContentCrawler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContentCrawler))
        Me.picWait = New System.Windows.Forms.PictureBox()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.btnCollectContent = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDitamap = New System.Windows.Forms.TextBox()
        Me.btnSaveLog = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDevFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowseDevFolder = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.lblProcessingDetails = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbOpenContentLoadFolder = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.picWait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picWait
        '
        Me.picWait.BackColor = System.Drawing.Color.Transparent
        Me.picWait.Image = My.Resources.Resources.wait
        Me.picWait.Location = New System.Drawing.Point(121, 149)
        Me.picWait.Name = "picWait"
        Me.picWait.Size = New System.Drawing.Size(31, 31)
        Me.picWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picWait.TabIndex = 4
        Me.picWait.TabStop = False
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        Me.lblWait.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblWait.Location = New System.Drawing.Point(158, 145)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(309, 19)
        Me.lblWait.TabIndex = 5
        Me.lblWait.Text = "Please wait... this could take several minutes."
        '
        'btnCollectContent
        '
        Me.btnCollectContent.BackgroundImage = My.Resources.Resources.GoButtonBG
        Me.btnCollectContent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCollectContent.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectContent.ForeColor = System.Drawing.Color.White
        Me.btnCollectContent.Location = New System.Drawing.Point(44, 148)
        Me.btnCollectContent.Name = "btnCollectContent"
        Me.btnCollectContent.Size = New System.Drawing.Size(68, 31)
        Me.btnCollectContent.TabIndex = 2
        Me.btnCollectContent.Text = "Go!"
        Me.btnCollectContent.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(429, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtDitamap
        '
        Me.txtDitamap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDitamap.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDitamap.Location = New System.Drawing.Point(44, 96)
        Me.txtDitamap.Name = "txtDitamap"
        Me.txtDitamap.Size = New System.Drawing.Size(379, 23)
        Me.txtDitamap.TabIndex = 0
        '
        'btnSaveLog
        '
        Me.btnSaveLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveLog.Location = New System.Drawing.Point(44, 410)
        Me.btnSaveLog.Name = "btnSaveLog"
        Me.btnSaveLog.Size = New System.Drawing.Size(108, 23)
        Me.btnSaveLog.TabIndex = 2
        Me.btnSaveLog.Text = "Save/View Log"
        Me.btnSaveLog.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.Location = New System.Drawing.Point(615, 191)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(524, 213)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Path & Filename"
        Me.ColumnHeader1.Width = 412
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(181, 19)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "1. Select TFS ""Dev"" folder"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "2. Select Ditamap"
        '
        'txtDevFolder
        '
        Me.txtDevFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDevFolder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDevFolder.Location = New System.Drawing.Point(44, 42)
        Me.txtDevFolder.Name = "txtDevFolder"
        Me.txtDevFolder.Size = New System.Drawing.Size(379, 23)
        Me.txtDevFolder.TabIndex = 9
        '
        'btnBrowseDevFolder
        '
        Me.btnBrowseDevFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseDevFolder.Location = New System.Drawing.Point(429, 42)
        Me.btnBrowseDevFolder.Name = "btnBrowseDevFolder"
        Me.btnBrowseDevFolder.Size = New System.Drawing.Size(33, 23)
        Me.btnBrowseDevFolder.TabIndex = 10
        Me.btnBrowseDevFolder.Text = "..."
        Me.btnBrowseDevFolder.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 19)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "3. Click Go!"
        '
        'ListView2
        '
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.Location = New System.Drawing.Point(615, 12)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(524, 168)
        Me.ListView2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView2.TabIndex = 12
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.List
        '
        'lblProcessingDetails
        '
        Me.lblProcessingDetails.AutoSize = True
        Me.lblProcessingDetails.Location = New System.Drawing.Point(177, 167)
        Me.lblProcessingDetails.Name = "lblProcessingDetails"
        Me.lblProcessingDetails.Size = New System.Drawing.Size(68, 13)
        Me.lblProcessingDetails.TabIndex = 13
        Me.lblProcessingDetails.Text = "Processing..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 414)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Label4"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(410, 410)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cbOpenContentLoadFolder
        '
        Me.cbOpenContentLoadFolder.AutoSize = True
        Me.cbOpenContentLoadFolder.Location = New System.Drawing.Point(245, 414)
        Me.cbOpenContentLoadFolder.Name = "cbOpenContentLoadFolder"
        Me.cbOpenContentLoadFolder.Size = New System.Drawing.Size(145, 17)
        Me.cbOpenContentLoadFolder.TabIndex = 16
        Me.cbOpenContentLoadFolder.Text = "Open ContentLoad folder"
        Me.cbOpenContentLoadFolder.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Location = New System.Drawing.Point(44, 185)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(513, 219)
        Me.DataGridView1.TabIndex = 17
        '
        'Column1
        '
        Me.Column1.HeaderText = "File Status"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Path and Filename"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 420
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(4, 185)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 219)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(615, 410)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 23)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "Save/View Log"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmContentCrawler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 439)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cbOpenContentLoadFolder)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblProcessingDetails)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnBrowseDevFolder)
        Me.Controls.Add(Me.txtDevFolder)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnCollectContent)
        Me.Controls.Add(Me.txtDitamap)
        Me.Controls.Add(Me.picWait)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.btnSaveLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmContentCrawler"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DITA Tools - Map Crawler"
        CType(Me.picWait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCollectContent As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtDitamap As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveLog As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents picWait As System.Windows.Forms.PictureBox
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDevFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseDevFolder As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents lblProcessingDetails As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cbOpenContentLoadFolder As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class

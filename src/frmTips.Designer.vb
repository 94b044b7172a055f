<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTips))
        Me.pnlTips = New System.Windows.Forms.Panel()
        Me.picCloseTips = New System.Windows.Forms.PictureBox()
        Me.chkShowOnStartup = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.pnlTips.SuspendLayout()
        CType(Me.picCloseTips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTips
        '
        Me.pnlTips.BackColor = System.Drawing.Color.White
        Me.pnlTips.BackgroundImage = Global.RalleVan.My.Resources.Resources.tips
        Me.pnlTips.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlTips.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTips.Controls.Add(Me.picCloseTips)
        Me.pnlTips.Controls.Add(Me.chkShowOnStartup)
        Me.pnlTips.Controls.Add(Me.TextBox1)
        Me.pnlTips.Location = New System.Drawing.Point(0, 0)
        Me.pnlTips.Name = "pnlTips"
        Me.pnlTips.Size = New System.Drawing.Size(538, 247)
        Me.pnlTips.TabIndex = 31
        '
        'picCloseTips
        '
        Me.picCloseTips.BackgroundImage = CType(resources.GetObject("picCloseTips.BackgroundImage"), System.Drawing.Image)
        Me.picCloseTips.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picCloseTips.Location = New System.Drawing.Point(514, 3)
        Me.picCloseTips.Name = "picCloseTips"
        Me.picCloseTips.Size = New System.Drawing.Size(17, 15)
        Me.picCloseTips.TabIndex = 6
        Me.picCloseTips.TabStop = False
        '
        'chkShowOnStartup
        '
        Me.chkShowOnStartup.AutoSize = True
        Me.chkShowOnStartup.Location = New System.Drawing.Point(373, 3)
        Me.chkShowOnStartup.Name = "chkShowOnStartup"
        Me.chkShowOnStartup.Size = New System.Drawing.Size(128, 17)
        Me.chkShowOnStartup.TabIndex = 5
        Me.chkShowOnStartup.Text = "Show Tips on Startup"
        Me.chkShowOnStartup.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(93, 41)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(387, 201)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'frmTips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 421)
        Me.Controls.Add(Me.pnlTips)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTips"
        Me.Text = "Form2"
        Me.pnlTips.ResumeLayout(False)
        Me.pnlTips.PerformLayout()
        CType(Me.picCloseTips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTips As System.Windows.Forms.Panel
    Friend WithEvents picCloseTips As System.Windows.Forms.PictureBox
    Friend WithEvents chkShowOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class

' Declares the controls of the frmHome window and a few Shared fields that the form's other
' partial code uses to share state. Each control field is declared WithEvents, so methods with
' Handles clauses can react to its events. The Shared fields hold flags, two Integer values and an
' update location.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmHome

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field rewires its Handles-bound methods whenever it is assigned, so a control
    ''' placed here by the designer gets its handlers as soon as the field is set.
    ''' </summary>
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents btnDITAOTInstaller As System.Windows.Forms.Button
    Friend WithEvents btnContentConvert As System.Windows.Forms.Button
    Friend WithEvents btnDITAVALCreator As System.Windows.Forms.Button
    Friend WithEvents pnlDITAOTInstaller As System.Windows.Forms.Panel
    Friend WithEvents pnlHome As System.Windows.Forms.Panel
    Friend WithEvents grpDITAOTUpdates As System.Windows.Forms.GroupBox
    Friend WithEvents picImportantBlue As System.Windows.Forms.PictureBox
    Friend WithEvents lblNoDITAOTFound As System.Windows.Forms.Label
    Friend WithEvents picCoffee As System.Windows.Forms.PictureBox
    Friend WithEvents btnDownloadDITAOT As System.Windows.Forms.Button
    Friend WithEvents txtNewDITAOTVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentDITAVersion As System.Windows.Forms.Label
    Friend WithEvents btnCheckforDITAOTUpdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlVasontPrep As System.Windows.Forms.Panel
    Friend WithEvents btnContentCrawler As System.Windows.Forms.Button
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents picWaitLoader As System.Windows.Forms.PictureBox
    Friend WithEvents btnBeginConversion As System.Windows.Forms.Button
    Friend WithEvents btnSelectConvertFileLocation As System.Windows.Forms.Button
    Friend WithEvents txtLocationOfConvertFiles As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectFileLocation As System.Windows.Forms.Label
    Friend WithEvents txtConvertDesc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Work run in a BackgroundWorker's DoWork handler executes on a thread-pool thread. Controls
    ''' on this form should only be changed from its ProgressChanged or RunWorkerCompleted handlers,
    ''' or through Invoke.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelLoad As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlDitavalCreator As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRunDitavalWizard As System.Windows.Forms.Button
    Friend WithEvents cbSaveAsDefaultLocation As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The same threading rule applies to this second worker. Its IsBusy property tells whether a
    ''' run is still active before RunWorkerAsync is called again.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents picButtonbar As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StripStatusVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblPublishProgress As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Shared fields exist once for the type, not once per form, so every open frmHome reads and
    ''' writes the same values. Integers start at 0 and Booleans at False until assigned.
    ''' </summary>
    Private Shared MouseDwnX As Integer
    Private Shared MouseDwnY As Integer
    Private Shared IsFormBeingDragged As Boolean
    ''' <summary>
    ''' Being Shared, a value set here while one form is running is still visible to any later form
    ''' unless it is reset.
    ''' </summary>
    Private Shared CancelStatus As Boolean

    ''' <summary>
    ''' Like the other Shared Booleans, this flag keeps its last value between uses, so code that
    ''' relies on it should clear it before each new check.
    ''' </summary>
    Private Shared BadLocationOfConvertFiles As Boolean
    Private Shared ErrorsInCheckingFolders As Boolean

    ''' <summary>
    ''' This Shared String is initialized once, when the type is first used, and holds the location
    ''' of a setup executable.
    ''' </summary>
    Private Shared UpdateLocation As String = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/setup.exe"

End Class
